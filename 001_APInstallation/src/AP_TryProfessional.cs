using Microsoft.Win32;

namespace AP_Installation
{
  /// <summary>
  /// Keeps the trial flag of a demo install in the registry ("TryProfessional", read by AP_Licence.Checker.RegTryProfessional).
  /// </summary>
  public class AP_TryProfessional
  {
    private RegistryKey RegKey;
    private const string RegKeyName = "TryProfessional";

    //=========================================================================||
    // Writes the installer's value ("1" starts the trial).
    //=========================================================================||
    public void Set_TryProfessional(string Value)
    {
      this.RegKey.SetValue(RegKeyName, Value);
      this.RegKey.Flush();
    }

    //=========================================================================||
    // Deletes the trial flag.
    //=========================================================================||
    public void Del_TryProfessional()
    {
      try
      {
        this.RegKey.DeleteValue(RegKeyName);
      }
      catch (System.Exception)
      {
      }
    }

    public AP_TryProfessional(string RegLocation)
    {
      RegKey = Registry.CurrentUser.CreateSubKey(RegLocation);
    }

    public AP_TryProfessional(string RegLocation, bool AllUsers)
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
