namespace NavXmlSender.NavXmlException
{
    /// <summary>
    /// A visszakapott exchangetoken AES-128 ECB dekódolásának kivétele
    /// </summary>
    internal class NavXmlTokenDecodeException : NavXmlException
    {
        /// <summary>
        /// Every message of this exception starts with "Token decode error: ".
        /// </summary>
        public NavXmlTokenDecodeException(string message, string request, string response)
            : base("Token decode error: " + message, request, response)
        {
        }
    }
}
