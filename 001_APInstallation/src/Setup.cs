/*
 * Performs the install-time steps for a product edition. Executer first records the encrypted
 * install date and then the encrypted edition. The order matters because AP_Edition derives its
 * key from the stored date. AllUsers chooses between the current user's registry hive and the
 * machine-wide hive for both values. For editions outside the demo set, it copies licence files
 * into a subdirectory of the roaming or common application-data folder. Those files come either
 * straight from the installer directory or from a shared location named in vl.loc. For demo
 * editions it stores trial settings through AP_TryProfessional or AP_TryPerfect instead.
 */
using System;
using System.IO;
using System.Configuration.Install;
using System.Collections.Specialized;


using AP_Licence;

namespace AP_Installation
{
  /// <summary>
  /// Программа осуществляет установку приложения.
  /// </summary>
  public class Setup
  {
    //=========================================================================||
    // Имя файла с лицензионной информацией.
    //=========================================================================||
    private string LicenceFileName = "Licence.lic";
    //=========================================================================||
    // Имя файла с ключем доступа.
    //=========================================================================||
    private string LicenceKeyName = "Licence.key";
    //=========================================================================||
    // Имя файла с местоположением третьей версии программного продукта.
    //=========================================================================||
    private string LocationFileName = "vl.loc";

    public Setup()
    {

    }

