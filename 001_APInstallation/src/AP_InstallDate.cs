using Microsoft.Win32;

namespace AP_Installation
{
  /// <summary>
  /// Keeps the install date of the product in the registry ("Install Date", read by AP_Licence.Checker.InstallDate).
  /// </summary>
  public class AP_InstallDate
  {
    private RegistryKey RegKey;
    private const string RegKeyName = "Install Date";

    //=========================================================================||
    // The date is written encrypted by TripleDES with the key CryptKey.InstallDate,
    // once: a later install keeps the first date, to which the edition is keyed.
    //=========================================================================||
    public void Set_EncryptInstallDate()
    {
      if (Microsoft.VisualBasic.Information.IsNothing(this.RegKey.GetValue(RegKeyName)))
      {
        this.RegKey.SetValue(RegKeyName, AP_Crypt.DesCrypt.EncryptString(System.DateTime.Today.ToString(), AP_Crypt.CryptKey.InstallDate));
        this.RegKey.Flush();
      }
    }

    //=========================================================================||
    // Decrypts the install date; false when there is none.
    //=========================================================================||
    public bool Get_DecryptInstallDate(ref System.DateTime InstallDate)
    {
      object Value = this.RegKey.GetValue(RegKeyName);

      if (Microsoft.VisualBasic.Information.IsNothing(Value))
      {
        return false;
      }

      return System.DateTime.TryParse(AP_Crypt.DesCrypt.DecryptString(Value.ToString(), AP_Crypt.CryptKey.InstallDate), out InstallDate);
    }

    //=========================================================================||
    // Deletes the install date.
    //=========================================================================||
    public void Del_InstallDate()
    {
      try
      {
        this.RegKey.DeleteValue(RegKeyName);
      }
      catch (System.Exception)
      {
      }
    }

    public AP_InstallDate(string RegLocation)
    {
      RegKey = Registry.CurrentUser.CreateSubKey(RegLocation);
    }

    public AP_InstallDate(string RegLocation, bool AllUsers)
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
