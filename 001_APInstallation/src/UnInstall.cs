/*
 * Reverses installation for an edition. Executer removes the edition and language values from the
 * registry. It also removes either the install date or, for DemoFull, both trial settings. It then
 * deletes the profile subdirectory holding the copied licence files. Each registry step runs in
 * its own try block, so a failure shows a message box and the next step still runs. Errors during
 * directory removal are ignored.
 */
using System;
using System.IO;
using System.Collections.Specialized;
using Microsoft.VisualBasic;

using AP_Licence;

namespace AP_Installation
{
  /// <summary>
  /// Программа осуществляет удаление приложения.
  /// </summary>
  public class UnInstall
  {
    public UnInstall()
    {

    }

    //=========================================================================||
    // Выполнения программы удаления.
    //=========================================================================||
    public void Executer(StringDictionary Parameters, AP_Licence.Checker.EditionType Edition, bool AllUsers = false)
    {
      string RoamingSubDir = Parameters["RoamingSubDir"];
      string RegLocation = Parameters["RegLocation"];

      if (string.IsNullOrEmpty(RoamingSubDir)) { throw new System.Configuration.Install.InstallException(My.Resources.AP_Installation_Message.Error1008); }
      if (string.IsNullOrEmpty(RegLocation))   { throw new System.Configuration.Install.InstallException(My.Resources.AP_Installation_Message.Error1006); }

      //=======================================================================||
      // Удаление ключей программы из реестра.
      //=======================================================================||
      try
      {
        // Del_Edition already ignores its own errors, so this catch only sees failures such as
        // opening or creating the key.
        AP_Edition APEdition = new AP_Edition(RegLocation, AllUsers);
        APEdition.Del_Edition();
      }
      catch (Exception ex)
      {
         Interaction.MsgBox(ex.Message.ToString(), MsgBoxStyle.OkOnly);
      }

      try
      {
        AP_Language APLanguage = new AP_Language(RegLocation, AllUsers);
        APLanguage.Del_Language();
      }
      catch (Exception ex)
      {
         Interaction.MsgBox(ex.Message.ToString(), MsgBoxStyle.OkOnly);
      }

      // Only DemoFull takes the trial branch; every other edition, including the other demo
      // editions, removes the install date instead.
      if (Edition != AP_Licence.Checker.EditionType.DemoFull)
      {
        try
        {
          AP_InstallDate APInstDate = new AP_InstallDate(RegLocation, AllUsers);
          APInstDate.Del_InstallDate();
        }
        catch (Exception ex)
        {
           Interaction.MsgBox(ex.Message.ToString(), MsgBoxStyle.OkOnly);
        }
      }
      else
      {
        try
        {
          AP_TryProfessional APTryProfessional = new AP_TryProfessional(RegLocation, AllUsers);
          AP_TryPerfect APTryPerfect = new AP_TryPerfect(RegLocation, AllUsers);

          APTryProfessional.Del_TryProfessional();
          APTryPerfect.Del_TryPerfect();
        }
        catch (Exception ex)
        {
           Interaction.MsgBox(ex.Message.ToString(), MsgBoxStyle.OkOnly);
        }
      }

      try
      {
        // The folder is chosen the same way as in Setup, so the AllUsers value used at install
        // must be passed again to find the copied files.
        string Destination = "";

        if (!AllUsers)
        {
          Destination = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + RoamingSubDir + "\\";
        }
        else
        {
          Destination = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + RoamingSubDir + "\\";
        }

        if (System.IO.Directory.Exists(Destination))
        {
          // Read-only attributes are cleared first because a recursive delete fails on read-only
          // entries.
          DeleteDirectory(Destination);
        }
      }
      catch (Exception)
      {
      }
    }

    //=========================================================================||
    // Удаление подкаталога в профиле.
    //=========================================================================||
    private void DeleteDirectory(string dir)
    {
      System.IO.DirectoryInfo di = new System.IO.DirectoryInfo(dir);
      RemoveReadonlyAttribute(di);
      di.Delete(true);
    }

    //=========================================================================||
    // Удаление всех атрибутов доступа в подкаталоге.
    //=========================================================================||
    private void RemoveReadonlyAttribute(System.IO.DirectoryInfo dirInfo)
    {
      // Attributes are replaced with Normal, so read-only entries also lose flags such as hidden;
      // entries that are not read-only are left unchanged.
      if ((dirInfo.Attributes & System.IO.FileAttributes.ReadOnly) == System.IO.FileAttributes.ReadOnly)
      {
        dirInfo.Attributes = System.IO.FileAttributes.Normal;
      }

      System.IO.FileInfo[] files = dirInfo.GetFiles();

      foreach (System.IO.FileInfo fi in files)
      {
        if ((fi.Attributes & System.IO.FileAttributes.ReadOnly) == System.IO.FileAttributes.ReadOnly)
          fi.Attributes = System.IO.FileAttributes.Normal;
      }

      System.IO.DirectoryInfo[] dirs = dirInfo.GetDirectories();

      // The recursion clears every nested folder before DeleteDirectory calls Delete.
      foreach (System.IO.DirectoryInfo subDirInfo in dirs)
      {
        RemoveReadonlyAttribute(subDirInfo);
      }
    }
  }
}
