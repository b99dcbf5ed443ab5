namespace NavXmlSender.NavXmlException
{
    /// <summary>
    /// Az aktív központhoz nincs NAV technikai felhasználó megadva (üres login)
    /// </summary>
    public class NavXmlTechnicalUserException : NavXmlException
    {
        public NavXmlTechnicalUserException()
            : base("Nincs megadva NAV technikai felhasználó!")
        {
        }
    }
}
