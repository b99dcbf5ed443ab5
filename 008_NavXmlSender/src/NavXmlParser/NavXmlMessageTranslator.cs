/*
 * Maps status and result codes to the Hungarian text shown to users. Each method builds its
 * Hashtable on every call and looks the key up. A key that isn't listed gives an empty string,
 * because the indexer returns null and Convert.ToString turns null into an empty string.
 */
using System;

using System.Collections;

namespace NavXmlSender.NavXmlParser
{
    public class NavXmlMessageTranslator
    {

        public static string GetNavXmlInvoiceStatusTranslation(string status)
        {
            // Keys are strings that mix NavXmlInvoiceStatus values (SENT, INVALID_XML, MANUAL)
            // with InvoiceStatusType values. An empty status maps explicitly to an empty string,
            // while a null status throws ArgumentNullException from the Hashtable indexer.
            Hashtable invstatushash = new Hashtable(){
                {"",""},
                {NavXmlInvoiceStatus.SENT.ToString(),"ELKÜLDÉS ALATT"},
                {NavXmlInvoiceStatus.INVALID_XML.ToString(),"ELKÜLDÉS SIKERTELEN, HIBÁS ADAT A SZÁMLÁN"},
                {NavXmlInvoiceStatus.MANUAL.ToString(),"KÉZI RÖGZÍTÉS"},
                {InvoiceStatusType.RECEIVED.ToString(), "BEÉRKEZETT, FELDOLGOZÁSRA VÁR"},
                {InvoiceStatusType.PROCESSING.ToString(), "FELDOLGOZÁS ALATT"},
                {InvoiceStatusType.DONE.ToString(), "RENDBEN, SIKERES ADATSZOLGÁLTATÁS"},
                {InvoiceStatusType.ABORTED.ToString(), "MEGSZAKÍTVA, SIKERTELEN ADATSZOLGÁLTATÁS"},
                {InvoiceStatusType.SAVED.ToString(), "BEÉRKEZETT, FELDOLGOZÁS FOLYAMATBAN"}
            };

            return Convert.ToString(invstatushash[status]);
        }

        public static string GetNavXmlTechnivalResultCodeTypeTranslation(TechnicalResultCodeType resultcode)
        {
            // Only CRITICAL and ERROR are listed here; any other value yields an empty string.
            Hashtable hash = new Hashtable(){
                {TechnicalResultCodeType.CRITICAL, "KRITIKUS"},
                {TechnicalResultCodeType.ERROR, "HIBA"}
            };

            return Convert.ToString(hash[resultcode]);
        }

        public static string GetNavXmlBusinessResultCodeTypeTranslation(BusinessResultCodeType resultcode)
        {
            Hashtable hash = new Hashtable(){
                {BusinessResultCodeType.WARN, "FIGYELMEZTETÉS"},
                {BusinessResultCodeType.ERROR, "HIBA"},
                {BusinessResultCodeType.INFO, "INFORMÁCIÓ"}
            };

            return Convert.ToString(hash[resultcode]);
        }

        public static string GetNavXmlFunctionCodeTypeTranslation(FunctionCodeType functioncode)
        {
            Hashtable hash = new Hashtable(){
                {FunctionCodeType.OK, "RENDBEN"},
                {FunctionCodeType.ERROR, "HIBA"}
            };

            return Convert.ToString(hash[functioncode]);
        }

    }
}
