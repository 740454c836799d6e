using Microsoft.Win32;

namespace AP_Installation
{
  /// <summary>
  /// Keeps the trial flag of a demo install in the registry ("TryPerfect", read by AP_Licence.Checker.RegTryPerfect).
  /// </summary>
  public class AP_TryPerfect
  {
    private RegistryKey RegKey;
    private const string RegKeyName = "TryPerfect";

    //=========================================================================||
    // Writes the installer's value ("1" starts the trial).
    //=========================================================================||
    public void Set_TryPerfect(string Value)
    {
      this.RegKey.SetValue(RegKeyName, Value);
      this.RegKey.Flush();
    }

    //=========================================================================||
    // Deletes the trial flag.
    //=========================================================================||
    public void Del_TryPerfect()
    {
      try
      {
        this.RegKey.DeleteValue(RegKeyName);
      }
      catch (System.Exception)
      {
      }
    }

    public AP_TryPerfect(string RegLocation)
    {
      RegKey = Registry.CurrentUser.CreateSubKey(RegLocation);
    }

    public AP_TryPerfect(string RegLocation, bool AllUsers)
    {
      if (!AllUsers)
      {
        RegKey = Registry.CurrentUser.CreateSubKey(RegLocation);
      }
      else
      {
        RegKey = Registry.LocalMachine.CreateSubKey(RegLocation);
      }
    }
  }
}
