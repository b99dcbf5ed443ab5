/*
 * Fills a reservation dataset from one reservation XML message. In new mode it appends a row, and
 * in modify mode it overwrites the existing first row. The Services and Passengers node lists go
 * to two child parsers that write into the same dataset. The method returns an integer column of
 * that first row.
 */
using System;
using System.Data;
using System.Xml;

namespace ReservationInterface
{
	// A foglalás-XML szerkezete szerint működő Parser objektum
    public class ResXmlParser : XmlParserBase
    {
		private ReservationDS.istReservationDataTable _restable;
		private ResDetXmlParser _resdetparser;
		private ResPassXmlParser _respassparser;

		public ReservationDS.istReservationDataTable ResTable
		{
			get {return _restable;}
		}
        public ResDetXmlParser ResDetParser
		{
            get { return _resdetparser; }
		}

        public ResPassXmlParser ResPassParser
		{
            get { return _respassparser; }
		}

		/// <summary>
		/// Picks between appending a new reservation row and overwriting row 0.
		/// </summary>
		private bool _ismodify = false;

		public ResXmlParser(ReservationDS resds, bool _mod)
		{
			// All three parsers write into the same ReservationDS, so reservation, services and
			// passengers end up in one dataset.
			_restable = resds.istReservation;

			_resdetparser = new ResDetXmlParser(resds);
			_respassparser = new ResPassXmlParser(resds);

			_ismodify = _mod;
		}

        /// <summary>
        /// A paraméterül kapott xml alapján feltöltjük a strukturát.
        /// </summary>
        /// <param name="xml">Feldolgozandó Xml</param>
        /// <param name="returnfieldname">Visszaadottó soron lekérdezett oszlop</param>
        public int ParseXml(string xml, string returnfieldname)
        {
            XmlDocument XmlDoc = new System.Xml.XmlDocument();
            XmlDoc.XmlResolver = null;
            XmlDoc.LoadXml(xml);
            XmlElement XmlRoot = XmlDoc.DocumentElement;

            DataRow row;

            if (!_ismodify)
            {
                row = _restable.NewRow();
                CopyResDataFromXmlToDatarow(row, XmlRoot);
                _restable.Rows.Add(row);
            }
            else
            {
                // Modify mode needs a row already in the table. On an empty table, Rows[0] throws.
                row = _restable.Rows[0];
                CopyResDataFromXmlToDatarow(row, XmlRoot);
            }

            // GetElementsByTagName also matches nested descendants, not only direct children. A
            // missing Services or Passengers element makes the indexer return null, and the call
            // throws.
            XmlNodeList XmlServices = XmlRoot["Services"].GetElementsByTagName("Service");
            XmlNodeList XmlPassangers = XmlRoot["Passengers"].GetElementsByTagName("Passenger");

            _resdetparser.ParseXml(XmlServices);
            _respassparser.ParseXml(XmlPassangers);

            // The value comes from row 0 whatever the mode. A DBNull in that column makes
            // Convert.ToInt32 throw.
            return Convert.ToInt32(_restable.Rows[0][returnfieldname]);
        }

