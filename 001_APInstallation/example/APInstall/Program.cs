/*
 * A command-line program that stands in for the installer. The first argument picks the action,
 * and every later argument is either Name=value, which goes into Parameters, or an edition name,
 * where the last one given wins. Main builds the install folder from ApplicationData and
 * RoamingSubDir. For install it copies the Source tree there before calling Setup, and for the
 * other commands it calls RegComputer, UnRegComputer or UnInstall with the same dictionary. It
 * returns 2 for a wrong command line, 1 for any exception, whose message goes to stderr, and 0 on
 * success.
 */
using System;
using System.Collections.Specialized;
using System.IO;

using AP_Installation;
using AP_Licence;

namespace APInstall
{
  /// <summary>
  /// Example: plays the installer's part. It copies the add-in's files into the install folder and
  /// calls the custom actions of AP_Installation with the installer's parameters (Name=value).
  /// </summary>
  static class Program
  {
    const string Usage =
      "APInstall install <edition> Source=<folder> [TryProfessional=1 | TryPerfect=1] [InstallerDir=<folder>/]\n" +
      "APInstall register <edition> InstallerDir=<folder>/\n" +
      "APInstall unregister\n" +
      "APInstall uninstall <edition>\n" +
      "Other parameters: RegLocation, RoamingSubDir, TargetDir (defaults: the install folder).";

    // The editions an installer package is made for (those Setup knows); the add-in's own names are none.
    static readonly string[] Editions = { "FreeEdition", "DemoFull", "DemoHomeTrial", "DemoProfessionalTrial",
      "DemoProfessionalFull", "DemoPerfectTrial", "DemoPerfectFull", "HomeTrial", "ProfessionalTrial", "PerfectTrial",
      "ProfessionalFull", "PerfectFull", "BaseHomeTrial", "BaseProfessionalTrial", "BasePerfectTrial",
      "BaseProfessionalFull", "BasePerfectFull" };

    static int Main(string[] args)
    {
      if (args.Length == 0)
      {
        Console.Error.WriteLine(Usage);
        return 2;
      }

      // These two defaults stand unless the command line overrides them, because the loop below
      // writes over them.
      StringDictionary Parameters = new StringDictionary();
      Parameters["RegLocation"] = @"SOFTWARE\torviVia\Authoring Pro";
      Parameters["RoamingSubDir"] = @"\torviVia\Authoring Pro";
      string EditionName = null;
      for (int i = 1; i < args.Length; i++)
      {
        int Eq = args[i].IndexOf('=');
        // Eq > 0 makes an argument with no name before "=", such as "=x", count as the edition
        // name rather than a parameter.
        if (Eq > 0)
          Parameters[args[i].Substring(0, Eq)] = args[i].Substring(Eq + 1);
        else
          EditionName = args[i];
      }
      // Backslashes in RoamingSubDir become the platform separator, and RoamingSubDir must begin
      // with one. On Linux, "\torviVia\Authoring Pro" gives ApplicationData + "/torviVia/Authoring
      // Pro/".
      string InstallFolder = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + Parameters["RoamingSubDir"].Replace('\\', Path.DirectorySeparatorChar) + Path.DirectorySeparatorChar;
      if (Parameters["TargetDir"] == null)
        Parameters["TargetDir"] = InstallFolder;

      try
      {
        // The edition is checked before the command is read, so even "unregister" fails with code
        // 1 on an unknown edition. With no edition, LC_Free is used; Enum.Parse throws into the
        // catch below for a name that is not an EditionType member.
        if (EditionName != null && Array.IndexOf(Editions, EditionName) < 0)
          throw new ArgumentException("There is no installer package for the edition " + EditionName + ".");
        Checker.EditionType Edition = EditionName == null ? Checker.EditionType.LC_Free : (Checker.EditionType)Enum.Parse(typeof(Checker.EditionType), EditionName);
        switch (args[0])
        {
          case "install":
            string Source = Parameters["Source"];
            if (Source == null)
              throw new ArgumentException("Source=<folder> (the add-in's files) is missing.");
            if (Parameters["InstallerDir"] == null)
              Parameters["InstallerDir"] = Source.TrimEnd('/', '\\') + "/";
            foreach (string File1 in Directory.GetFiles(Source, "*", SearchOption.AllDirectories))
            {
              // This keeps each file's path relative to Source. With Source "in/", "in" has length
              // 2, so "in/lib/a.dll" becomes "lib/a.dll" under the install folder; existing files
              // are overwritten.
              string Target = Path.Combine(InstallFolder, File1.Substring(Source.TrimEnd('/', '\\').Length + 1));
              Directory.CreateDirectory(Path.GetDirectoryName(Target));
              File.Copy(File1, Target, true);
            }
            new Setup().Executer(Parameters, Edition);
            break;
          case "register":
            new RegComputer().Executer(Parameters, Edition);
            break;
          case "unregister":
            new UnRegComputer().Executer(Parameters);
            break;
          case "uninstall":
            new UnInstall().Executer(Parameters, Edition);
            break;
          default:
            Console.Error.WriteLine(Usage);
            return 2;
        }
      }
      catch (Exception ex)
      {
        Console.Error.WriteLine(ex.Message);
        return 1;
      }
      Console.WriteLine(args[0] + ": done (" + InstallFolder + ")");
      return 0;
    }
  }
}
