namespace libVELVATECData.My
{
    using System.Configuration;

    // The settings class that MySettingsProperty hands out as My.Settings; it holds no settings of its own.
    internal sealed class MySettings : ApplicationSettingsBase
    {
        private static MySettings defaultInstance = (MySettings)ApplicationSettingsBase.Synchronized(new MySettings());

        internal static MySettings Default
        {
            get
            {
                return defaultInstance;
            }
        }
    }
}
