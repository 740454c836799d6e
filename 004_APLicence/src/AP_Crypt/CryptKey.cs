namespace AP_Crypt
{
    /// <summary>The key texts of DesCrypt, one for each kind of data.</summary>
    public static class CryptKey
    {
        public const string Edition = "AP.Edition";
        public const string InstallDate = "AP.InstallDate";
        public const string Licence = "AP.Licence";
        public const string VLLocation = "AP.VLLocation";
        public const string ComputerName = "AP.ComputerName";
    }
}