    //=========================================================================||
    // Выполнения программы установки.
    //=========================================================================||
    public void Executer(StringDictionary Parameters, AP_Licence.Checker.EditionType Edition,
      bool AllUsers = false)
    {
      string LicenceDir = Parameters["InstallerDir"];
      string RoamingSubDir = Parameters["RoamingSubDir"];
      string RegLocation = Parameters["RegLocation"];
      // TryProfessional and TryPerfect are optional and are used only in the demo-edition branch.
      string TryProfessional = Parameters["TryProfessional"];
      string TryPerfect = Parameters["TryPerfect"];

      if (string.IsNullOrEmpty(LicenceDir))    { throw new System.Configuration.Install.InstallException(My.Resources.AP_Installation_Message.Error1005); }
      if (string.IsNullOrEmpty(RoamingSubDir)) { throw new System.Configuration.Install.InstallException(My.Resources.AP_Installation_Message.Error1008); }
      if (string.IsNullOrEmpty(RegLocation))   { throw new System.Configuration.Install.InstallException(My.Resources.AP_Installation_Message.Error1006); }

      //=======================================================================||
      // Запись даты установки продукта.
      //=======================================================================||
      AP_InstallDate APInstDate = new AP_InstallDate(RegLocation, AllUsers);
      // Must come before Set_EncryptEdition, which cannot derive its key without a stored install
      // date.
      APInstDate.Set_EncryptInstallDate();

      //=======================================================================||
      // Запись режима лицензии программы.
      //=======================================================================||
      AP_Edition APEdition = new AP_Edition(RegLocation, AllUsers);
      // Leaves an existing edition value untouched, and writes nothing without reporting it when
      // the install date cannot be read.
      APEdition.Set_EncryptEdition(Edition);

      //=======================================================================||
      // Если устанавливается не демонстрационная версия, копируем индивидуальные
      // файлы лицензии в подкаталог, иначе записываются параметры пробного режима.
      //=======================================================================||
      if ((Edition != Checker.EditionType.DemoFull) && (Edition != Checker.EditionType.DemoProfessionalTrial) &&
          (Edition != Checker.EditionType.DemoProfessionalFull) && (Edition != Checker.EditionType.DemoPerfectFull) &&
          (Edition != Checker.EditionType.DemoHomeTrial) && (Edition != Checker.EditionType.DemoPerfectTrial))
      {
        string Destination = string.Empty;

        // RoamingSubDir is appended directly to the folder path, so it needs a leading separator.
        // The trailing backslash lets file names be appended later.
        if (!AllUsers)
        {
          Destination = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + RoamingSubDir + "\\";
        }
        else
        {
          Destination = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + RoamingSubDir + "\\";
        }

        // Creates the folder and any missing parents, and leaves an existing folder as it is.
        // Because this happens before the switch, an edition matched by neither case still gets an
        // empty directory.
        System.IO.Directory.CreateDirectory(Destination);

        switch (Edition)
        {
          case Checker.EditionType.HomeTrial:
          case Checker.EditionType.ProfessionalTrial:
          case Checker.EditionType.PerfectTrial:
          case Checker.EditionType.ProfessionalFull:
          case Checker.EditionType.PerfectFull:
          {
            // Both files are checked before either copy starts, so a missing key file stops setup
            // with nothing copied.
            if (!File.Exists(LicenceDir + this.LicenceFileName))
            {
              throw new System.Configuration.Install.InstallException(string.Format(My.Resources.AP_Installation_Message.Error1010, LicenceDir + this.LicenceFileName));
            }

            if (!File.Exists(LicenceDir + this.LicenceKeyName))
            {
              throw new System.Configuration.Install.InstallException(string.Format(My.Resources.AP_Installation_Message.Error1010, LicenceDir + this.LicenceKeyName));
            }

            // Copies overwrite existing files, so reinstalling replaces the licence files in the
            // profile.
            System.IO.File.Copy(LicenceDir + this.LicenceFileName, Destination + this.LicenceFileName, true);
            System.IO.File.Copy(LicenceDir + this.LicenceKeyName, Destination + this.LicenceKeyName, true);
          }
          break;
          case Checker.EditionType.BaseHomeTrial:
          case Checker.EditionType.BaseProfessionalTrial:
          case Checker.EditionType.BasePerfectTrial:
          case Checker.EditionType.BaseProfessionalFull:
          case Checker.EditionType.BasePerfectFull:
          {
            // Base editions keep their licence in the location named inside vl.loc rather than in
            // the installer directory.
            if (!File.Exists(LicenceDir + this.LocationFileName))
            {
              throw new System.Configuration.Install.InstallException(string.Format(My.Resources.AP_Installation_Message.Error1010, LicenceDir + this.LocationFileName));
            }

            string LicenceLocation;

            try
            {
              LicenceLocation = Checker.Get_VL_Location(LicenceDir + this.LocationFileName);
            }
            catch (Exception ex)
            {
              throw new System.Configuration.Install.InstallException(string.Format(My.Resources.AP_Installation_Message.Error1012, ex.Message));
            }

            if (!File.Exists(LicenceLocation + this.LicenceFileName))
            {
              throw new System.Configuration.Install.InstallException(string.Format(My.Resources.AP_Installation_Message.Error1010, LicenceLocation + this.LicenceFileName));
            }

            if (!File.Exists(LicenceLocation + this.LicenceKeyName))
            {
              throw new System.Configuration.Install.InstallException(string.Format(My.Resources.AP_Installation_Message.Error1010, LicenceLocation + this.LicenceKeyName));
            }

            System.IO.File.Copy(LicenceLocation + this.LicenceFileName, Destination + this.LicenceFileName, true);
            System.IO.File.Copy(LicenceLocation + this.LicenceKeyName, Destination + this.LicenceKeyName, true);
            // vl.loc itself is copied as well. UnRegComputer later reads this copy from the user's
            // profile to find the licence location again.
            System.IO.File.Copy(LicenceDir + this.LocationFileName, Destination + this.LocationFileName, true);
          }
          break;
        }
      }
      else
      {
        // TryProfessional takes precedence when both are set; if neither is set, no trial settings
        // are written.
        if (!string.IsNullOrEmpty(TryProfessional))
        {
          AP_TryProfessional APTryProfessional = new AP_TryProfessional(RegLocation, AllUsers);
          APTryProfessional.Set_TryProfessional(TryProfessional);
        }
        else if (!string.IsNullOrEmpty(TryPerfect))
        {
          AP_TryPerfect APTryPerfect = new AP_TryPerfect(RegLocation, AllUsers);
          APTryPerfect.Set_TryPerfect(TryPerfect);
        }
      }
    }
  }
}
