/*
 * Completes the service rows of a reservation (istReservationDetail in the shared ReservationDS)
 * and saves them through stored procedures. The constructor loads the active service invoice
 * elements, joined with their pretence and VAT rows, into realizeserviceTable once, and later
 * lookups filter that in-memory copy. SetFieldsFromParentRow copies dates, tour-operator client
 * and currency from the reservation row. Save then derives invoiceable, insured, margin, invoice
 * element, VAT and turn id for each current row, checks foreign keys and calls the base save. Init
 * must run before Save so the adapter commands exist.
 */
using System;

using System.Data;
using System.Data.SqlClient;

using CaltaVik;

namespace ReservationInterface
{
    /// <summary>A foglalás-szolgáltatás kapcsolótábla modellje.
    /// </summary>
	public class ResDetModel: ReservationInterfaceBaseModel
	{
		/// <summary>A Realizeservice tábla</summary>
		protected DataTable realizeserviceTable = new DataTable();

        /// <summary>
        /// Turn model of the same reservation. SetFields copies resturn_UniId from its first
        /// current row onto every service row, so it needs at least one row when Save runs.
        /// </summary>
        protected ResTurnModel resTurnModel;

        /// <summary>
        /// The inner joins drop elements whose pretence or VAT row is missing or inactive.
        /// SetRealServDataOnDataRow later reads the joined columns pretence_Package, vat_Multiply
        /// and vat_TechId.
        /// </summary>
        private const string SQL_SELECT_REALIZESERVICETABLE = "SELECT * FROM istRealizeService INNER JOIN istPretence ON pretence_SysActive = 1 AND pretence_TechId = realserv_pretence_TechId INNER JOIN istVAT ON vat_SysActive = 1 AND realserv_vat_TechId = vat_TechId WHERE realserv_SysActive = 1 AND realserv_Active = 1 AND realserv_Service = 1 ";

        /// <summary>
        /// Error text handed to the lookup for a service type code that matches no invoice element.
        /// </summary>
        protected const string REALSERV_NOTFOUND = "Számlaelem nem található";

        /// <summary>
        /// Currency id of the parent reservation, set by SetFieldsFromParentRow. While it is still
        /// 0, GetDigit rounds to two decimals.
        /// </summary>
        private int resCurrUniId = 0;
        
        //Center – from central model
        #region GetCenterGeneralProfit()
        private decimal GetCenterGeneralProfit()
        {
            // Reads the first row of the center table, so that table must hold a row with a
            // non-null decimal in this column. GetMargin treats the value as a percentage.
            return (decimal)centerTable.Rows[0]["center_GeneralProfit"];
        }
        #endregion

        /// <summary>Constructor ResDetModel
        /// </summary>
        public ResDetModel(SqlConnection conn, ReservationDS resds, System.Data.DataTable centerTable, ResTurnModel rtm, ReservationInterfaceBaseModel parent) : 
		base(conn, centerTable, parent)
		{
            base.Table = resds.istReservationDetail;

            // Filled once per model instance, so the lookups do not see rows changed in the
            // database afterwards.
            FillAssistantTable(SQL_SELECT_REALIZESERVICETABLE, realizeserviceTable);

            resTurnModel = rtm;
        }

        #region GetInvoiceable(string stc)
        /// <summary> Van számlázhatósága?
        /// </summary>
        /// <param name="stc">Szolgáltatás típus kód</param>
        /// Csak biztosítás ág nem számlázható
		/// <returns>Számlázhatóság</returns>
		private bool GetInvoiceable(string stc)
        {
            // Any code other than the two insurance codes, including an empty one, counts as
            // invoiceable.
            return (
                (stc != ServiceTypeCode.Travelinsurance) &&
                (stc != ServiceTypeCode.Cancellationinsurance)
                );
		}
		#endregion

