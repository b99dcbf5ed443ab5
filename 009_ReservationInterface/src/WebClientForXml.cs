using System;
using System.Text;
using System.Net;
using System.Collections.Specialized;
using System.Web;

/// <summary>Wrapper for WebClient for sending and receiving xml
/// </summary>
public class WebClientForXml
{
    //address
    private string baseUrl;
    //additional url parameters
    private string urlAdd;
    
    //true: erőltetett TLS 1.2
    //false: rendszerbeállításból jön TLS
    private bool isTLS12;

    public WebClientForXml(string url, bool tls12)
    {
        baseUrl = url;
        isTLS12 = tls12;

    }
 
    /// <summary>
    /// Builds "?k1=v1&amp;k2=v2" from URL-encoded pairs; an empty dictionary yields "".
    /// </summary>
    private void UrlAddAnalyze(StringDictionary urlParam)
    {
        urlAdd = "?";
        foreach (System.Collections.DictionaryEntry e in urlParam)
        {
            urlAdd += HttpUtility.UrlEncode(e.Key.ToString()) + "="
                + HttpUtility.UrlEncode(e.Value.ToString()) + "&";
        }

        if (urlAdd == "?") 
            urlAdd = "";
        else 
            urlAdd = urlAdd.Substring(0, urlAdd.Length - 1);
    }

    /// <summary>Sending xml (POST method)
    /// </summary>
    public string Send(string xmlData, StringDictionary urlParam)
    {
        //process parameters before because it may happen in two different ways
        UrlAddAnalyze(urlParam);

        //send and get result
        try
        {
            WebClient wCli = new WebClient();
            if (isTLS12)
            {
                // This sets a process-wide value, so it also applies to every later connection in
                // the process.
                ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12;
            }

            //body: variable, not encoded
            byte[] xmlBytes = System.Text.Encoding.UTF8.GetBytes(xmlData);

            // The XML is sent as raw UTF-8 bytes in the POST body.
            byte[] retBytes = wCli.UploadData(baseUrl + urlAdd, "POST", xmlBytes);

            return System.Text.Encoding.UTF8.GetString(retBytes);
        }
        catch(Exception e)
        {
            // Only the message is kept; the original exception type and stack trace are not passed
            // on.
            WebClientForXmlException wcfxe = new WebClientForXmlException(e.Message);
            wcfxe.MethodName = "Send";
            throw wcfxe;
        }

    }

    /// <summary>Receiving xml (GET method)
    /// </summary>
    public string Receive(StringDictionary urlParam)
    {
        //process parameters before because it may happen in two different ways
        UrlAddAnalyze(urlParam);

        //send and get result
        try
        {
            WebClient wCli = new WebClient();
            if (isTLS12)
            {
                ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12;
            }
            // These ServicePointManager settings are process-wide, like the protocol setting.
            ServicePointManager.Expect100Continue = false;
            ServicePointManager.CertificatePolicy = new AcceptAllServerPolicy();

            byte[] retBytes = wCli.DownloadData(baseUrl + urlAdd);

            return System.Text.Encoding.UTF8.GetString(retBytes);
        }
        catch(Exception e)
        {
            WebClientForXmlException wcfxe = new WebClientForXmlException(e.Message);
            wcfxe.MethodName = "Receive";
            throw wcfxe;
        }
    }
}

public class AcceptAllServerPolicy : ICertificatePolicy
{
    //Accepts only server certificates without validation problems
    public virtual bool CheckValidationResult(ServicePoint srvPoint,
    System.Security.Cryptography.X509Certificates.X509Certificate certificate,
    WebRequest request, int certificateProblem)
    {
        return certificateProblem == 0;
    }
}
