/*
 * Works out which edition is installed from encrypted values in the registry, reading the hive
 * that matches where the program was installed. Edition decrypts the stored edition with a key
 * derived from the decrypted install date; a stored free edition becomes a 30-day Perfect or
 * Professional trial when the matching registry flag is "1" and the install is recent enough,
 * recording the days left in static fields. Most failures along this path resolve to LC_Free
 * instead of throwing. EditionType also carries alias names whose values equal those of its base
 * members.
 */
using System;
using System.IO;
using AP_Crypt;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.Win32;

namespace AP_Licence
{
    public partial class Checker
    {
        /// <summary>
        /// Several members share one value, so a stored number maps to a single edition whatever
        /// name wrote it, and the switch in Check_Licence sees an alias as its base member.
        /// </summary>
        [Serializable]
        public enum EditionType
        {
            LC_Free = 0xFF01,
            LC_Personal = 0xFF02,
            VL_Personal = 0xFF20,
            AU_Personal = 0xF200,

            LC_Custom = 0xFF04,
            VL_Custom = 0xFF40,
            AU_Custom = 0xF400,

            LC_Professional = 0xFF08,
            VL_Professional = 0xFF80,
            AU_Professional = 0xF800,

            LC_PerfectForAuthor = 0xFF0A,
            VL_PerfectForAuthor = 0xFFa0,
            AU_PerfectForAuthor = 0xFA00,

            LC_PerfectForAdmin = 0xFF0B,
            VL_PerfectForAdmin = 0xFFb0,
            AU_PerfectForAdmin = 0xFB00,

            Try_Professional = 0xFF00,
            Try_Perfect = 0xFF10,

            // The names the installer (001) and the add-in (002) use. A name for one of the editions
            // above is that edition: every demo install writes LC_Free, which Edition turns into a trial.
            FreeEdition = LC_Free,
            DemoFull = LC_Free,
            DemoHomeTrial = LC_Free,
            DemoProfessionalTrial = LC_Free,
            DemoProfessionalFull = LC_Free,
            DemoPerfectTrial = LC_Free,
            DemoPerfectFull = LC_Free,
            TrialProfessional = Try_Professional,
            ProfessionalDemoEdition = Try_Professional,
            ProCorpDemoEdition = Try_Professional,
            ConfigDemoEdition = Try_Professional,
            TrialPerfect = Try_Perfect,
            ProTeamDemoEdition = Try_Perfect,
            ConfigProDemoEdition = Try_Perfect,
            PersonalEdition = LC_Personal,
            ProfessionalEdition = LC_Professional,
            ProfessionalFull = LC_Professional,
            BaseProfessionalFull = VL_Professional,
            ProCorpEdition = VL_Professional,
            EnterpriseEdition = AU_Professional,
            ProTeamEdition = LC_PerfectForAuthor,
            EnterpriseTeamEdition = VL_PerfectForAuthor,
            // The add-in's template editions (admin menu) are the Custom and PerfectForAdmin licences;
            // the editor knows them as Professional (no checker) and Perfect (with the checker).
            ConfigEdition = LC_Custom,
            ConfigTeamEdition = VL_Custom,
            ConfigPersonalEdition = AU_Custom,
            Professional = LC_Custom,
            SiteProfessional = VL_Custom,
            AcademicProfessional = AU_Custom,
            ConfigProEdition = LC_PerfectForAdmin,
            ConfigProTeamEdition = VL_PerfectForAdmin,
            ConfigProPersonalEdition = AU_PerfectForAdmin,
            Perfect = LC_PerfectForAdmin,
            SitePerfect = VL_PerfectForAdmin,
            AcademicPerfect = AU_PerfectForAdmin,

            // Installer editions with a licence of their own (Licence.lic, or vl.loc for Base...).
            HomeTrial = 0x1001,
            ProfessionalTrial = 0x1002,
            PerfectTrial = 0x1003,
            PerfectFull = 0x1004,
            BaseHomeTrial = 0x1010,
            BaseProfessionalTrial = 0x1020,
            BasePerfectTrial = 0x1030,
            BasePerfectFull = 0x1040,

            // Add-in names that only skip a prompt: they open no function of their own.
            EducationalProfessional = 0x2033,
            /// <summary>
            /// These values appear in no case of Check_Licence's switch, so editions with them are
            /// never checked.
            /// </summary>
            EducationalPerfect = 0x2044,
            DeveloperPerfect = 0x2051,
            DeveloperPerfect_DeveloperPerfect_Educational = 0x2052
        }

        /// <summary>
        /// Opened under HKEY_CURRENT_USER or HKEY_LOCAL_MACHINE, depending on where the program
        /// file was found.
        /// </summary>
        const string RegLocation = @"SOFTWARE\torviVia\Authoring Pro";

        /// <summary>
        /// Updated only when Edition returns a trial; until then, or when no trial applies, they
        /// hold 0 or the last value written.
        /// </summary>
        static int pTryProfessionalRemainingDay = 0;
        static int pTryPerfectRemainingDay = 0;

        /// <summary>
        /// The int value is returned boxed as object.
        /// </summary>
        public static object TryProfessionalRemainingDay
        {
            get { return pTryProfessionalRemainingDay; }
        }
        public static object TryPerfectRemainingDay
        {
            get { return pTryPerfectRemainingDay; }
        }

