/*
 * Imports web reservations from an XML batch: WebReservationControl validates the whole batch,
 * then for each BusinessCase finds a live reservation by web id, reloads and clears it or starts a
 * new one, fills a ReservationDS and saves it through ResModel. After each case, whether it
 * succeeded or failed, it posts a return XML to the answer URL and logs the outcome.
 * ResPassXmlParser and ResDetXmlParser write passenger and service nodes into the ReservationDS
 * tables they are built with. The validators move the root element into the schema namespace
 * before checking. ResTurnModel binds the turn table to stored procedures and adds a default turn
 * from the parent reservation's dates.
 */
using Microsoft.Win32;
using System;
using System.Collections;
using System.Data;
using System.Data.SqlClient;
using System.Diagnostics;
using System.Security;
using System.Windows.Forms;
using System.Xml;
using System.Linq;
using System.Collections.Generic;
using System.Collections.Specialized;
using System.Text;
using System.Web;
using CaltaVik;
using CaltaVik.Xml.Validator;

namespace ReservationInterface
{
    /// <summary>
    /// Holds service type codes as the static strings "1" through "9"; the class has no instance
    /// state, so the values are read through the type name.
    /// </summary>
    public class ServiceTypeCode
    {
        public static String PackageoutsideEU = "1";
        public static String PackageinsideEU = "2";
        public static String Planeticketandtax = "3";
        public static String AccomodationoutsideEU = "4";
        public static String AccomodationinsideEU = "5";
        public static String TAXforairticket = "6";
        public static String Travelinsurance = "7";
        public static String Cancellationinsurance = "8";
        public static String Other = "9";
        public ServiceTypeCode() { }
    }

	#region ReservationInterace

	    public class WebReservationControl : AbstractControl
		    {
  
                private const string RESERVATION_ID_DBFIELDNAME = "res_WebReservationId";
			    private const string RESERVATION_ID_XMLFIELDNAME = "Web_Record_ID";
			    private const string SQL_SELECT_RESERVATION_BY_WEB = "SELECT res_TechId FROM istReservation WHERE res_SysActive = 1 AND res_resstat_UniId <> 6 AND res_WebReservationId LIKE '@webid'";

                /// <summary>
                /// Raw XML of the whole batch, validated and then parsed again in Import.
                /// </summary>
                private string _xml;
			    private ResModel _rm;
			    private SqlConnection _conn;
			    private string _reservationAnswerURL;
			    private System.Diagnostics.EventLog _elog;

			    private bool _isTLS12;//Mivel Tls 1.0 ált letiltották 2021 februártól és ezt ezzel lehet feloldani ezért ezt bele raktuk a Business beállításaiba hogy majd honnan is szedje ki hogy a megfelelő protokoltból történjen a küldés
	

			    /// <summary>
			    /// Import replaces this with a new model for every case, so afterwards it refers to
			    /// the last processed case.
			    /// </summary>
			    public ResModel ResModel
			    {
				    get { return _rm; }
				    set { _rm = value; }
			    }
        
			    public WebReservationControl(string xml, SqlConnection conn, string reservationAnswerURL, System.Diagnostics.EventLog elog, bool isTLS12)
				    : base(null)
			    {
      
					    _xml = xml;
					    _conn = conn;
					    _reservationAnswerURL = reservationAnswerURL;
					    _elog = elog;
					    _isTLS12 = isTLS12;
			    }
  
			    /// <summary>
			    /// Returns the res_TechId of the single matching reservation, -1 when none matches,
			    /// and throws ResException when more than one matches, so a web id must map to at
			    /// most one live reservation. Single quotes in the id are doubled so it stays
			    /// inside the quoted literal.
			    /// </summary>
			    private int GetReservationNu3TechId(string filterdata)
			    {
            DataTable dt = Globals.ExecuteReader(SQL_SELECT_RESERVATION_BY_WEB.Replace("@webid", filterdata.Replace("'", "''")), _conn, null, true, null, -1);

                    if (dt.Rows.Count == 1)
                    {
                        return (int)dt.Rows[0]["res_TechId"];
                    }
                    else if (dt.Rows.Count > 1)
                    {
                        throw new ResException("Egynél több foglalás módosításra");
                    }
                    return -1;
				}

