using System;
using System.IO;
using System.Reflection;
using Microsoft.Win32;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace AP_Tests
{
    /// <summary>
    /// Points this test process's registry and ApplicationData at a temporary home, emptied at each
    /// run. Mono keeps the registry in files under a folder it reads once, at its first use;
    /// ApplicationData follows XDG_CONFIG_HOME at each call. The profile path has the Windows form
    /// ...\user\AppData\Roaming that the installer takes the user name from (MONO_IOMAP=all maps
    /// the backslashes).
    /// </summary>
    static class TempHome
    {
        public const string RegLocation = @"SOFTWARE\torviVia\Authoring Pro";
        public static readonly string Root = Path.Combine(Path.GetTempPath(), typeof(TempHome).Assembly.GetName().Name + "-home");
        static readonly string Profile = Root + @"\tester";
        public static readonly string AppData = Profile + @"\AppData\Roaming";
        public static readonly string InstallFolder = AppData + @"\torviVia\Authoring Pro\";

        static TempHome()
        {
            if (Directory.Exists(Root))
                Directory.Delete(Root, true);
            Type keyHandler = typeof(Registry).Assembly.GetType("Microsoft.Win32.KeyHandler");
            if (keyHandler == null)
                throw new PlatformNotSupportedException("The tests run under Mono.");
            keyHandler.GetField("user_store", BindingFlags.Static | BindingFlags.NonPublic).SetValue(null, Path.Combine(Root, "registry-user"));
            keyHandler.GetField("machine_store", BindingFlags.Static | BindingFlags.NonPublic).SetValue(null, Path.Combine(Root, "registry-machine"));
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", AppData);
        }

        /// <summary>Starts a test with nothing installed.</summary>
        public static void Clear()
        {
            Registry.CurrentUser.DeleteSubKeyTree(RegLocation, false);
            if (Directory.Exists(Profile))
                Directory.Delete(Profile, true);
            Directory.CreateDirectory(AppData);
        }

        /// <summary>Puts a file where the add-in's own assembly lies once installed.</summary>
        public static void PlaceAddIn()
        {
            Directory.CreateDirectory(InstallFolder);
            File.WriteAllText(InstallFolder + "Authoring Pro.dll", "");
        }
    }
}
