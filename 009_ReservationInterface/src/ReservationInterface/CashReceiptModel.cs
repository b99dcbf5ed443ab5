/*
 * Imports a parsed web cash receipt into the database. The constructor loads the web registers and
 * their currency names into memory, and Init wires an insert stored procedure and a text filter
 * query. DoCommand first rejects a web receipt ID that is already stored, then fills each row's
 * keys from the register lookup, the reservation lookup and the import user and office. Only the
 * "savecashreceipt" command saves, inside a transaction, before the base DoCommand runs.
 */
using CaltaVik;
using System;
using System.Data;
using System.Data.SqlClient;
using System.Collections;
using System.Windows.Forms;

namespace ReservationInterface
{
	public class CashReceiptModel : ReservationInterfaceBaseModel
	{
		private CashReceiptDS cashrecds;
		private DataTable cashregisterTable = new DataTable();

		/// <summary>
		/// Only registers flagged for web and with InOut = 1 are loaded, joined to currency names
		/// so SetFields can match them on the XML currency text.
		/// </summary>
		private const string SQL_SELECT_CASHREGISTER = 
			"SELECT cashreg_UniId, cashreg_curr_UniId, curr_Name FROM istCashRegister " + 
			"INNER JOIN istCurrency ON cashreg_curr_UniId = curr_UniId " + 
			"WHERE cashreg_Web = 1 AND cashreg_InOut = 1 ";

		private const string SQL_SELECT_RESERVATION = 
			"SELECT res_TechId FROM istReservation WHERE res_SysActive = 1 AND " + 
			"res_WebReservationId NOT LIKE '' AND res_WebReservationId = '@WebReservationId' ";

		/// <summary>
		/// The count is cast straight to int in LoadCashReceipt. Any value above zero means the
		/// receipt was already imported.
		/// </summary>
		private const string SQL_SELECT_CASHREC_BY_WEBID = 
			"SELECT COUNT(*) FROM istCashReceipt WHERE " + 
			"cashrec_WebCashReceiptId NOT LIKE '' AND " + 
			"cashrec_WebCashReceiptId = '@WebCashReceiptId'";

		public CashReceiptModel(SqlConnection conn, CashReceiptDS crds): base(conn)
		{
			cashrecds = crds;
			Table = cashrecds.istCashReceipt;

			// The register list is read once per model instance, so registers changed later are
			// not seen by this instance.
			FillAssistantTable(SQL_SELECT_CASHREGISTER, cashregisterTable);
		}


		public override void Init()
		{
			base.Init();

			DataAdapter.InsertCommand = new SqlCommand();
			DataAdapter.InsertCommand.CommandText = "[mwCashreceiptSP_Insert]";
			DataAdapter.InsertCommand.CommandType = CommandType.StoredProcedure;
			DataAdapter.InsertCommand.Connection = Connection;
			DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, ((System.Byte)(0)), ((System.Byte)(0)), "", DataRowVersion.Current, null));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@cashrec_cashreg_UniId", SqlDbType.Int, 4, "cashrec_cashreg_UniId"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@cashrec_office_TechId", SqlDbType.Int, 4, "cashrec_office_TechId"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@cashrec_user_TechId", SqlDbType.Int, 4, "cashrec_user_TechId"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@cashrec_res_TechId", SqlDbType.Int, 4, "cashrec_res_TechId"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@cashrec_Name", SqlDbType.NVarChar, 50, "cashrec_Name"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@cashrec_curr_UniId", SqlDbType.Int, 4, "cashrec_curr_UniId"));
            // The sum is sent as decimal with precision 12 and scale 2.
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@cashrec_PriceSum", SqlDbType.Decimal, 9, ParameterDirection.Input, false, ((System.Byte)(12)), ((System.Byte)(2)), "cashrec_PriceSum", DataRowVersion.Current, null));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@cashrec_BankReceiptNumber", SqlDbType.NVarChar, 50, "cashrec_BankReceiptNumber"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@cashrec_BankReceiptDate", SqlDbType.DateTime, 4, "cashrec_BankReceiptDate"));
            DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@cashrec_WebCashReceiptId", SqlDbType.NVarChar, 50, "cashrec_WebCashReceiptId"));

			FilterDataAdapter.SelectCommand = new System.Data.SqlClient.SqlCommand();
			FilterDataAdapter.SelectCommand.CommandText = "select @columns from istCashReceipt where @filters order by @sort";
			FilterDataAdapter.SelectCommand.CommandType = CommandType.Text;
			FilterDataAdapter.SelectCommand.Connection = Connection;
        }

        private void LoadCashReceipt()
        {
            // Only the first row's web ID is checked. The parser must have added a row first, or
            // Rows[0] throws.
            string WebCashReceiptId = (string)cashrecds.istCashReceipt.Rows[0]["cashrec_WebCashReceiptId"];
            // Quotes are doubled so the ID can be spliced into SQL text: O'Brien becomes O''Brien.
            string escapedWebCashReceiptId = WebCashReceiptId.Replace("'", "''");

            // On a duplicate, the model's tables are emptied and refilled with the stored receipt
            // before the exception is thrown. The caller then sees the existing rows instead of
            // the parsed ones.
            if ((int)Globals.ExecuteScalar(SQL_SELECT_CASHREC_BY_WEBID.Replace("@WebCashReceiptId", escapedWebCashReceiptId), Connection, false, -1) > 0)
            {
                ClearModelAndChildrenTables();
                FilteredLoad("cashrec_WebCashReceiptId='" + escapedWebCashReceiptId + "'", "", null);
                throw new ResException("Web_CashReceipt_ID:" + WebCashReceiptId + " már beolvasva.");
            }
            
        }

		private void SetFields()
		{
			// A currency must match exactly one loaded register, or GetDataRowFromAssistantTable
			// throws. An unknown reservation ID gives 0 instead of throwing, because the default
			// passed is 0, not -1.
			foreach (DataRow currentrow in TableCurrentRows)
			{
				DataRow firstrow = GetDataRowFromAssistantTable(
					"curr_Name = '" + ((string)currentrow["_curr_Name"]).Replace("'", "''") + "'", 
					cashregisterTable, 
					"Pénztár nem található: Web_CashReceipt_ID " + (string)currentrow["cashrec_WebCashReceiptId"]);
				currentrow["cashrec_cashreg_UniId"] = firstrow["cashreg_UniId"];
				currentrow["cashrec_curr_UniId"] = firstrow["cashreg_curr_UniId"];
				currentrow["cashrec_res_TechId"] = GetKeyFromDatabase(
					SQL_SELECT_RESERVATION.Replace("@WebReservationId", ((string)currentrow["_res_WebReservationId"]).Replace("'", "''")), 
					"res_TechId", 
					"", 
					0);
				// These properties throw ResException when no active import user is configured.
				currentrow["cashrec_user_TechId"] = ImportUserTechId;
				currentrow["cashrec_office_TechId"] = ImportOfficeTechId;
			}
		}

		public override object DoCommand(object Sender, Hashtable Args)
		{
            // The duplicate check and the field filling run for every command, not only for
            // saving.
            LoadCashReceipt();
            SetFields();

			if (Args.Contains("command") && (string)Args["command"] == "savecashreceipt")
			{
				// The catch rethrows unchanged, so a failed Save or Commit propagates. The finally
				// closes the connection in both cases, before base.DoCommand runs.
				BeginTransaction();
				try
				{
					Save();
					Commit();
				}
				catch
				{
					throw;
				}
				finally
				{
					Connection.Close();
				}
			}

			return base.DoCommand (Sender, Args);
		}

	}
}
