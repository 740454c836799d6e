/*
 * Validates a licence file against its companion key file, decrypts the licence and exposes its
 * type, expiry date, remaining days, user count and user name through read-only properties. A
 * constructor fixes the two file paths, either in the install folder or as given.
 * Check_Licence(EditionType) decides from the edition whether to validate at all, and for site
 * editions copies both files again from the folder named in vl.loc and retries once. The
 * properties are filled only while Check_Licence() runs, so they read as defaults until a check
 * has got past its format checks.
 */
using System;
using System.IO;
using AP_Crypt;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace AP_Licence
{
    public partial class Checker
    {
        /// <summary>
        /// Editions that match no case below pass without any check, since the switch has no
        /// default branch; alias names share their base member's value and land in that member's
        /// case.
        /// </summary>
        public void Check_Licence(EditionType edition)
        {
            switch (edition)
            {
                case EditionType.LC_Free:
                case EditionType.Try_Professional:
                case EditionType.Try_Perfect:
                    {
                        // 체크하지 않고 넘어간다.
                        break;
                    }
                case EditionType.LC_Personal:
                case EditionType.LC_Custom:
                case EditionType.LC_Professional:
                case EditionType.LC_PerfectForAuthor:
                case EditionType.LC_PerfectForAdmin:
                case EditionType.HomeTrial:
                case EditionType.ProfessionalTrial:
                case EditionType.PerfectTrial:
                case EditionType.PerfectFull:
                    {
                        // Any exception from the check reaches the caller unchanged for these
                        // editions.
                        Check_Licence();
                        break;
                    }

                case EditionType.VL_Personal:
                case EditionType.VL_Custom:
                case EditionType.VL_Professional:
                case EditionType.VL_PerfectForAuthor:
                case EditionType.VL_PerfectForAdmin:
                case EditionType.BaseHomeTrial:
                case EditionType.BaseProfessionalTrial:
                case EditionType.BasePerfectTrial:
                case EditionType.BasePerfectFull:
                    {
                        try
                        {
                            // A failure of any kind, whether a missing file, a key mismatch or an
                            // expired date, triggers one refresh from the site location; an
                            // exception from the copy or from the second check goes to the caller.
                            Check_Licence();
                        }
                        catch (Exception _Exception)
                        {
                            // 체크중 오류 발생시 VL의 Licence 를 Copy 해서 다시 체크한다.
                            Update_Licence();
                            Check_Licence();
                        }
                        break;
                    }

                case EditionType.AU_Personal:
                case EditionType.AU_Custom:
                case EditionType.AU_Professional:
                case EditionType.AU_PerfectForAuthor:
                case EditionType.AU_PerfectForAdmin:
                    {
                        // 어드민이나 관리자가 관리한다.
                        break;
                    }
            }
        }

        /// <summary>
        /// Steps run in a fixed order: both files must exist, the key must match a number derived
        /// from the licence text and the licence file's timestamp, and only then is the text
        /// decrypted and parsed. Each failure throws with its own resource message.
        /// </summary>
        public void Check_Licence()
        {
            // The non-short-circuit operator tests both paths, and one missing file is enough to
            // fail.
            if (!File.Exists(pLicenceFileName) | !File.Exists(pLicenceKeyName))
            {
                throw new Exception(My.Resources.AP_License_Message.String2);
            }
            string _Licence;
            StreamReader _StreamReader = File.OpenText(pLicenceFileName);
            _Licence = _StreamReader.ReadLine();
            _StreamReader.Close();

            int _Sum;
            _Sum = 0;
            // Strings.Asc gives each character's code in the current ANSI code page, so the sum
            // can differ between code pages for characters outside ASCII.
            foreach (char Ch in _Licence)
                _Sum = _Sum + Strings.Asc(Ch);

            // The hour and minute of the licence file's last write time join the sum, so rewriting
            // the file at another time of day changes the expected key.
            _Sum = _Sum + (File.GetLastWriteTime(pLicenceFileName).Hour + File.GetLastWriteTime(pLicenceFileName).Minute);

            Random _Random = new Random(_Sum + 1);

            // The number depends only on the seed; a first draw of 12345 becomes "0000012345", and
            // the key file's first line must equal that text exactly.
            string _Number = _Random.Next().ToString().PadLeft(10, '0');

            _StreamReader = File.OpenText(pLicenceKeyName);
            string _k;
            _k = _StreamReader.ReadLine();
            _StreamReader.Close();

            if (!_Number.Equals(_k))
            {
                throw new Exception(My.Resources.AP_License_Message.String3);
            }

            string _DecryptString = DesCrypt.DecryptString(_Licence, CryptKey.Licence);

            // The decrypted text is laid out as two characters of type, then year (4), month (2)
            // and day (2), then a four-digit user count from position 10, and the user name from
            // position 14 to the end. An invalid date throws here, before the user count is
            // checked.
            var _Date = new DateTime(Conversions.ToInteger(_DecryptString.Substring(2, 4)), Conversions.ToInteger(_DecryptString.Substring(6, 2)), Conversions.ToInteger(_DecryptString.Substring(8, 2)));

            // Whole days from the expiry date to now: positive once the date has passed, negative
            // while it lies ahead.
            long _Duration = DateAndTime.DateDiff(DateInterval.Day, _Date, DateAndTime.Now);

            if (!Versioned.IsNumeric(_DecryptString.Substring(10, 4)))
            {
                throw new Exception(My.Resources.AP_License_Message.String4);
            }
            // The fields are set before the expiry test, so an expired licence still leaves its
            // details readable after the exception. For an expiry 10 days ahead the duration is
            // -10 and RemainingDay is 10.
            pLicenceTerm = _Date;
            pRemainingDay = -(int)_Duration;
            pLicenceType = _DecryptString.Substring(0, 2);
            pUserCount = Conversions.ToInteger(_DecryptString.Substring(10, 4));
            pUserName = _DecryptString.Substring(14);

            if (_Duration > 0)
            {
                throw new Exception(My.Resources.AP_License_Message.String5);
            }
        }

        const string LicenceFileName = @"Licence.lic";
        const string LicenceKeyName = @"Licence.key";
        const string LocationFileName = @"vl.loc";

        string pLicenceFileName;
        string pLicenceKeyName;

        /// <summary>
        /// Reads the encrypted site folder from vl.loc in the install folder and overwrites the
        /// local licence and key files with the copies found there.
        /// </summary>
        public void Update_Licence()
        {
            var LocationFileName1 = InstallFolder() + LocationFileName;
            string _SourceFolder = Get_VL_Location(LocationFileName1);

            // The folder is joined by plain concatenation, so it must end with a separator; an
            // empty location from Get_VL_Location leaves bare file names, resolved against the
            // current directory.
            File.Copy(_SourceFolder + LicenceFileName, pLicenceFileName, true);
            File.Copy(_SourceFolder + LicenceKeyName, pLicenceKeyName, true);
        }

        string pLicenceType;
        DateTime pLicenceTerm;
        int pUserCount;
        int pRemainingDay;
        string pUserName;

        public string LicenceType
        {
            get { return pLicenceType; }
        }
        public DateTime LicenceTerm
        {
            get { return pLicenceTerm; }
        }
        public int RemainingDay
        {
            get { return pRemainingDay; }
        }
        public int UserCount
        {
            get { return pUserCount; }
        }

        public string UserName
        {
            get { return pUserName; }
        }
        /// <summary>
        /// Licence.lic 를 검사하고 정보를 추출한다.
        /// </summary>
        public Checker()
        {
            // Both paths rest on InstallFolder, which throws when neither install location holds
            // the program file.
            pLicenceFileName = InstallFolder() + LicenceFileName;
            pLicenceKeyName = InstallFolder() + LicenceKeyName;
        }

        /// <summary>
        /// LicenceFile 을 검사하고 정보를 추출한다.
        /// </summary>
        public Checker(string LicenceFile, string LicenceKey)
        {
            pLicenceFileName = LicenceFile;
            pLicenceKeyName = LicenceKey;
        }

        /// <summary>
        /// Get_VL_Location(InstallFolder() + "vl.loc")
        /// </summary>
        public static string Get_VL_Location(string LocationFileName)
        {
            // Any failure, whether the file is missing, unreadable or fails to decrypt, yields an
            // empty string instead of an exception.
            string _Folder;
            try
            {
                string _Text;
                var _StreamReader = File.OpenText(LocationFileName);
                _Text = _StreamReader.ReadLine();
                _StreamReader.Close();
                _Folder = DesCrypt.DecryptString(_Text, CryptKey.VLLocation);
            }
            catch (Exception _Exception)
            {
                _Folder = "";
            }
            return _Folder;
        }

        /// <summary>
        /// The per-user application data folder wins when it holds the program file; otherwise the
        /// all-users folder is used. The returned path ends with a backslash so file names can be
        /// appended directly.
        /// </summary>
        string InstallFolder()
        {
            var LicenseFileName = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + @"\torviVia\Authoring Pro\Authoring Pro.dll";
            if (File.Exists(LicenseFileName))
            {
                return Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + @"\torviVia\Authoring Pro\";
            }
            else
            {
                var LicenseFileName1 = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + @"\torviVia\Authoring Pro\Authoring Pro.dll";
                if (File.Exists(LicenseFileName1))
                {
                    return Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + @"\torviVia\Authoring Pro\";
                }
                else
                {
                    throw new Exception(My.Resources.AP_License_Message.String1);
                }
            }
        }
    }
}