				/// <summary>
				/// lastid takes the value returned by each parse, so after the loop it holds the
				/// one from the last case that got that far. Cases whose numeric web id is below
				/// minimum_businesscaseid are skipped with no reply and no log.
				/// </summary>
				public void Import(ref int lastid, int minimum_businesscaseid=0)
        {
            var validator = new ResXmlValidator();
            // Validation covers the whole batch before any case runs, so a schema error throws out
            // of Import and no case is saved or answered.
            validator.ValidateXml(_xml);
            XmlDocument xmlDoc = new XmlDocument();
            xmlDoc.LoadXml(_xml);
            XmlElement rootNode = xmlDoc.DocumentElement;

            foreach (XmlNode node in rootNode.GetElementsByTagName("BusinessCase"))
            {
                // A fresh DataSet per case keeps one case's rows out of the next; the catch below
                // also uses it for the reply and the log.
                ReservationDS resds = new ReservationDS();

                // Stays 1900-01-01 if the case fails before ExportDate is read, and that date then
                // goes into the error reply.
                DateTime lastmoddate = new DateTime(1900, 1, 1);

                try
                {
                    string webid = node[RESERVATION_ID_XMLFIELDNAME].InnerText;
					// int.Parse throws on a non-numeric id, which lands in the catch like any
					// other failure of this case.
					if (int.Parse(webid) >= minimum_businesscaseid)
					{
						lastmoddate = XmlParserBase.GetDateFromString(node["ExportDate"].InnerText, XmlParserBase.XMLDATETIMEFORMAT_READ);

						ResModel = new ResModel(_conn, resds);
						ResModel.Init();

						int oldrestechid = GetReservationNu3TechId(webid);

						bool modify = false;

						// An existing reservation is loaded and its child rows deleted, so the
						// parsed XML replaces the whole child set instead of adding to it.
						if (oldrestechid != -1)
						{
							ResModel.LoadReservation(oldrestechid);
							modify = true;
							ResModel.DeleteChildrenRows();
						}

						ResXmlParser restree = new ResXmlParser(resds, modify);
						lastid = restree.ParseXml(node.OuterXml, RESERVATION_ID_DBFIELDNAME);

						Hashtable ht = new Hashtable();
						ht.Add("command", "saveres");
						// Saving goes through the model's command dispatch with "saveres"; the
						// reply and the success log run only if it returns without throwing.
						ResModel.DoCommand(this, ht);

						SendReturnMessage(resds, "", lastmoddate);
						ResLogger.Log(modify ? ReservationInterfaceEventType.ReservationModify : ReservationInterfaceEventType.ReservationAdd, resds.istReservation, null, _elog);
					}
            }
                catch (Exception ex)
                {
                    // The full exception text becomes the reply message, which makes Status "2" in
                    // BuildReturnXML.
                    SendReturnMessage(resds, ex.ToString(), lastmoddate);
                    ResLogger.Log(ReservationInterfaceEventType.ReservationError, resds.istReservation, ex.ToString(), _elog);
                }
            }
        }

		/* Creates XML structure to send back information about reservation transfer */
		private string BuildReturnXML(ReservationDS resds, string message, DateTime lastexportdate)
		{			
			XmlDocument xmldoc = new XmlDocument(); 	// create new empty xml document

			// create root element and child element for return message element
			string rootname = "returnmessage";

			// The root is inserted first and the declaration is then placed before it, giving a
			// UTF-8 declaration followed by a single returnmessage element.
			xmldoc.InsertBefore(xmldoc.CreateNode(XmlNodeType.Element, rootname, null), null);
			xmldoc.InsertBefore(xmldoc.CreateXmlDeclaration("1.0","UTF-8",null), xmldoc.DocumentElement );
		
			AppendElement(xmldoc, rootname, "Date", lastexportdate.ToString(XmlParserBase.XMLDATETIMEFORMAT_WRITE));
			// All values come from the first istReservation row; with no rows this throws, and
			// SendReturnMessage catches and logs it.
			AppendElement(xmldoc, rootname, "Reservation_System_ID", Convert.ToString(resds.istReservation.Rows[0]["_Reservation_System_ID"]));
			AppendElement(xmldoc, rootname, "Web_Reservation_Number", Convert.ToString(resds.istReservation.Rows[0]["res_WebReservationNumber"]));
			AppendElement(xmldoc, rootname, RESERVATION_ID_XMLFIELDNAME, Convert.ToString(resds.istReservation.Rows[0][RESERVATION_ID_DBFIELDNAME]));
			AppendElement(xmldoc, rootname, "NU3_Reservation_Number", Convert.ToString(resds.istReservation.Rows[0]["res_Number"]));
			AppendElement(xmldoc, rootname, "NU3_Reservation_Version", Convert.ToString(resds.istReservation.Rows[0]["res_SubNumber"]));
			AppendElement(xmldoc, rootname, "NU3_Record_ID", Convert.ToString(resds.istReservation.Rows[0]["res_UniId"]));
			// An empty message means success and gives "1"; any other text gives "2".
			AppendElement(xmldoc, rootname, "Status", (message == "" ? "1" : "2"));
			AppendElement(xmldoc, rootname, "Message", message);

			return xmldoc.InnerXml;
		}