        /// <summary>
        /// Chooses the hive with the same folder test as InstallFolder and opens the key read-only.
        /// If the subkey is absent the returned value is null, and callers that use it then throw.
        /// </summary>
        static RegistryKey GetRegKey()
        {
            RegistryKey _RegKey;
            var LicenseFileName = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + @"\torviVia\Authoring Pro\Authoring Pro.dll";
            if (File.Exists(LicenseFileName))
            {
                _RegKey = Registry.CurrentUser.OpenSubKey(RegLocation, false);
            }
            else
            {
                var LicenseFileName1 = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + @"\torviVia\Authoring Pro\Authoring Pro.dll";
                if (File.Exists(LicenseFileName1))
                {
                    _RegKey = Registry.LocalMachine.OpenSubKey(RegLocation, false);
                }
                else
                {
                    throw new Exception(My.Resources.AP_License_Message.String1);
                }
            }

            return _RegKey;
        }
        /// <summary>
        /// Each read goes back to the registry and may update the static trial counters.
        /// </summary>
        public static EditionType Edition
        {
            get
            {
                EditionType _Edition;

                DateTime InstallDate1 = InstallDate;
                if (Information.IsNothing(InstallDate1))
                {
                    return EditionType.LC_Free;
                }
                try
                {
                    // The decryption key is the install date's text encrypted with the edition
                    // key, so the stored edition is only readable with the same install date, and
                    // the text follows the current culture's date format.
                    string _Key = DesCrypt.EncryptString(InstallDate1.ToString(), CryptKey.Edition);
                    RegistryKey _RegKey = GetRegKey();
                    decimal Edition1;
                    // Text that does not parse as a number, including a decryption that yields
                    // nothing numeric, means LC_Free.
                    bool isDecimal = decimal.TryParse(DesCrypt.DecryptString(Conversions.ToString(_RegKey.GetValue("Edition")), _Key), out Edition1);
                    if (!isDecimal)
                        return EditionType.LC_Free;
                    if (decimal.Compare(Edition1, (int)EditionType.LC_Free) == 0)
                    {
                        //판매되기 전에는 Professional 또는 Perfect 만 사용된다.
                        try
                        {
                            // The Perfect trial flag is tested first and takes precedence when
                            // both flags are set.
                            if (RegTryPerfect)
                            {
                                long _Duration = DateAndTime.DateDiff(DateInterval.Day, InstallDate1, DateAndTime.Today);
                                // Days 0 through 30 after installation count as trial time:
                                // installed 12 days ago leaves 18 days, day 30 leaves 0, while day
                                // 31 or a future install date falls back to LC_Free.
                                if (_Duration >= 0 & _Duration <= 30)
                                {
                                    pTryPerfectRemainingDay = (int)(30 - _Duration);
                                    return EditionType.Try_Perfect;
                                }
                                else
                                {
                                    return EditionType.LC_Free;
                                }
                            }
                            else if (RegTryProfessional)
                            {
                                long _Duration = DateAndTime.DateDiff(DateInterval.Day, InstallDate1, DateAndTime.Today);
                                if (_Duration >= 0 & _Duration <= 30)
                                {
                                    pTryProfessionalRemainingDay = (int)(30 - _Duration);
                                    return EditionType.Try_Professional;
                                }
                                else
                                {
                                    return EditionType.LC_Free;
                                }
                            }
                            else
                            {
                                return EditionType.LC_Free;
                            }
                        }
                        catch (Exception _Exception)
                        {
                            // Reached when a flag read throws, for example because the registry
                            // key is missing.
                            _Edition = EditionType.LC_Free;
                        }
                    }
                    else
                    {
                        // Convert.ToInt32 rounds a fractional value, and any whole number is
                        // accepted even if no member has it; a value beyond the int range throws
                        // and is caught below as LC_Free.
                        _Edition = (EditionType)Convert.ToInt32(Edition1);
                    }
                }
                catch (Exception _Exception)
                {
                    _Edition = EditionType.LC_Free;
                }

                return _Edition;
            }
        }
        /// <summary>
        /// Returns default(DateTime) when the key is missing, decryption fails or the text does not
        /// parse in the current culture.
        /// </summary>
        public static DateTime InstallDate
        {
            get
            {
                DateTime _InstallDate = default(DateTime);
                try
                {
                    RegistryKey _RegKey = GetRegKey();
                    DateTime.TryParse(DesCrypt.DecryptString(Conversions.ToString(_RegKey.GetValue("Install Date")), CryptKey.InstallDate), out _InstallDate);
                }
                catch (Exception _Exception)
                {
                }

                return _InstallDate;
            }
        }

        /// <summary>
        /// True only for the exact string "1"; a missing value converts to an empty string and
        /// gives false. Exceptions from GetRegKey, or from a missing key, are not caught here.
        /// </summary>
        public static bool RegTryProfessional
        {
            get
            {
                RegistryKey _RegKey = GetRegKey();

                string TryProfessional;
                TryProfessional = Conversions.ToString(_RegKey.GetValue("TryProfessional"));
                if (Operators.CompareString(TryProfessional, "1", false) == 0)
                {
                    return true;
                }
                else
                {
                    return false;
                }
            }
        }
        public static bool RegTryPerfect
        {
            get
            {
                RegistryKey _RegKey = GetRegKey();

                string TryPerfect;
                TryPerfect = Conversions.ToString(_RegKey.GetValue("TryPerfect"));
                if (Operators.CompareString(TryPerfect, "1", false) == 0)
                {
                    return true;
                }
                else
                {
                    return false;
                }
            }
        }
    }
}