        #region GetInsured(string stc)
        /// <summary>Biztosítási tartozék?
        /// </summary>
        /// <param name="stc">Szolgáltatás típus kód</param>
        /// Csak a belföldi, illetve külföldi csomagfoglalás a biztosítási tartozék.
        /// <returns>Biztosítási tartozék</returns>
		private bool GetInsured(string stc)
		{
			// Every other service type code yields false.
			return (
                (stc == ServiceTypeCode.PackageinsideEU) ||
                (stc == ServiceTypeCode.PackageoutsideEU)
				);
		}
		#endregion

        #region GetMargin(decimal resdet_PriceGross, string stc)
        /// <summary>Árrés - iroda általános nyereség
        /// </summary>
        /// <param name="resdet_PriceGross">Fogyasztói ár</param>
        /// <param name="stc">Szolgáltatás típus kód</param>
        /// Csak belföldi foglalásnál számol árrést
        /// 
        private decimal GetMargin(decimal resdet_PriceGross, string stc)
		{
            // Example: gross 12500 and general profit 8 give 12500 / 100 * 8 = 1000. This is
            // rounded to 0 decimals for currency id 1 and to 2 otherwise. Every other service type
            // gets margin 0.
            if (stc == ServiceTypeCode.PackageinsideEU) 
                return  Math.Round(resdet_PriceGross / 100 * GetCenterGeneralProfit(), GetDigit(resCurrUniId));
            else 
                return 0;
		}
		#endregion

		#region SetRealServDataOnDataRow(DataRow resdetrow)
		/// <summary>A realizeservice megfelelő sorából a foglalás szolgáltatás sorra File.LST szerinti adatok beírása
		/// </summary>
		/// <param name="resdetrow">Foglalás szolgáltatás sor</param>
		protected void SetRealServDataOnDataRow(DataRow resdetrow)
		{
			// Single quotes in the code are doubled so the value stays inside the filter's string
			// literal. The "<> ''" term keeps elements with an empty code from ever matching. The
			// REALSERV_NOTFOUND text is passed for the case where no element matches.
			DataRow realservrow = GetDataRowFromAssistantTable("realserv_ServiceTypeCode <> '' AND realserv_ServiceTypeCode = '" + ((string)resdetrow["_resdet_ServiceTypeCode"]).Replace("'", "''") + "'", realizeserviceTable, REALSERV_NOTFOUND);
			resdetrow["resdet_realizeservice_TechId"] = realservrow["realserv_TechId"];

            // Package elements carry VAT only on the margin, at the rate of the element flagged
            // realserv_Margin. Other elements carry VAT on the whole gross price at their own
            // rate. Both cases use amount - amount / (1 + rate).
            if ((bool)realservrow["pretence_Package"])
			{
				// VatModel gets its own connection, built from the same connection string.
				VatModel vatm = new VatModel(new SqlConnection(Connection.ConnectionString));
                DataRow rservmargin = GetDataRowFromAssistantTable("realserv_Margin = 1", realizeserviceTable, "Árrés számlaelem nem található");
				// The rate is looked up for res_DateTo of the parent's first current row. Example:
				// margin 1000 at rate 0.27 gives 1000 - 1000 / 1.27 = 1000 - 787.40 = 212.60 with
				// two decimals.
				resdetrow["resdet_PriceVAT"] = Math.Round((decimal)resdetrow["resdet_Margin"] - (decimal)resdetrow["resdet_Margin"]/(1 + vatm.GetVatMultiply((int)rservmargin["vat_TechId"], (DateTime)parentModel.TableCurrentRows[0]["res_DateTo"])), GetDigit(resCurrUniId));
			}
			else 
            {
                // Example: gross 12700 at rate 0.27 gives 12700 - 12700 / 1.27 = 12700 - 10000 =
                // 2700.
                resdetrow["resdet_PriceVAT"] = Math.Round((decimal)resdetrow["resdet_PriceGross"] - (decimal)resdetrow["resdet_PriceGross"]/(1 + (decimal)realservrow["vat_Multiply"]), GetDigit(resCurrUniId));
            }
        }
		#endregion