		/* Creates new element and adds it to returning message xml */
		private void AppendElement(XmlDocument doc, string rootname, string tagname, string tagvalue)
		{
			// doc[rootname][tagname] finds the first child with that name, so each tag name must
			// be appended only once per document for the value to land on the new element.
			doc[rootname].AppendChild(doc.CreateNode(XmlNodeType.Element, tagname, null));
			doc[rootname][tagname].InnerText = tagvalue;
		}

        /* Creates new returning XML with XmlDocument and sends it back to callback service with WebClientForXml object */
        private void SendReturnMessage(ReservationDS resds, string message, DateTime lastexportdate)
		{
			// An empty answer URL turns replies off; the reply is then neither built nor sent.
			if (_reservationAnswerURL.Length == 0)
                return;


			// Building and sending share this try, so a failed build or send is logged as a
			// ReservationError and does not stop later cases.
			try
            {
                var webClientForXml = new WebClientForXml(_reservationAnswerURL, _isTLS12);
                webClientForXml.Send(BuildReturnXML(resds, message, lastexportdate), new StringDictionary());
            }
            catch (Exception ex)
			{
				ResLogger.Log(ReservationInterfaceEventType.ReservationError, resds.istReservation, "(SendReturnMessage): " + ex.ToString(), _elog);
			}
		}

        #endregion
    }

    #region ReservationInterface

    #region ResTurnModel

