using System.CodeDom.Compiler;
using System.ComponentModel;
using System.Diagnostics;
using System.Globalization;
using System.Resources;

namespace AP_Licence.My.Resources
{
    [GeneratedCode("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0")]
    [DebuggerNonUserCode]
    internal static class AP_License_Message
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
                    resourceMan = new ResourceManager("AP_Licence.My.Resources.AP_License_Message", typeof(AP_License_Message).Assembly);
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

        /// <summary>Authoring Pro.dll is in neither install folder.</summary>
        internal static string String1
        {
            get { return ResourceManager.GetString("String1", resourceCulture); }
        }

        /// <summary>The licence file or the licence key file is missing.</summary>
        internal static string String2
        {
            get { return ResourceManager.GetString("String2", resourceCulture); }
        }

        /// <summary>The licence key does not match the licence.</summary>
        internal static string String3
        {
            get { return ResourceManager.GetString("String3", resourceCulture); }
        }

        /// <summary>The licence holds no valid user count.</summary>
        internal static string String4
        {
            get { return ResourceManager.GetString("String4", resourceCulture); }
        }

        /// <summary>The licence term has passed.</summary>
        internal static string String5
        {
            get { return ResourceManager.GetString("String5", resourceCulture); }
        }
    }
}
