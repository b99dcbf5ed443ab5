/*
 * Turns one cash-receipt XML message into a new row of the cash receipt table handed to the
 * constructor, which is shared with the rest of the dataset. Missing elements throw, and so do
 * dates that don't match the read format.
 */
using System;
using System.Data;
using System.Xml;

namespace ReservationInterface
{
	class CashRecXmlParser: XmlParserBase
	{
		CashReceiptDS.istCashReceiptDataTable _cashrectable;

		public CashRecXmlParser(CashReceiptDS cashrecds)
		{
			_cashrectable = cashrecds.istCashReceipt;
		}

		public void ParseXml(string xml)
		{
			XmlDocument XmlDoc = new System.Xml.XmlDocument();
			// With no resolver, the document loads no external resources while parsing.
			XmlDoc.XmlResolver = null;
			XmlDoc.LoadXml(xml);
			XmlElement XmlRoot = XmlDoc.DocumentElement;

			DataRow row = _cashrectable.NewRow(); 
			
			row["_res_WebReservationId"] = XmlRoot["Web_Record_ID"].InnerText;
			row["cashrec_BankReceiptNumber"] = XmlRoot["Web_CashReceipt_Number"].InnerText;
			row["cashrec_WebCashReceiptId"] = XmlRoot["Web_CashReceipt_ID"].InnerText;
			row["cashrec_BankReceiptDate"] = GetDateFromString(XmlRoot["Web_TransferDate"].InnerText, XMLDATETIMEFORMAT_READ);
			row["cashrec_Name"] = XmlRoot["Name"].InnerText;
			// The decimal point is swapped for a comma before storing, so "12.50" is stored as
			// "12,50".
			row["cashrec_PriceSum"] = XmlRoot["Sum"].InnerText.Replace(".",",");
			row["_curr_Name"] = XmlRoot["Currency"].InnerText;

			_cashrectable.Rows.Add(row);
		}
	}
}