        /// <summary>
        /// Decimal places used for every rounding in this class: 0 for currency id 1 and 2 for any
        /// other id, including the initial 0.
        /// </summary>
        private int GetDigit(int currencyUniId)
        {
            if (currencyUniId == 1) return 0;
            return 2;
        }

        public override void Init()
        {
            base.Init();

            // dataAdapter
            base.DataAdapter.SelectCommand = new SqlCommand();
            base.DataAdapter.SelectCommand.CommandText = "[mwReservationDetailSP_Select]";
            base.DataAdapter.SelectCommand.CommandType = CommandType.StoredProcedure;
            base.DataAdapter.SelectCommand.Connection = Connection;
            base.DataAdapter.SelectCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, ((System.Byte)(0)), ((System.Byte)(0)), "", DataRowVersion.Current, null));
            // This parameter has no source column, so the caller must set the reservation tech id
            // before filling.
            base.DataAdapter.SelectCommand.Parameters.Add(new SqlParameter("@resdet_res_TechId", SqlDbType.Int, 4));

            base.DataAdapter.InsertCommand = new SqlCommand();
            base.DataAdapter.InsertCommand.CommandText = "[mwReservationDetailSP_Insert]";
            base.DataAdapter.InsertCommand.CommandType = CommandType.StoredProcedure;
            base.DataAdapter.InsertCommand.Connection = Connection;
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, ((System.Byte)(0)), ((System.Byte)(0)), "", DataRowVersion.Current, null));
            // The fourth argument names the source column, so each insert parameter takes its
            // value from that column of the row being inserted.
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_res_TechId", SqlDbType.Int, 4, "resdet_res_TechId"));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_Name", SqlDbType.NVarChar, 100, "resdet_Name"));
            // Money parameters are declared with precision 12 and scale 2 and read the current
            // version of the row.
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_PriceGross", SqlDbType.Decimal, 9, ParameterDirection.Input, false, ((System.Byte)(12)), ((System.Byte)(2)), "resdet_PriceGross", DataRowVersion.Current, null));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_Brokerage", SqlDbType.Decimal, 9, ParameterDirection.Input, false, ((System.Byte)(12)), ((System.Byte)(2)), "resdet_Brokerage", DataRowVersion.Current, null));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_Person", SqlDbType.Int, 4, "resdet_Person"));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_Amount", SqlDbType.Int, 4, "resdet_Amount"));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_PriceVAT", SqlDbType.Decimal, 9, ParameterDirection.Input, false, ((System.Byte)(12)), ((System.Byte)(2)), "resdet_PriceVAT", DataRowVersion.Current, null));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_unittype_UniId", SqlDbType.Int, 4, "resdet_unittype_UniId"));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_DateFrom", SqlDbType.DateTime, 4, "resdet_DateFrom"));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_DateTo", SqlDbType.DateTime, 4, "resdet_DateTo"));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_realizeservice_TechId", SqlDbType.Int, 4, "resdet_realizeservice_TechId"));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_client_TechId", SqlDbType.Int, 4, "resdet_client_TechId"));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_Invoiceable", SqlDbType.Bit, 1, "resdet_Invoiceable"));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_Insured", SqlDbType.Bit, 1, "resdet_Insured"));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_Margin", SqlDbType.Decimal, 9, ParameterDirection.Input, false, ((System.Byte)(12)), ((System.Byte)(2)), "resdet_Margin", DataRowVersion.Current, null));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_resturn_UniId", SqlDbType.Int, 4, "resdet_resturn_UniId"));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_PriceSum", SqlDbType.Decimal, 9, ParameterDirection.Input, false, ((System.Byte)(12)), ((System.Byte)(2)), "resdet_PriceSum", DataRowVersion.Current, null));
            base.DataAdapter.InsertCommand.Parameters.Add(new SqlParameter("@resdet_supplycurr_UniId", SqlDbType.Int, 4, "resdet_supplycurr_UniId"));

            base.DataAdapter.DeleteCommand = new SqlCommand();
            base.DataAdapter.DeleteCommand.CommandText = "[istReservationDetailSP_Delete]";
            base.DataAdapter.DeleteCommand.CommandType = CommandType.StoredProcedure;
            base.DataAdapter.DeleteCommand.Connection = Connection;
            base.DataAdapter.DeleteCommand.Parameters.Add(new SqlParameter("@RETURN_VALUE", SqlDbType.Int, 4, ParameterDirection.ReturnValue, false, ((System.Byte)(0)), ((System.Byte)(0)), "", DataRowVersion.Current, null));
            // Delete uses the Original version of resdet_UniId, so it targets the stored key even
            // if the row's current key was changed.
            base.DataAdapter.DeleteCommand.Parameters.Add(new SqlParameter("@Original_resdet_UniId", SqlDbType.Int, 4, ParameterDirection.Input, false, ((System.Byte)(0)), ((System.Byte)(0)), "resdet_UniId", DataRowVersion.Original, null));

            //FilterAdapters
            // 
            base.FilterDataAdapter.SelectCommand = new SqlCommand();
            // @columns, @filters and @sort sit in the command text itself, and no parameters are
            // added for them here.
            base.FilterDataAdapter.SelectCommand.CommandText = "select @columns from istReservationDetail where resdet_SysActive = 1 AND @filters order by @sort";
            base.FilterDataAdapter.SelectCommand.CommandType = CommandType.Text;
            base.FilterDataAdapter.SelectCommand.Connection = Connection;
        }
		#region SetFields()
		//Az extra mezők beállítása
		protected virtual void SetFields()
		{
            // The order of steps within each row matters. resdet_Margin is set before
            // SetRealServDataOnDataRow, which reads it for package elements.
            foreach (DataRow resdetrow in TableCurrentRows)
            {
                resdetrow["resdet_Invoiceable"] = GetInvoiceable((string)resdetrow["_resdet_ServiceTypeCode"]);
                resdetrow["resdet_Insured"] = GetInsured((string)resdetrow["_resdet_ServiceTypeCode"]);
                resdetrow["resdet_Margin"] = GetMargin((decimal)resdetrow["resdet_PriceGross"], (string)resdetrow["_resdet_ServiceTypeCode"]);
                SetRealServDataOnDataRow(resdetrow);

                // Every service row gets the id of the first turn row only.
                resdetrow["resdet_resturn_UniId"] = resTurnModel.TableCurrentRows[0]["resturn_UniId"];
            }
        }
		#endregion

		// Az adatok beállítása a szülő adatainak figyelembevételével
        public override void SetFieldsFromParentRow(DataRow parentRow)
		{
            foreach (DataRow resdetrow in TableCurrentRows)
            {
                resdetrow["resdet_DateFrom"] = parentRow["res_DateFrom"];
                resdetrow["resdet_DateTo"] = parentRow["res_DateTo"];
                // The tour-operator client of the reservation becomes the client of each service
                // row.
                resdetrow["resdet_client_TechId"] = parentRow["res_client_TechId_TourOperator"];
            }
            // Set after the loop. It must run before Save because SetFields rounds with this
            // currency's digits.
            resCurrUniId = (int)parentRow["res_curr_UniId"];
        }
		
		#region Save
		/// <summary>Az adatok (foglalás-szolgáltatás kapcsolótábla) mentése.
		/// </summary>
		public override void Save()
		{
			// Derived fields are filled first so they are in place when keys are reset and
			// checked. ExamineForeignKeys is given the key column and the error text for a broken
			// reservation link.
			SetFields();
			ReSetForeignKeys();
			ExamineForeignKeys("resdet_res_TechId", "Hiba a foglalás-szolgáltatás kötésben");

			base.Save();
		}
		#endregion
	}
}
