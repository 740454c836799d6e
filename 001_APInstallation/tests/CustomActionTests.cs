/*
 * xUnit tests that run the custom actions Setup, RegComputer, UnRegComputer and UnInstall against
 * the temporary home of TempHome, with a parameter dictionary pointing at its folders and registry
 * key. A failure is checked by comparing the InstallException message with the text of the
 * AP_Installation resource, formatted with the expected path. Success is checked through the
 * files, the registry values and the edition Checker reports afterwards.
 */
using System;
using System.Collections.Specialized;
using System.Configuration.Install;
using System.IO;
using System.Resources;
using AP_Crypt;
using AP_Installation;
using AP_Licence;
using Microsoft.Win32;
using Xunit;

namespace AP_Tests
{
    public class CustomActionTests
    {
        /// <summary>
        /// The base name is that of AP_Installation_Message, so the expected text is the same one
        /// the actions format under the current culture.
        /// </summary>
        static readonly ResourceManager Messages = new ResourceManager("AP_Installation.My.Resources.AP_Installation_Message", typeof(Setup).Assembly);
        /// <summary>
        /// Both folders lie inside the test profile, in AppData's parent, so TempHome.Clear deletes
        /// them along with everything else.
        /// </summary>
        static readonly string InstallerDir = TempHome.AppData + @"\..\installer\";
        static readonly string VolumeDir = TempHome.AppData + @"\..\volume\";

        /// <summary>
        /// xUnit builds a new instance for each test, so every test starts with no registry key, no
        /// install folder and empty installer and volume folders.
        /// </summary>
        public CustomActionTests()
        {
            TempHome.Clear();
            Directory.CreateDirectory(InstallerDir);
            Directory.CreateDirectory(VolumeDir);
        }

        /// <summary>
        /// tryValue names the trial parameter, TryProfessional or TryPerfect, which is set to "1";
        /// null leaves both out.
        /// </summary>
        static StringDictionary Parameters(string tryValue = null)
        {
            var parameters = new StringDictionary();
            parameters["InstallerDir"] = InstallerDir;
            parameters["RoamingSubDir"] = @"\torviVia\Authoring Pro";
            parameters["RegLocation"] = TempHome.RegLocation;
            parameters["TargetDir"] = TempHome.InstallFolder;
            if (tryValue != null)
                parameters[tryValue] = "1";
            return parameters;
        }

        static string[] RegistryValues()
        {
            // CreateSubKey makes the key if uninstall removed it, so "nothing left" shows as an
            // empty array.
            return Registry.CurrentUser.CreateSubKey(TempHome.RegLocation).GetValueNames();
        }

        static void Refused(Action action, string message, params object[] args)
        {
            var ex = Assert.Throws<InstallException>(action);
            // The whole message must match exactly, with args filling placeholders such as {0}.
            Assert.Equal(string.Format(Messages.GetString(message), args), ex.Message);
        }

        [Fact]
        public void DemoInstallStartsTheTrial()
        {
            TempHome.PlaceAddIn();
            new Setup().Executer(Parameters("TryProfessional"), Checker.EditionType.DemoFull);

            Assert.Equal(Checker.EditionType.Try_Professional, Checker.Edition);
            // On the install day a demo install with TryProfessional=1 reports a Professional
            // trial with all 30 days left.
            Assert.Equal(30, Checker.TryProfessionalRemainingDay);
        }

        [Fact]
        public void LocalLicenceEditionCopiesItsLicence()
        {
            File.WriteAllText(InstallerDir + "Licence.lic", "lic");
            File.WriteAllText(InstallerDir + "Licence.key", "key");

            // For ProfessionalFull, Setup copies Licence.lic and Licence.key from InstallerDir
            // into the install folder unchanged.
            new Setup().Executer(Parameters(), Checker.EditionType.ProfessionalFull);

            Assert.Equal("lic", File.ReadAllText(TempHome.InstallFolder + "Licence.lic"));
            Assert.Equal("key", File.ReadAllText(TempHome.InstallFolder + "Licence.key"));
        }

        [Theory]
        [InlineData("Setup", "InstallerDir", "Error1005")]
        [InlineData("Setup", "RoamingSubDir", "Error1008")]
        [InlineData("Setup", "RegLocation", "Error1006")]
        [InlineData("RegComputer", "InstallerDir", "Error1005")]
        [InlineData("RegComputer", "RegLocation", "Error1006")]
        [InlineData("RegComputer", "TargetDir", "Error1007")]
        [InlineData("UnRegComputer", "RoamingSubDir", "Error1008")]
        [InlineData("UnRegComputer", "RegLocation", "Error1006")]
        [InlineData("UnRegComputer", "TargetDir", "Error1007")]
        [InlineData("UnInstall", "RoamingSubDir", "Error1008")]
        [InlineData("UnInstall", "RegLocation", "Error1006")]
        public void MissingParameterIsRefused(string action, string parameter, string message)
        {
            StringDictionary parameters = Parameters();
            // Each row removes one of the four parameters that Parameters() always sets, and
            // expects the matching error of that action.
            parameters.Remove(parameter);
            Action run;
            switch (action)
            {
                case "Setup": run = () => new Setup().Executer(parameters, Checker.EditionType.DemoFull); break;
                case "RegComputer": run = () => new RegComputer().Executer(parameters, Checker.EditionType.BaseProfessionalFull); break;
                case "UnRegComputer": run = () => new UnRegComputer().Executer(parameters); break;
                default: run = () => new UnInstall().Executer(parameters, Checker.EditionType.DemoFull); break;
            }
            Refused(run, message);
        }