    /// <summary>
    /// Data model for the turn table of a ReservationDS, working under a parent model.
    /// </summary>
    public class ResTurnModel : ReservationInterfaceBaseModel
    {
        public ResTurnModel(SqlConnection conn, ReservationDS resds, ReservationInterfaceBaseModel parent)
            : base(conn, null, parent)
        {
            Table = resds.istReservationTurn;
        }
        #region CodeGeneration
        /// <summary>
        /// Sets select, insert and delete commands against stored procedures; no update command is
        /// set here.
        /// </summary>
        public override void Init()
        {
            base.Init();
            DataAdapter.SelectCommand = new SqlCommand();
            DataAdapter.SelectCommand.CommandText = "[istReservationTurnSP_Select]";
            DataAdapter.SelectCommand.CommandType = CommandType.StoredProcedure;
            DataAdapter.SelectCommand.Connection = Connection;
            DataAdapter.SelectCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, (0), (0), "", DataRowVersion.Current, null));
            // Select takes the reservation tech id, so turns are loaded per reservation.
            DataAdapter.SelectCommand.Parameters.Add(new SqlParameter("@resturn_res_TechId", SqlDbType.Int, 4));
            DataAdapter.InsertCommand = new SqlCommand();
            DataAdapter.InsertCommand.CommandText = "[istReservationTurnSP_Insert]";
            DataAdapter.InsertCommand.CommandType = CommandType.StoredProcedure;
            DataAdapter.InsertCommand.Connection = Connection;
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, Convert.ToByte(0), Convert.ToByte(0), "", DataRowVersion.Current, null));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resturn_res_TechId", SqlDbType.Int, 4, "resturn_res_TechId"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resturn_Name", SqlDbType.NVarChar, 50, "resturn_Name"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resturn_DateFrom", SqlDbType.DateTime, 4, "resturn_DateFrom"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resturn_DateTo", SqlDbType.DateTime, 4, "resturn_DateTo"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resturn_SysActive", SqlDbType.Bit, 1, "resturn_SysActive"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resturn_HeadCount", SqlDbType.Int, 4, "resturn_HeadCount"));
            DataAdapter.DeleteCommand = new SqlCommand();
            DataAdapter.DeleteCommand.CommandText = "[istReservationTurnSP_Delete]";
            DataAdapter.DeleteCommand.CommandType = CommandType.StoredProcedure;
            DataAdapter.DeleteCommand.Connection = Connection;
            DataAdapter.DeleteCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, Convert.ToByte(0), Convert.ToByte(0), "", DataRowVersion.Current, null));
            // Delete keys on the row's original resturn_UniId value.
            DataAdapter.DeleteCommand.Parameters.Add(new SqlParameter("@Original_resturn_UniId", SqlDbType.Int, 4, ParameterDirection.Input, false, Convert.ToByte(0), Convert.ToByte(0), "resturn_UniId", DataRowVersion.Original, null));
            FilterDataAdapter.SelectCommand = new SqlCommand();
            // @columns, @filters and @sort are tokens in the command text; no parameters are added
            // for them here.
            FilterDataAdapter.SelectCommand.CommandText = "select @columns from istReservationTurn where resturn_SysActive = 1 AND @filters order by @sort";
            FilterDataAdapter.SelectCommand.CommandType = CommandType.Text;
            FilterDataAdapter.SelectCommand.Connection = Connection;
        }
        #endregion
        /// <summary>
        /// Each call adds one new turn row built from the parent reservation row.
        /// </summary>
        public override void SetFieldsFromParentRow(DataRow parentRow)
        {
            ReservationDS.istReservationTurnDataTable resturntable = (ReservationDS.istReservationTurnDataTable)Table;
            ReservationDS.istReservationTurnRow resturnrow = resturntable.NewistReservationTurnRow();
            SetTurnRow(resturnrow, parentRow);
            resturntable.AddistReservationTurnRow(resturnrow);
        }
        /// <summary>
        /// The turn spans the parent's res_DateFrom to res_DateTo with head count 0; those parent
        /// fields must hold DateTime values or the casts throw.
        /// </summary>
        private void SetTurnRow(ReservationDS.istReservationTurnRow turnrow, DataRow parentRow)
        {
            turnrow.resturn_SysActive = true;
            turnrow.resturn_Name = "1. turnus";
            turnrow.resturn_DateFrom = (DateTime)parentRow["res_DateFrom"];
            turnrow.resturn_DateTo = (DateTime)parentRow["res_DateTo"];
            turnrow.resturn_HeadCount = 0;
        }
        public override void Save()
        {
            // Foreign keys are reset and then checked on resturn_res_TechId before base.Save
            // writes the rows.
            ReSetForeignKeys();
            ExamineForeignKeys("resturn_res_TechId", "Hiba a foglalás-turnus kötésben");
            
            base.Save();
        }
    }

    #endregion

    #region Xml Parse

    #region XmlValidatorBase

    /// <summary>
    /// Shared schema check used by the reservation and cash receipt validators.
    /// </summary>
    public class XmlValidatorBase
    {
        protected void ValidateXmlAgainstSchema(string xml, string schema_namespace, string schema_uri)
        {
            // The root is moved into the given namespace first so that it matches the namespace
            // handed to the validator.
            xml = ChangeRootElement(xml, schema_namespace);
			XmlValidator validator = new XmlValidator();
			ArrayList validateResult = new ArrayList();
			Queue<XmlValidatorNameSpace> validatename = new Queue<XmlValidatorNameSpace>();
			validatename.Enqueue(new XmlValidatorNameSpace(schema_namespace, schema_uri));
			validateResult = validator.ValidateXmlFromString(xml, validatename);

			// All messages are joined into one ResException; two messages "A" and "B" give
			// "Invalid XML: A | B | ".
			if (validateResult.Count > 0)
			{
				string invalid = "";
				foreach (XmlValidationMessage m in validateResult) 
				{
					invalid += m.Text + " | ";
				}
				throw new ResException("Invalid XML: "+ invalid);
			}
		}

        /* Creates new root node name for XSD */
        private string ChangeRootElement(string xml, string schema_namespace)
        {
            XmlDocument rootdoc = new XmlDocument();
            rootdoc.LoadXml(xml);
            XmlElement rootNode = rootdoc.DocumentElement;
			string rootNodeName = rootNode.Name;
            // Only the exact forms <root> and </root> are rewritten; a root tag carrying
            // attributes is left as it is. With root Reservations and namespace ns, <Reservations>
            // becomes <res:Reservations xmlns:res="ns">.
            xml = xml.Replace("<" + rootNodeName + ">", "<res:" + rootNodeName + " xmlns:res=\"" + schema_namespace + "\">").Replace("</" + rootNodeName + ">", "</res:" + rootNodeName + ">");
            // Covers an empty root written with zero or one space before "/>", as in <root/> and
            // <root />.
            for (int i = 0; i <=1; ++i)
            {
                string spaceString = new string(' ', i);
                xml = xml.Replace("<" + rootNodeName + spaceString + "/>", "<res:" + rootNodeName + " xmlns:res=\"" + schema_namespace + "\" />");
            }
            return xml;
        }
    }

    #endregion     
    
    #region CashRecXmlValidator

    /// <summary>
    /// Checks cash receipt XML against the schema named by CASHREC_SCHEMA_URI.
    /// </summary>
    public class CashRecXmlValidator : XmlValidatorBase
    {
        private const string CASHREC_SCHEMA_NAMESPACE = "xsdCashReceipts";
        private const string CASHREC_SCHEMA_URI = "res://assembly?ReservationInterface.schema.cashreceipt.xsd";

        public void ValidateXml(string xml)
        {
            ValidateXmlAgainstSchema(xml, CASHREC_SCHEMA_NAMESPACE, CASHREC_SCHEMA_URI);
        }
    }

    #endregion

    #region ResPassXmlParser

    /// <summary>
    /// Brings the passenger table in line with one case's passenger nodes, matching rows by the
    /// BookingID attribute.
    /// </summary>
    public class ResPassXmlParser : XmlParserBase
    {
        private const string XML_PASSENGERID_FIELDNAME = "BookingID";

        private ReservationDS.istReservationPassengerDataTable _respasstable;

        public ResPassXmlParser(ReservationDS resds)
        {
            _respasstable = resds.istReservationPassenger;
        }

        public void ParseXml(XmlNodeList respassnodes)
        {
            // Removing first matters because DataTable.Select below skips deleted rows, so lookups
            // only see passengers still present in the XML.
            DeletePassengers(respassnodes);

            string mainwebid = "";
            foreach (XmlNode respassnode in respassnodes)
            {
                // Each passenger node must carry a BookingID attribute; a missing one makes
                // Attributes[...] null and throws.
                string webid = respassnode.Attributes[XML_PASSENGERID_FIELDNAME].InnerText;
                // The first node's id marks the main passenger.
                if (mainwebid == "")
                {
                    mainwebid = webid;
                }
                string filterstring = "respass_WebId LIKE '" + EscapeLikeValue(webid) + "'";
                // An empty id never updates an existing row; it always adds a new passenger.
                if (webid.Length > 0 && _respasstable.Select(filterstring).Length > 0)
                {
                    CopyResPassDataFromXmlToDatarow(_respasstable.Select(filterstring)[0], respassnode);
                }
                else
                {
                    AddPassenger(respassnode, webid);
                }
                // Sets respass_Main to true for the first node's passenger and false for the
                // others, reading the row back through the same filter after the update or add.
                _respasstable.Select(filterstring)[0]["respass_Main"] = (webid == mainwebid);
            }
        }

        /* Escapes a value for use as a literal inside a DataTable LIKE filter */
        private static string EscapeLikeValue(string value)
        {
            // In DataTable filter expressions * and % are wildcards and brackets quote a
            // character, so each of these is wrapped in brackets and a single quote is doubled;
            // for example A*1' becomes A[*]1''.
            StringBuilder sb = new StringBuilder(value.Length);
            foreach (char c in value)
            {
                switch (c)
                {
                    case '*':
                    case '%':
                    case '[':
                    case ']':
                        sb.Append('[').Append(c).Append(']');
                        break;
                    case '\'':
                        sb.Append("''");
                        break;
                    default:
                        sb.Append(c);
                        break;
                }
            }
            return sb.ToString();
        }

        /* Deletes rows from istReservationPassenger if node is missing from XML */
        private void DeletePassengers(XmlNodeList respassnodes)
        {
            // A row is deleted when its web id is empty or not found among the nodes, so rows with
            // an empty id are always dropped.
            foreach (ReservationDS.istReservationPassengerRow rsdTreeExistsRow in _respasstable.Rows)
            {
                if ((rsdTreeExistsRow.respass_WebId.Length > 0 && !IsPassengerWebIdInXml(respassnodes, rsdTreeExistsRow.respass_WebId))
                    || rsdTreeExistsRow.respass_WebId.Length == 0)
                {
                    rsdTreeExistsRow.Delete();
                }
            }
        }

        /* Checks weather passenger node found in XML */
        private bool IsPassengerWebIdInXml(XmlNodeList respassnodes, string webid)
        {
            // Linear scan over all nodes, run once per existing row.
            foreach (XmlNode respassnode in respassnodes)
            {
                if (respassnode.Attributes[XML_PASSENGERID_FIELDNAME].InnerText == webid)
                {
                    return true;
                }
            }
            return false;
        }

        /* Creates new data row for new passenger datatable then adds it */
		private void AddPassenger(XmlNode respassnode, string webid)
		{
			// Name and date are copied before the web id is set and the row joins the table.
			DataRow newrow = _respasstable.NewRow();
			CopyResPassDataFromXmlToDatarow(newrow, respassnode);
            newrow["respass_WebId"] = webid;
			_respasstable.Rows.Add(newrow);
		}
		
		private void CopyResPassDataFromXmlToDatarow(DataRow respassrow, XmlNode respassnode)
		{
            respassrow["respass_Name"] = respassnode["Name"].InnerText;

            // An empty DateOfBirth leaves the column untouched, so an updated row keeps its stored
            // date.
            if (respassnode["DateOfBirth"].InnerText.Length > 0)
            {
                respassrow["respass_DateOfBirth"] = XmlParserBase.GetDateFromString(respassnode["DateOfBirth"].InnerText, XMLDATEFORMAT_READ);
            }
		}
    }

	#endregion

    #region ResDetailXmlParser

    /// <summary>
    /// Appends one istReservationDetail row per service node; existing rows are not matched or
    /// removed here.
    /// </summary>
    public class ResDetXmlParser : XmlParserBase
    {
        private ReservationDS.istReservationDetailDataTable _resdettable;

        public ResDetXmlParser(ReservationDS resds)
        {
            _resdettable = resds.istReservationDetail;
        }

        public void ParseXml(XmlNodeList resdetnodes)
        {
            DataRow datarow;

            // A case with no service nodes throws ResException and fails that case.
            if (resdetnodes.Count == 0) {
                throw new ResException("Empty services, processing stopped");
            }

            foreach (XmlNode resdetnode in resdetnodes)
            {
                datarow = _resdettable.NewRow();
                
                CopyResDetDataFromXmlToDatarow(datarow, resdetnode);
                
                _resdettable.Rows.Add(datarow);
            } 
		}

        /* Copies all istReservationDetail data from node to datarow */
        private void CopyResDetDataFromXmlToDatarow(DataRow datarow, XmlNode resdetnode)
        {
            
            datarow["resdet_Name"] = resdetnode["Name"].InnerText;
            // The dot is swapped for a comma and read in the DataSet's comma-decimal locale, so
            // "12.50" is 12.50 whatever the machine's culture.
            datarow["resdet_PriceGross"] = decimal.Parse(resdetnode["Price"].InnerText.Replace(".", ","), _resdettable.Locale); 
            // Brokerage is read with the same dot-to-comma conversion as the price.
            datarow["resdet_Brokerage"] = decimal.Parse(resdetnode["Brokerage"].InnerText.Replace(".", ","), _resdettable.Locale);
            // Person is written only when the node has text; otherwise the new row's column stays
            // as created.
            if (resdetnode["Person"].InnerText.Length > 0)
            {
                datarow["resdet_Person"] = resdetnode["Person"].InnerText;
            }
            datarow["resdet_Amount"] = resdetnode["Amount"].InnerText;
            // The row total is unit price times persons times amount: price 12.50, 2 persons and
            // amount 3 give 75.00. The casts read Person and Amount back from the row as int.
            datarow["resdet_PriceSum"] = (decimal)datarow["resdet_PriceGross"] * (int)datarow["resdet_Person"] * (int)datarow["resdet_Amount"];
            // The Amount_code text goes straight into the unit type id column.
            datarow["resdet_unittype_UniId"] = resdetnode["Amount_code"].InnerText;

			// The service type code is optional and written only when the node has text.
			if (resdetnode["Service_Type_Code"].InnerText.Length > 0)
			{
                datarow["_resdet_ServiceTypeCode"] = resdetnode["Service_Type_Code"].InnerText;
			}
        }
    }

    #endregion

    #region ResXmlValidator

    /// <summary>
    /// Checks reservation XML against the schema named by RES_SCHEMA_URI; Import calls it on the
    /// whole batch.
    /// </summary>
    public class ResXmlValidator : XmlValidatorBase
    {
        private const string RES_SCHEMA_NAMESPACE = "xsdReservations";
        private const string RES_SCHEMA_URI = "res://assembly?ReservationInterface.schema.reservation.xsd";

        public void ValidateXml(string xml)
        {
            ValidateXmlAgainstSchema(xml, RES_SCHEMA_NAMESPACE, RES_SCHEMA_URI);
        }
    }

        #endregion        

    #endregion

    #endregion
}
