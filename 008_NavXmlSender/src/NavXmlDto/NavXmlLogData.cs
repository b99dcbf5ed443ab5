/*
 * Holds the fields of one log table row as settable properties: user, operation, short and long
 * messages, data id, status, transaction id, index, version text, and the invoice XML with its
 * request and response messages.
 */
using System;
using System.Xml.Serialization;

namespace NavXmlSender.NavXmlDto
{
    /// <summary>
    /// Adatszolgáltatás log tábla adatait tartalmazó osztály.
    /// </summary>
    public class NavXmlLogData
    {
        public int User_TechId { get; set; }
        public string Operation { get; set; }
        public string Message { get; set; }
        public string MessageLong { get; set; }
        public int DataId { get; set; }
        public string Status { get; set; }
        public string TransactionId { get; set; }
        public int Index { get; set; }
        public string NavVersion { get; set; }
        public string InvoiceXml { get; set; }
        public string RequestMessage { get; set; }
        public string ResponseMessage { get; set; }

        /// <summary>
        /// Class konstruktor
        /// </summary>
        public NavXmlLogData()
        {
            // Every string starts empty and every int starts at zero, so a new instance holds no
            // null until a caller assigns one.
            User_TechId = 0;
            Operation = "";
            Message = "";
            MessageLong = "";
            DataId = 0;
            Status = "";
            TransactionId = "";
            Index = 0;
            NavVersion = "";
            InvoiceXml = "";
            RequestMessage = "";
            ResponseMessage = "";
        }
    }
}