        // A demo uninstall keeps the install date, so that a new demo install goes on with the same trial.
        [Theory]
        [InlineData(Checker.EditionType.DemoFull, "TryPerfect", new[] { "Install Date" })]
        [InlineData(Checker.EditionType.ProfessionalFull, null, new string[0])]
        public void UnInstallRemovesWhatSetupWrote(Checker.EditionType edition, string tryValue, string[] left)
        {
            File.WriteAllText(InstallerDir + "Licence.lic", "lic");
            File.WriteAllText(InstallerDir + "Licence.key", "key");
            TempHome.PlaceAddIn();
            Registry.CurrentUser.CreateSubKey(TempHome.RegLocation).SetValue("Lang", "en");
            new Setup().Executer(Parameters(tryValue), edition);

            new UnInstall().Executer(Parameters(), edition);

            // Order matters in this array comparison. After a DemoFull uninstall only "Install
            // Date" remains, with Lang, the edition and the trial flag gone; after
            // ProfessionalFull nothing remains.
            Assert.Equal(left, RegistryValues());
            Assert.False(Directory.Exists(TempHome.InstallFolder));
            // With the install folder deleted and no trial flag left, Checker falls back to
            // LC_Free.
            Assert.Equal(Checker.EditionType.LC_Free, Checker.Edition);
        }

        [Fact]
        public void RegComputerRefusesMissingVolumeLicence()
        {
            // Each step supplies what the previous step lacked. With no vl.loc the error names
            // vl.loc; with a vl.loc naming VolumeDir, it names the missing Licence.lic there; with
            // invalid licence files, it is the licence check's refusal.
            Refused(() => new RegComputer().Executer(Parameters(), Checker.EditionType.BaseProfessionalFull), "Error1011", InstallerDir + "vl.loc");

            File.WriteAllText(InstallerDir + "vl.loc", DesCrypt.EncryptString(VolumeDir, CryptKey.VLLocation));
            Refused(() => new RegComputer().Executer(Parameters(), Checker.EditionType.BaseProfessionalFull), "Error1010", VolumeDir + "Licence.lic");

            File.WriteAllText(VolumeDir + "Licence.lic", "not a licence");
            File.WriteAllText(VolumeDir + "Licence.key", "not a key");
            var ex = Assert.Throws<InstallException>(() => new RegComputer().Executer(Parameters(), Checker.EditionType.BaseProfessionalFull));
            // The reason text comes from the licence check, so only the message formatted with an
            // empty reason is compared, as a prefix.
            Assert.StartsWith(string.Format(Messages.GetString("Error1013"), ""), ex.Message);
        }

        [Fact]
        public void UnRegComputerRefusesMissingFiles()
        {
            // UnRegComputer looks for vl.loc in TargetDir, here the install folder, and then for
            // the "user" file in the folder vl.loc names.
            Refused(() => new UnRegComputer().Executer(Parameters()), "Error1011", TempHome.InstallFolder + "vl.loc");

            Directory.CreateDirectory(TempHome.InstallFolder);
            File.WriteAllText(TempHome.InstallFolder + "vl.loc", DesCrypt.EncryptString(VolumeDir, CryptKey.VLLocation));
            Refused(() => new UnRegComputer().Executer(Parameters()), "Error1011", VolumeDir + "user");

            // AP_UserRegister.exe, started from the install folder, fails on a damaged user file.
            File.WriteAllText(VolumeDir + "user", "damaged");
            // The platform separator is used both for copying and for TargetDir, so the action
            // starts the same AP_UserRegister.exe that was copied beside AP_Licence.dll.
            string targetDir = TempHome.InstallFolder.Replace('\\', Path.DirectorySeparatorChar);
            foreach (string file in new[] { "AP_UserRegister.exe", "AP_Licence.dll" })
                File.Copy(Path.Combine(Path.GetDirectoryName(typeof(CustomActionTests).Assembly.Location), file), targetDir + file);
            StringDictionary parameters = Parameters();
            parameters["TargetDir"] = targetDir;
            Refused(() => new UnRegComputer().Executer(parameters), "Error1017");
        }
    }
}
