/*
 * Wraps the registry value "Lang" under RegLocation, opening or creating the key when constructed.
 * The one-argument constructor always uses HKEY_CURRENT_USER, and the other uses
 * HKEY_LOCAL_MACHINE when AllUsers is true.
 */
using Microsoft.Win32;

namespace AP_Installation
{
  /// <summary>
  /// The language the add-in keeps in the registry ("Lang", AP_Common.SetRegLanguage / GetRegLanguage in 002).
  /// </summary>
  public class AP_Language
  {
    private RegistryKey RegKey;
    private const string RegKeyName = "Lang";

    //=========================================================================||
    // Deletes the language.
    //=========================================================================||
    public void Del_Language()
    {
      // Deleting a value that is absent throws, and that is swallowed here, so Del_Language can
      // run whether or not a language was ever stored.
      try
      {
        this.RegKey.DeleteValue(RegKeyName);
      }
      catch (System.Exception)
      {
      }
    }

    public AP_Language(string RegLocation)
    {
      RegKey = Registry.CurrentUser.CreateSubKey(RegLocation);
    }

    public AP_Language(string RegLocation, bool AllUsers)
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
