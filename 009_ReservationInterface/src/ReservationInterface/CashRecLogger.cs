/*
 * Writes one log entry for a cash receipt import or export event, taking the receipt number, id,
 * bank receipt number and web id from the given row. Success events log the receipt number as the
 * text; any other event logs the message instead and, when an event log is passed, also writes an
 * Error entry there.
 */
using CaltaVik;
using System.Diagnostics;
using System.Data;

namespace ReservationInterface
{
	#region CashRecLogger

	public class CashRecLogger
	{
		private const string EVENTLOGFORM = "Egyéni foglalás fizetés import interfész";

		public static void Log(ReservationInterfaceEventType eventtype, DataRow cashrecrow, string message, System.Diagnostics.EventLog elog)
		{
			string reslogtext = "";
			string resuniid = "";
			string ressubnumber = "";
			string cashrecNumber = "";
			string cashrecUniId = "";
			string cashrecBankReceiptNumber = "";
			string cashrecWebID = "";

			// A null row leaves all four fields empty, so an error can still be logged without a
			// receipt.
			if (!(cashrecrow == null))
			{
				cashrecNumber = cashrecrow["cashrec_Number"].ToString();
				cashrecUniId = cashrecrow["cashrec_UniId"].ToString();
				cashrecBankReceiptNumber = cashrecrow["cashrec_BankReceiptNumber"].ToString();
				cashrecWebID = cashrecrow["cashrec_WebCashReceiptId"].ToString();
			}

			if (eventtype == ReservationInterfaceEventType.CashReceiptImportSuccess || eventtype == ReservationInterfaceEventType.CashReceiptExportSuccess)
			{
				reslogtext = cashrecNumber;
				resuniid = cashrecUniId;
				ressubnumber = cashrecBankReceiptNumber + "/" + cashrecWebID;
			}
			else
			{
				reslogtext = message;
				resuniid = cashrecUniId;
				ressubnumber = cashrecBankReceiptNumber + "/" + cashrecWebID;
				// The Windows event log entry joins text, id and numbers with "|"; success events
				// never reach it.
				if (elog != null)
					elog.WriteEntry(reslogtext + "|" + resuniid + "|" + ressubnumber, System.Diagnostics.EventLogEntryType.Error);
			}

			Globals.WriteToLog((int)eventtype, EVENTLOGFORM, reslogtext, resuniid, ressubnumber, "", null);
		}
	}

	#endregion
}
