/*
 * Exception that carries its message plus a settable method name and error text; the error text
 * starts as the message but may later differ.
 */
using System;

public class WebClientForXmlException : Exception
{
    /// <summary>
    /// Stays empty unless a caller sets MethodName after construction.
    /// </summary>
    private string methodName = "";
    private string errorMessage = "";
    public WebClientForXmlException(string message) : base(message) { this.errorMessage = message; }
    public string MethodName
    {
        get { return this.methodName; }
        set { this.methodName = value; }
    }
    public string ErrorMessage
    {
        get { return this.errorMessage; }
        set { this.errorMessage = value; }
    }
}
