/*
 * Imports cash receipts from an XML message. The whole text is validated first. Each BusinessCase
 * element is then handled on its own with a fresh CashReceiptDS and CashReceiptModel, parsed into
 * the dataset and saved by the "savecashreceipt" command. After each case, a return XML with the
 * web id, the new UniId and number, a status and the message is posted to the answer URL, and the
 * outcome is logged. An exception in one case is caught, reported and logged, and the loop goes on
 * with the next case.
 */
using System;
using System.Collections;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Xml;
using System.Web;
using System.Collections.Specialized;
using CaltaVik;

namespace ReservationInterface
{
    public class WebCashReceiptControl: AbstractControl
    {
        string _xml;
        CashReceiptModel _cm;
        SqlConnection _conn;
        private string _cashrecAnswerURL;
        private EventLog _elog;
        private bool _isTLS12;

        public WebCashReceiptControl(string xml, SqlConnection conn, string cashrecAnswerURL, EventLog elog, bool isTLS12) : base(null)
        {
            _xml = xml;
            _conn = conn;
            _cashrecAnswerURL = cashrecAnswerURL;
            _elog = elog;
            _isTLS12 = isTLS12;
        }

        public void Import()
        {
            CashRecXmlValidator crxv = new CashRecXmlValidator();         
            // Validation sits outside the try, so an exception from it leaves Import before any
            // case is saved or answered.
            crxv.ValidateXml(_xml);

            XmlDocument xmldoc = new XmlDocument();
            // With no resolver, external DTDs and entities are not fetched while loading.
            xmldoc.XmlResolver = null;
            xmldoc.LoadXml(_xml);

            //read input xml file
            XmlElement xmlele = xmldoc.DocumentElement;
            //read all the nodes in the 1. recordset
            foreach (XmlNode xmlnode in xmlele.GetElementsByTagName("BusinessCase"))
            {
                //create dataset
                CashReceiptDS cashrecds = new CashReceiptDS();
                //create model and init adapter
                try
                {
                    // A new model for each case keeps one case's data out of the next.
                    _cm = new CashReceiptModel(_conn, cashrecds);
                    _cm.Init();
                    //create parser for the 1. recordset in the input xml
                    CashRecXmlParser cashrecparser = new CashRecXmlParser(cashrecds);
                    //parse 1. record in to the dataset
                    cashrecparser.ParseXml(xmlnode.OuterXml);
                    
                    //create commad argumentum list
                    Hashtable htable = new Hashtable();
                    htable.Add("command", "savecashreceipt");
                    //modify the dataset with the model
                    _cm.DoCommand(this, htable);

                    // The empty message marks success and becomes status 1 in the reply.
                    SendReturnMessage(cashrecds, "");

                    CashRecLogger.Log(ReservationInterfaceEventType.CashReceiptImportSuccess,
                        cashrecds.istCashReceipt.Rows.Count > 0 ? cashrecds.istCashReceipt.Rows[0] : null, 
                        null, _elog);
                }
                catch(Exception e)
                {
                    // The message is e.ToString(), so the stack trace goes to the answer URL and
                    // the log. A non-empty message makes the status 2.
                    SendReturnMessage(cashrecds, e.ToString());

                    CashRecLogger.Log(ReservationInterfaceEventType.CashReceiptImportError, 
                        cashrecds.istCashReceipt.Rows.Count > 0 ? cashrecds.istCashReceipt.Rows[0] : null, 
                        e.ToString(), _elog);
                }
            }
        }

        /// <summary>Create Xml with import result (For sending back)</summary>
        /// <returns>Xml string</returns>
        private string BuildReturnXML(CashReceiptDS cashrecds, string message)
        {
            XmlDocument xmldoc = new XmlDocument();
            string rootname = "returnmessage";
            
            //create root
            xmldoc.InsertBefore(xmldoc.CreateNode(XmlNodeType.Element, rootname, null), null);

            //xml declaration before the root
            xmldoc.InsertBefore(xmldoc.CreateXmlDeclaration("1.0", "UTF-8", null), xmldoc.DocumentElement);

            //add tags
            AppendElement(xmldoc, rootname, "Web_CashReceipt_ID", cashrecds.istCashReceipt.Rows.Count > 0 ? Convert.ToString(cashrecds.istCashReceipt.Rows[0]["cashrec_WebCashReceiptId"]) : "");
            AppendElement(xmldoc, rootname, "NU3_Cashrec_UniId", cashrecds.istCashReceipt.Rows.Count > 0 ? Convert.ToString(cashrecds.istCashReceipt.Rows[0]["cashrec_UniId"]) : "");
            AppendElement(xmldoc, rootname, "NU3_Cashrec_Number", cashrecds.istCashReceipt.Rows.Count > 0 ? Convert.ToString(cashrecds.istCashReceipt.Rows[0]["cashrec_Number"]) : "");
            // Status is 1 only for an empty message and 2 for any text.
            AppendElement(xmldoc, rootname, "Status", (message == "") ? "1" : "2");
            AppendElement(xmldoc, rootname, "Message", message);

            //return the whole document with the xml declaration
            return xmldoc.InnerXml;
        }

        /// <summary>Add element to xmldocument (as child of root)</summary>
        private void AppendElement(XmlDocument doc, string rootname, string tagname, string tagvalue)
        {
            //cannot chain appendchilds because they return with different types
            doc[rootname].AppendChild(doc.CreateNode(XmlNodeType.Element, tagname, null));
            // The indexer returns the first child with that name. Each tag is appended once, so
            // this is the node just created.
            doc[rootname][tagname].InnerText = tagvalue;

        }

        /// <summary>Send Xml with import result (For sending back) to URL in constructor</summary>
        private void SendReturnMessage(CashReceiptDS cashrecds, string message)
        {
            // An empty answer URL turns off the reply, but Import still logs the outcome.
            if (_cashrecAnswerURL.Length == 0) return;
            try 
            {
                WebClientForXml backconnect = new WebClientForXml(_cashrecAnswerURL, _isTLS12);
                // No URL parameters are added, and the response body is ignored.
                backconnect.Send(BuildReturnXML(cashrecds, message), new StringDictionary());

            }
            catch(Exception ec)
            {
                // Send failures are logged, not rethrown, so Import keeps going with the next
                // case.
                CashRecLogger.Log(ReservationInterfaceEventType.CashReceiptImportError,
                    cashrecds.istCashReceipt.Rows.Count > 0 ? cashrecds.istCashReceipt.Rows[0] : null,
                    "(SendReturnMessage): " + ec.ToString(), _elog);
            }
        }
    }
}
