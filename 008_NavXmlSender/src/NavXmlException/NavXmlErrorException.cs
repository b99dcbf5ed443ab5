/*
 * Exception that must be given a message plus the request and response text.
 */
namespace NavXmlSender.NavXmlException
{
    public class NavXmlErrorException : NavXmlException
    {
        public NavXmlErrorException(string errormess, string request, string response) : base(errormess, request, response) { }
    }
}
