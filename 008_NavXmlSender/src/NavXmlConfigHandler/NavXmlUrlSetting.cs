using System.Configuration;

namespace NavXmlSender.NavXmlConfigHandler
{
    /// <summary>
    /// The "NavXmlUrl" application setting, when given, replaces the API's fixed test and production
    /// URLs (for example with a local endpoint).
    /// </summary>
    public static class NavXmlUrlSetting
    {
        public const string APPSETTING_NAVXMLURL = "NavXmlUrl";

        public static string GetUrl(string defaulturl)
        {
            string url = ConfigurationManager.AppSettings[APPSETTING_NAVXMLURL];
            return string.IsNullOrEmpty(url) ? defaulturl : url.TrimEnd('/');
        }
    }
}