        /// <summary>
        /// Beolvassa és elhelyezi a paraméterben kapott datarow-ban a paraméterül kapott xmlelement-ból beazonosítható
        /// utazásdatokat
        /// </summary>
        /// <param name="datarow">DataRow ahova elhelyezi az utazásadatokat</param>
        /// <param name="xmlelement">XmlElement, amellyel kinyeri az utazásadatokat</param>
        private void CopyResDataFromXmlToDatarow(DataRow datarow, XmlElement xmlelement)
        {
			// DateTime parseing!!!
            datarow["res_DateFrom"] = GetDateFromString(xmlelement["DateFrom"].InnerText, XMLDATEFORMAT_READ);
            // Both dates must be month-first with four-digit years, or ParseExact throws.
            datarow["res_DateTo"] = GetDateFromString(xmlelement["DateTo"].InnerText, XMLDATEFORMAT_READ);
			// Empty ConditionalDate and DeadlineDate become DBNull, but the elements themselves
			// must be present.
			if (xmlelement["ConditionalDate"].InnerText.Length > 0)
				datarow["res_ConditionalDate"] = GetDateFromString(xmlelement["ConditionalDate"].InnerText, XMLDATEFORMAT_READ);
			else
				datarow["res_ConditionalDate"] = DBNull.Value;
			if (xmlelement["DeadlineDate"].InnerText.Length > 0)
				datarow["res_DeadLineDate"] = GetDateFromString(xmlelement["DeadlineDate"].InnerText, XMLDATEFORMAT_READ);
			else
				datarow["res_DeadLineDate"] = DBNull.Value;

			datarow["res_Accomodation"] = xmlelement["Accomodation"].InnerText;

            datarow["res_Comment"] = xmlelement["Comment"].InnerText;
            // An empty or non-numeric Adult throws FormatException. An Adult of 0 is raised to 1,
            // while "2" stays 2.
            datarow["res_Adult"] = Convert.ToInt32(xmlelement["Adult"].InnerText);
            if (Convert.ToInt32(datarow["res_Adult"]) == 0)
            {
                datarow["res_Adult"] = 1;
            }

            // Child and Infant are stored as raw text, and any conversion is left to the column
            // type.
            datarow["res_Child"] = xmlelement["Child"].InnerText;
            datarow["res_Infant"] = xmlelement["Infant"].InnerText;
            datarow["res_ClientName"] = xmlelement["ClientName"].InnerText;
            datarow["res_ClientPostCode"] = xmlelement["ClientPostCode"].InnerText;
            datarow["res_ClientCity"] = xmlelement["ClientCity"].InnerText;
            datarow["res_ClientAddress"] = xmlelement["ClientAddress"].InnerText;
            datarow["res_ClientMobile"] = xmlelement["ClientMobile"].InnerText;
            datarow["res_ClientPhone"] = xmlelement["ClientPhone"].InnerText;
            datarow["res_ClientMail"] = xmlelement["ClientMail"].InnerText;
            datarow["res_ClientTaxNumber"] = xmlelement["ClientTaxNumber"].InnerText;
            datarow["res_WebReservationNumber"] = xmlelement["Web_Reservation_Number"].InnerText;
            datarow["res_WebReservationId"] = xmlelement["Web_Record_ID"].InnerText;

			// The underscore columns hold names and codes as text, not database keys.
			datarow["_res_Currencyname"] = xmlelement["Currency"].InnerText;
			datarow["_res_ClientCountryname"] = xmlelement["ClientCountryCode"].InnerText;
			datarow["_res_Programname"] = xmlelement["Program"].InnerText;
			datarow["_res_ProgramCountryCode"] = xmlelement["DestinationCountryCode"].InnerText;
			
			string Sales_id = xmlelement["Sales_id"].InnerText;
			// An empty Sales_id gives 0, for example "" becomes 0 and "17" becomes 17.
			datarow["_res_Sales_tragUniId"] = (Sales_id == "" ? 0 : Convert.ToInt32(Sales_id));
			datarow["_res_TO_tragUniId"] = GetTourOperatorID(xmlelement);
			
			datarow["_res_NU3_Reservation_Number"] = xmlelement["NU3_Reservation_Number"].InnerText;
			datarow["_res_NU3_Record_ID"] = xmlelement["NU3_Record_ID"].InnerText;
			datarow["_Reservation_System_ID"] = xmlelement["Reservation_System_ID"].InnerText;
			datarow["_Position_Number"] = xmlelement["Position_Number"].InnerText;
		}

		/// <summary>
		/// Kinyeri xml-ből a TourOperator_ID értéket
		/// </summary>
		/// <param name="xmlelement">Már betöltött foglalás-xml</param>
		/// <returns>TourOperator_ID értéke</returns>
		private int GetTourOperatorID(XmlElement xmlelement)
		{
			string TourOperator_ID = "";
			string search = "TourOperator_ID";
			// TourOperator_ID is optional, unlike the elements read by indexer. When it is absent
			// or empty, 0 is returned. When it is present, the indexer reads the first element
			// with that name.
			foreach (XmlElement element in xmlelement.ChildNodes)
			{
				if (element.Name == search)
					TourOperator_ID = xmlelement[search].InnerText;
			}

			return (TourOperator_ID == "" ? 0 : Convert.ToInt32(TourOperator_ID));
		}

    }
}
