/*
 * xUnit tests of how Checker derives the edition from the registry values a demo install leaves
 * and how it refuses licence files, each test starting from an emptied temporary home. DemoInstall
 * writes those values directly, without Setup, so the trial's day count can be set by back-dating
 * the install date.
 */
using System;
using System.IO;
using System.Resources;
using AP_Crypt;
using AP_Licence;
using Microsoft.Win32;
using Xunit;

namespace AP_Tests
{
    public class CheckerTests
    {
        static readonly ResourceManager Messages = new ResourceManager("AP_Licence.My.Resources.AP_License_Message", typeof(Checker).Assembly);

        public CheckerTests()
        {
            TempHome.Clear();
        }

        // What a demo install leaves: its date, the edition LC_Free keyed by that date, and the trial flag.
        static void DemoInstall(DateTime installDate, string tryValue)
        {
            TempHome.PlaceAddIn();
            string date = installDate.ToString();
            RegistryKey key = Registry.CurrentUser.CreateSubKey(TempHome.RegLocation);
            key.SetValue("Install Date", DesCrypt.EncryptString(date, CryptKey.InstallDate));
            // The Edition value is encrypted with a key that is itself the install date encrypted
            // under CryptKey.Edition, so it only reads back with the same Install Date text.
            key.SetValue("Edition", DesCrypt.EncryptString(((int)Checker.EditionType.LC_Free).ToString(), DesCrypt.EncryptString(date, CryptKey.Edition)));
            key.SetValue(tryValue, "1");
        }

        [Fact]
        public void NoInstallGivesFree()
        {
            Assert.Equal(Checker.EditionType.LC_Free, Checker.Edition);
        }

        /// <summary>
        /// The trial lasts through day 30: 10 days ago leaves 20 days, 30 days ago is still a trial
        /// with 0 days left, and 31 days ago gives LC_Free.
        /// </summary>
        [Theory]
        [InlineData("TryProfessional", 10, Checker.EditionType.Try_Professional, 20)]
        [InlineData("TryPerfect", 30, Checker.EditionType.Try_Perfect, 0)]
        [InlineData("TryProfessional", 31, Checker.EditionType.LC_Free, -1)]
        [InlineData("TryPerfect", 31, Checker.EditionType.LC_Free, -1)]
        public void DemoInstallIsATrialFor30Days(string tryValue, int daysAgo, Checker.EditionType expected, int remaining)
        {
            DemoInstall(DateTime.Today.AddDays(-daysAgo), tryValue);

            Assert.Equal(expected, Checker.Edition);
            // A remaining value of -1 marks the rows where the trial has ended and no day count is
            // checked.
            if (remaining >= 0)
                Assert.Equal(remaining, tryValue == "TryPerfect" ? Checker.TryPerfectRemainingDay : Checker.TryProfessionalRemainingDay);
        }

        [Fact]
        public void LicensedEditionsAreChecked()
        {
            TempHome.PlaceAddIn();

            // DemoFull needs no licence files, while ProfessionalTrial throws a plain Exception
            // with String2, because the install folder holds none.
            new Checker().Check_Licence(Checker.EditionType.DemoFull);
            var ex = Assert.Throws<Exception>(() => new Checker().Check_Licence(Checker.EditionType.ProfessionalTrial));
            Assert.Equal(Messages.GetString("String2"), ex.Message);
        }

        [Theory]
        [InlineData(false, true, "String2")]
        [InlineData(true, false, "String2")]
        [InlineData(true, true, "String3")]
        public void CheckLicenceRefuses(bool withLicence, bool withKey, string message)
        {
            // The files are written directly in AppData and passed by path to the constructor;
            // which ones exist depends on the row.
            string licence = TempHome.AppData + @"\Licence.lic", key = TempHome.AppData + @"\Licence.key";
            if (withLicence)
                File.WriteAllText(licence, "not a licence\n");
            if (withKey)
                File.WriteAllText(key, "not a key\n");

            var ex = Assert.Throws<Exception>(() => new Checker(licence, key).Check_Licence());
            Assert.Equal(Messages.GetString(message), ex.Message);
        }
    }
}
