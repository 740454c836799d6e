/*
 * Stores the product edition in the registry as a TripleDES-encrypted integer and reads it back.
 * The key for that encryption comes from the install date kept by AP_InstallDate under the same
 * registry location. The decrypted date string is encrypted with CryptKey.Edition, and the result
 * serves as the password. The install date therefore has to be written before Set_EncryptEdition
 * runs, and it must still decrypt when Get_DeryptEdition runs; otherwise both methods give up.
 */
using Microsoft.Win32;

using AP_Licence;

namespace AP_Installation
{
  /// <summary>
  /// Обеспечивает создание и хранение информациии о режиме работы продукта в реестре.
  /// </summary>
  public class AP_Edition
  {
    /// <summary>
    /// Opened or created in the constructor; every method reads or writes the value named
    /// RegKeyName inside it.
    /// </summary>
    private RegistryKey RegKey;
    private const string RegKeyName = "Edition";

    private AP_InstallDate InstDate;

    //=========================================================================||
    // Режим чтения лицензии записывается зашифрованный алгоритмом TripleDES.
    // В качестве ключа шифрования используется время установки, которое, в свою
    // очередь, так же зашифровано TripleDES по ключу CryptKey.Edition.
    //=========================================================================||
    public void Set_EncryptEdition(Checker.EditionType Edition)
    {
      string UseDatePassword;
      System.DateTime LicenceDate = new System.DateTime();

      // An edition value that is already present is kept, so running setup again never changes the
      // recorded edition.
      if (Microsoft.VisualBasic.Information.IsNothing(this.RegKey.GetValue(RegKeyName)))
      {
        // Without a readable install date no key can be derived, so nothing is written and the
        // caller is not told.
        if (!InstDate.Get_DecryptInstallDate(ref LicenceDate))
        {
          return;
        }

        UseDatePassword = AP_Crypt.DesCrypt.EncryptString(LicenceDate.ToString(), AP_Crypt.CryptKey.Edition);

        // The enum is stored as the text of its integer value; for example, an edition whose value
        // is 3 is encrypted as "3".
        this.RegKey.SetValue(RegKeyName, AP_Crypt.DesCrypt.EncryptString(((int)Edition).ToString(), UseDatePassword));
        this.RegKey.Flush();
      }
    }

    //=========================================================================||
    // Дешифрование информации о режиме работы с продуктом.
    //=========================================================================||
    public bool Get_DeryptEdition(ref Checker.EditionType Edition)
    {
      string UseDatePassword;
      System.DateTime LicenceDate = new System.DateTime();

      if (!InstDate.Get_DecryptInstallDate(ref LicenceDate))
      {
        return false;
      }

      UseDatePassword = AP_Crypt.DesCrypt.EncryptString(LicenceDate.ToString(), AP_Crypt.CryptKey.Edition);

      bool bolStatus;
      decimal tmp;
      // If the value is missing, GetValue returns null and the ToString call throws. If decryption
      // yields text that is not a number, TryParse leaves tmp at 0, so Edition becomes the enum
      // value 0 and the method returns false.
      bolStatus = decimal.TryParse(AP_Crypt.DesCrypt.DecryptString(this.RegKey.GetValue(RegKeyName).ToString(), UseDatePassword), out tmp);

      Edition = (Checker.EditionType)System.Convert.ToInt32(tmp);
      return bolStatus;
    }

    //=========================================================================||
    // Удаление информации о режиме работы с продуктом.
    //=========================================================================||
    public void Del_Edition()
    {
      try
      {
        // DeleteValue throws when the value is absent, and the empty catch lets uninstall
        // continue.
        this.RegKey.DeleteValue(RegKeyName);
      }
      catch (System.Exception)
      {
      }
    }

    //=========================================================================||
    // Конструктор класса.
    //=========================================================================||
    public AP_Edition(string RegLocation)
    {
      RegKey = Registry.CurrentUser.CreateSubKey(RegLocation);
      InstDate = new AP_InstallDate(RegLocation);
    }

    //=========================================================================||
    // Конструктор класса.
    //=========================================================================||
    public AP_Edition(string RegLocation, bool AllUsers)
    {
      // The edition key and the install date come from the same hive, so the derived password
      // matches the date that was stored alongside it.
      if (!AllUsers)
      {
        RegKey = Registry.CurrentUser.CreateSubKey(RegLocation);
        InstDate = new AP_InstallDate(RegLocation);
      }
      else
      {
        RegKey = Registry.LocalMachine.CreateSubKey(RegLocation);
        InstDate = new AP_InstallDate(RegLocation, true);
      }
    }
  }
}
