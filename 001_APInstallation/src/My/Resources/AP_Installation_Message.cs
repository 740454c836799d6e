using System.CodeDom.Compiler;
using System.ComponentModel;
using System.Diagnostics;
using System.Globalization;
using System.Resources;

namespace AP_Installation.My.Resources
{
  [GeneratedCode("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0")]
  [DebuggerNonUserCode]
  internal static class AP_Installation_Message
  {
    static ResourceManager resourceMan;
    static CultureInfo resourceCulture;

    [EditorBrowsable(EditorBrowsableState.Advanced)]
    internal static ResourceManager ResourceManager
    {
      get
      {
        if (ReferenceEquals(resourceMan, null))
        {
          resourceMan = new ResourceManager("AP_Installation.My.Resources.AP_Installation_Message", typeof(AP_Installation_Message).Assembly);
        }
        return resourceMan;
      }
    }

    [EditorBrowsable(EditorBrowsableState.Advanced)]
    internal static CultureInfo Culture
    {
      get { return resourceCulture; }
      set { resourceCulture = value; }
    }

    /// <summary>InstallerDir is missing.</summary>
    internal static string Error1005
    {
      get { return ResourceManager.GetString("Error1005", resourceCulture); }
    }

    /// <summary>RegLocation is missing.</summary>
    internal static string Error1006
    {
      get { return ResourceManager.GetString("Error1006", resourceCulture); }
    }

    /// <summary>TargetDir is missing.</summary>
    internal static string Error1007
    {
      get { return ResourceManager.GetString("Error1007", resourceCulture); }
    }

    /// <summary>RoamingSubDir is missing.</summary>
    internal static string Error1008
    {
      get { return ResourceManager.GetString("Error1008", resourceCulture); }
    }

    /// <summary>A needed file is missing; {0} is its path.</summary>
    internal static string Error1010
    {
      get { return ResourceManager.GetString("Error1010", resourceCulture); }
    }

    /// <summary>vl.loc, the folder it names or the user file there is missing; {0} is its path.</summary>
    internal static string Error1011
    {
      get { return ResourceManager.GetString("Error1011", resourceCulture); }
    }

    /// <summary>vl.loc can't be read; {0} is the reason.</summary>
    internal static string Error1012
    {
      get { return ResourceManager.GetString("Error1012", resourceCulture); }
    }

    /// <summary>The licence check refused the licence; {0} is the reason.</summary>
    internal static string Error1013
    {
      get { return ResourceManager.GetString("Error1013", resourceCulture); }
    }

    /// <summary>The user name isn't in the ApplicationData path.</summary>
    internal static string Error1014
    {
      get { return ResourceManager.GetString("Error1014", resourceCulture); }
    }

    /// <summary>AP_UserRegister.exe failed to register.</summary>
    internal static string Error1015
    {
      get { return ResourceManager.GetString("Error1015", resourceCulture); }
    }

    /// <summary>The UserName value can't be written.</summary>
    internal static string Error1016
    {
      get { return ResourceManager.GetString("Error1016", resourceCulture); }
    }

    /// <summary>AP_UserRegister.exe failed to unregister.</summary>
    internal static string Error1017
    {
      get { return ResourceManager.GetString("Error1017", resourceCulture); }
    }
  }
}
