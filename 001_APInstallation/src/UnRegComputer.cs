/*
 * Removes the current Windows user's registration, reversing RegComputer. Executer finds the
 * licence location from the vl.loc copy that Setup placed in the user's roaming profile
 * subdirectory. It rebuilds the same encrypted user name from the profile path. It then runs
 * AP_UserRegister.exe in mode 2 to remove that name from the user file. Only if the program
 * reports success is the UserName value deleted from the current user's registry key.
 */
using System;
using System.Linq;
using System.IO;
using System.Configuration.Install;
using System.Collections.Specialized;
using System.Diagnostics;
using AP_Crypt;
using Microsoft.VisualBasic;
using Microsoft.Win32;

using AP_Licence;

namespace AP_Installation
{
  /// <summary>
  /// Удаление регистрации для текущего пользователя.
  /// </summary>
  public class UnRegComputer
  {
    //=========================================================================||
    // Имя файла с местоположением третьей версии программного продукта.
    //=========================================================================||
    private string LocationFileName = "vl.loc";
    //=========================================================================||
    // Имя файла с персональной регистрационной информацией.
    //=========================================================================||
    private string UserFileName = "user";
    //=========================================================================||
    // Имя приложения для регистрации клиентов.
    //=========================================================================||
    private string UserRegisterName = "AP_UserRegister.exe";
    //=========================================================================||
    // Имя ключа в реестре, содержащего зарегестрированное имя пользователя.
    //=========================================================================||
    private string RegKeyName = "UserName";

    public UnRegComputer()
    {

    }

    //=========================================================================||
    // Выполнение программы удаления регистрации.
    //=========================================================================||
    public void Executer(StringDictionary Parameters)
    {
      string RoamingSubDir = Parameters["RoamingSubDir"];
      string RegLocation = Parameters["RegLocation"];
      // TargetDir must end with a separator, because it is joined directly to the program name.
      string TargetDir = Parameters["TargetDir"];

      if (string.IsNullOrEmpty(RoamingSubDir)) { throw new System.Configuration.Install.InstallException(My.Resources.AP_Installation_Message.Error1008); }
      if (string.IsNullOrEmpty(RegLocation)) { throw new System.Configuration.Install.InstallException(My.Resources.AP_Installation_Message.Error1006); }
      if (string.IsNullOrEmpty(TargetDir)) { throw new System.Configuration.Install.InstallException(My.Resources.AP_Installation_Message.Error1007); }

      //=======================================================================||
      // Формирование имени текущего профиля.
      //=======================================================================||
      string Destination = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + RoamingSubDir + "\\";

      // Only the per-user application-data folder is searched, which matches installs made with
      // AllUsers false, where Setup copied vl.loc there.
      if (!File.Exists(Destination + this.LocationFileName))
      {
        throw new System.Configuration.Install.InstallException(string.Format(My.Resources.AP_Installation_Message.Error1011, Destination + this.LocationFileName));
      }

      string LicenceLocation;

      try
      {
        LicenceLocation = Checker.Get_VL_Location(Destination + this.LocationFileName);
      }
      catch (Exception ex)
      {
        throw new System.Configuration.Install.InstallException(string.Format(My.Resources.AP_Installation_Message.Error1012, ex.Message));
      }

      // The location must still exist. Licence.lic and Licence.key are not checked here; only the
      // user file is checked below.
      if (!Directory.Exists(LicenceLocation))
      {
        throw new System.Configuration.Install.InstallException(string.Format(My.Resources.AP_Installation_Message.Error1011, LicenceLocation));
      }

      //=======================================================================||
      // Получение имени текущего пользователя из автопрофиля.
      //=======================================================================||
      string[] LocArray = Strings.Split(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "\\", -1, CompareMethod.Binary);

      if (LocArray.Count() == 0)
      {
        throw new System.Configuration.Install.InstallException(My.Resources.AP_Installation_Message.Error1014);
      }

      string HardLicenceName;

      try
      {
       // Derived exactly as in RegComputer: with C:\Users\name\AppData\Roaming the index is 5 - 3
       // = 2, giving the profile folder name. The encrypted result therefore equals the text
       // stored at registration.
       HardLicenceName = LocArray[LocArray.Count() - 3];
      }
      catch (Exception)
      {
        throw new System.Configuration.Install.InstallException(My.Resources.AP_Installation_Message.Error1014);
      }

      if (HardLicenceName == "")
      {
        throw new System.Configuration.Install.InstallException(My.Resources.AP_Installation_Message.Error1014);
      }

      //=======================================================================||
      // Шифрование строки аппаратной регистрации.
      //=======================================================================||
      string EncryptHardRegister = DesCrypt.EncryptString(HardLicenceName, CryptKey.ComputerName);

      //=======================================================================||
      // Проверка наличия файла с регистрационной информацией пользователя.
      //=======================================================================||
      if (!File.Exists(LicenceLocation + this.UserFileName))
      {
        throw new System.Configuration.Install.InstallException(string.Format(My.Resources.AP_Installation_Message.Error1011, LicenceLocation + this.UserFileName));
      }

      //=======================================================================||
      // Проверка наличия приложения регистрации пользователя.
      //=======================================================================||
      if (!File.Exists(TargetDir + this.UserRegisterName))
      {
        throw new System.Configuration.Install.InstallException(string.Format(My.Resources.AP_Installation_Message.Error1010, TargetDir + this.UserRegisterName));
      }

      //=======================================================================||
      // Выполнение приложения регистрации пользователя.
      //=======================================================================||
      string ExecParams = string.Empty;
      // Mode 2 with two quoted arguments, for example 2 "<location>user" "<encrypted name>". No
      // edition or user count is passed.
      ExecParams = ExecParams + System.Convert.ToInt32(2).ToString() + Strings.Space(1);
      ExecParams = ExecParams + "\"" + LicenceLocation + this.UserFileName + "\"" + Strings.Space(1);
      ExecParams = ExecParams + "\"" + EncryptHardRegister + "\"";

      Process UserReg = System.Diagnostics.Process.Start(TargetDir + this.UserRegisterName, ExecParams);
      // Waits for the program to exit so its exit code is available before the registry is
      // touched.
      UserReg.WaitForExit();

      // Failure is reported as Error1017, and the registry entry is kept.
      if (UserReg.ExitCode == -1 || UserReg.ExitCode == 255)
      {
        throw new System.Configuration.Install.InstallException(My.Resources.AP_Installation_Message.Error1017);
      }

      //=======================================================================||
      // Удаление регистрации пользователя из реестра.
      //=======================================================================||
      RegistryKey OpKey = null;

      // CreateSubKey opens the key or creates it if it is missing, so this call does not fail on a
      // missing key.
      OpKey = Registry.CurrentUser.CreateSubKey(RegLocation);
      // Unlike the earlier steps, this call is not wrapped. DeleteValue throws ArgumentException
      // if UserName is absent, and that exception leaves Executer as it is, not as an
      // InstallException.
      OpKey.DeleteValue(RegKeyName);
      OpKey.Flush();
    }
  }
}
