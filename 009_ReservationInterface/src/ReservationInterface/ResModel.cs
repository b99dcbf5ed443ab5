/*
 * Builds and saves one reservation header row with its turn, detail, passenger and passenger-turn
 * child models, turning imported text fields (currency name, country code, program name, agency
 * ids) into database keys. The constructor reads the center settings and the center's default
 * agency client, then CreateModels creates the four child models. Init must run after
 * construction: it builds the stored-procedure adapters, initialises the children and registers
 * each one in Children under its res_TechId mapping. DoCommand with "saveres" fills the header
 * fields, passes them to the children, totals prices from the detail rows and saves everything
 * inside one transaction, closing the connection afterwards.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using CaltaVik;
using System.Collections;
using System.Windows.Forms;

namespace ReservationInterface
{
	/// <summary>
	/// Header model bound to the istReservation table; it holds the four child models and the
	/// center data that ResDetModel also receives.
	/// </summary>
	public class ResModel : ReservationInterfaceBaseModel
	{	
		#region Member variables
		/// <summary>
		/// Set by CreateModels. ResTurnModel is created first because ResDetModel and
		/// ResPassTurnModel take it as a constructor argument, and ResPassTurnModel also takes
		/// ResPassModel.
		/// </summary>
		private ResDetModel _resdet;
		private ResPassModel _respass;
		private ResTurnModel _resturn;
		private ResPassTurnModel _respassturn;
		#endregion
		#region Properties
		public ResDetModel ResDetModel
		{
			get{return _resdet;}
			set{_resdet = value;}
		}
		public ResPassModel ResPassModel
		{
			get{return _respass;}
			set{_respass = value;}
		}
		public ResTurnModel ResTurnModel
		{
			get{return _resturn;}
			set{_resturn = value;}
		}
		public ResPassTurnModel ResPassTurnModel
		{
			get{return _respassturn;}
			set{_respassturn = value;}
		}
		/// <summary>
		/// Written into res_restype_UniId for every row by SetFields. Subclasses can override it to
		/// save a different reservation type through the same pipeline.
		/// </summary>
		protected virtual int ReservationType
		{
			get{return 5;}
		}
		#endregion Properties
		#region Constants
		//################################################################# sql - Foglalás
		private const string SQL_CURRNAME2CURRUNIID = "SELECT curr_UniId FROM istCurrency WHERE curr_SysActive = 1 AND curr_Name like '@curr_Name'";
		/// <summary>
		/// As with the currency lookup, the @-tokens in these templates are replaced as text and
		/// are not bound as parameters. Inside quotes a substituted value must have its single
		/// quotes doubled, as CurrName2CurrUniId, CountryCode2CountryUniId and CreateOrGetProgram
		/// do.
		/// </summary>
		private const string SQL_COUNTRYCODE2COUNTRYUNIID = "SELECT country_UniId FROM istCountry WHERE country_SysActive = 1 AND country_Code like '@country_Code'";
		/// <summary>
		/// CreateOrGetProgram reads this call with ExecuteScalar and casts the result to int, so
		/// the procedure must return an int as its first column.
		/// </summary>
		private const string SQL_CREATEORGETPROGRAM = "EXECUTE mwProgramSP_Insert '@prog_Name', '@prog_Code', '@country_Code' ";
		private const string SQL_TRAGUNIID2CLIENTTECHID = "SELECT client_TechId FROM istClient WHERE client_SysActive = 1 AND @filter";
		//################################################################# sql - Pozíciószám képzés
		private const string SQL_GETPROGCODE = "SELECT prog_Code FROM istProgram WHERE prog_UniId = @prog_UniId";
		/// <summary>
		/// Filled with defaultTragUniId by GetTragUIDForPositionNumber. The value is numeric and
		/// unquoted, so no quote handling is needed.
		/// </summary>
		private const string SQL_GETTRAGUID = "SELECT trag_UID FROM istTravelAgency WHERE trag_SysActive = 1 AND trag_UniId = @trag_UniId ";
		//################################################################# sql - Központ
		private const string SQL_GETCENTERDATA = "SELECT * FROM istCenter, istCenterSettings WHERE center_SysActive = 1";
        /// <summary>
        /// Matches active clients to the active center's travel agency. The constructor reads only
        /// the first returned row, so at least one such client must exist.
        /// </summary>
        private const string SQL_GETDEFAULTTRAGUNIIDANDCLIENTTECHID = "SELECT client_TechId, client_trag_UniId FROM istClient, istCenter WHERE client_SysActive = 1 AND center_SysActive = 1 AND client_trag_UniId = center_trag_UniId";
		//################################################################# exception szöveg
		private const string TRAG_TRAGUID_IS_EMPTY = "Az utazási irodánál az iroda azonosító üres";
		/// <summary>
		/// These messages are thrown as ResException by the lookup and position-number helpers
		/// below.
		/// </summary>
		private const string TRAVELAGENCY_NOT_EXISTS = "A megadott kódú utazási iroda nem létezik";
		private const string CENTER_INDCATCODE_IS_EMPTY = "A központnál az egyéni katalóguskód üres";
		private const string PROGNAME_IS_EMPTY = "Üres programnév";
		private const string PROG_CODE_NOT_FOUND = "Pozíciószám generálás: programkód nem található";
		private const string CURRNAME_NOT_EXISTS = "A megadott pénznem kód nem létezik";
		private const string CURRNAME_IS_EMPTY = "Pénznem kódja üres";
		private const string COUNTRYCODE_NOT_EXISTS = "A megadott országkód nem létezik";
		private const string TRAGUNIID_NOT_EXISTS = "A megadott @tatype irodaazonosító nem létezik a partnernyilvántartásban";
		#endregion Constants		
		#region Enums
		/// <summary>
		/// Picks which client flag column TragUniId2ClientTechId filters on: client_Organizer for
		/// Organizer, client_Reseller for Reseller.
		/// </summary>
		public enum TravelAgencyType
		{
			Organizer = 0,
			Reseller = 1
		}
		#endregion

        /// <summary>
        /// Client returned by TragUniId2ClientTechId when an incoming agency id is 0. It is
        /// protected, so overrides such as SetSales in subclasses can reach it.
        /// </summary>
        protected int defaultTragClientTechId = 0;
        /// <summary>
        /// The center's travel agency id. GetTragUIDForPositionNumber uses it to look up the agency
        /// UID for every position number.
        /// </summary>
        private int defaultTragUniId = 0;

        /// <summary>
        /// The order of steps matters here. The header table and the center data must exist before
        /// CreateModels, because ResDetModel receives centerTable in its constructor. The default
        /// client is read last and needs a matching row; on an empty result, Rows[0] throws
        /// IndexOutOfRangeException.
        /// </summary>
        public ResModel(SqlConnection conn, ReservationDS resds)
			: base(conn)
		{
			// Uses the shared dataset's istReservation table, so the header and the child models
			// work on the same ReservationDS instance.
			Table=resds.istReservation;
			centerTable = new DataTable();
			// Fills the center table before CreateModels runs. The center getters and
			// GetCenterIndividualCatalogCode read only its first row.
			Globals.ExecuteReader(SQL_GETCENTERDATA, Connection, centerTable, true);
			CreateModels(conn, resds);
            DataTable dtCenter = new DataTable();
            Globals.ExecuteReader(SQL_GETDEFAULTTRAGUNIIDANDCLIENTTECHID, Connection, dtCenter, true);
            // Direct int casts: a DBNull in either column throws InvalidCastException during
            // construction.
            defaultTragClientTechId = (int)dtCenter.Rows[0]["client_TechId"];
            defaultTragUniId = (int)dtCenter.Rows[0]["client_trag_UniId"];
        }
		/// <summary>
		/// Virtual so a subclass can create different child models. An override must still assign
		/// all four properties, because Init calls Init on each of them and adds each to Children.
		/// </summary>
		protected virtual void CreateModels(SqlConnection conn, ReservationDS resds)
		{
			ResTurnModel = new ResTurnModel(conn, resds, this);
			ResDetModel = new ResDetModel(conn, resds, centerTable, ResTurnModel, this);
			ResPassModel = new ResPassModel(conn, resds, this, false);
			ResPassTurnModel = new ResPassTurnModel(conn, resds, this, ResTurnModel, ResPassModel);
		}
        #region Pozíciószám, Program, Pénznem, Iroda
        /// <summary>
        /// Looks up the UID of the center's agency (defaultTragUniId), not of either agency on the
        /// row. It throws TRAVELAGENCY_NOT_EXISTS when no active agency row is found and
        /// TRAG_TRAGUID_IS_EMPTY when the UID is an empty string.
        /// </summary>
        private string GetTragUIDForPositionNumber()
        {
            DataTable dt = new DataTable();
            string sql = SQL_GETTRAGUID.Replace("@trag_UniId", Convert.ToString(defaultTragUniId));
            Globals.ExecuteReader(sql, Connection, dt, true);
            if (dt.Rows.Count > 0)
            {
                if ((string)dt.Rows[0]["trag_UID"] != "")
                    return (string)dt.Rows[0]["trag_UID"];
                else
                    throw new ResException(TRAG_TRAGUID_IS_EMPTY);
            }
            else
                throw new ResException(TRAVELAGENCY_NOT_EXISTS);
        }
        /// <summary>
        /// Checks both conditions in one expression, so an empty center table throws the same
        /// ResException as an empty catalog code.
        /// </summary>
        private string GetCenterIndividualCatalogCode()
		{
			if (centerTable.Rows.Count>0 && (string)centerTable.Rows[0]["center_IndividualCatalogCode"]!="")
				return (string)centerTable.Rows[0]["center_IndividualCatalogCode"];
			else
				throw new ResException(CENTER_INDCATCODE_IS_EMPTY);
		}
		/// <summary>
		/// Always reads res_program_UniId from the first row of Table, whichever row is being
		/// numbered. SetProgram must therefore have filled that column first, which SetFields does
		/// earlier in the same loop pass. It throws when the program is missing or its code has
		/// zero length.
		/// </summary>
		private string GetProgCodeForPositionNumber()
		{
			DataTable dt = new DataTable();
			Globals.ExecuteReader(SQL_GETPROGCODE.Replace("@prog_UniId",Table.Rows[0]["res_program_UniId"].ToString()), Connection, dt, true);
			if (dt.Rows.Count>0 && ((string)dt.Rows[0]["prog_Code"]).Length>0)
				return (string)dt.Rows[0]["prog_Code"];
			else
				throw new ResException(PROG_CODE_NOT_FOUND);
			
		}
		/// <summary>
		/// Runs the three lookups in argument order (agency UID, catalog code, program code), and
		/// any of them can throw ResException before Generate is called. The row supplies the date
		/// range and the program country code. An empty string and 0 are passed as fixed arguments.
		/// </summary>
		private string PositionNumberGenerate(DataRow dr)
		{
			return new PositionNumber(Connection).Generate(GetTragUIDForPositionNumber(), "", GetCenterIndividualCatalogCode(), GetProgCodeForPositionNumber(),
				Convert.ToDateTime(dr["res_DateFrom"]), Convert.ToDateTime(dr["res_DateTo"]), 0, dr["_res_ProgramCountryCode"].ToString());
		}
		/// <summary>
		/// An empty name throws CURRNAME_IS_EMPTY. Otherwise the name is upper-cased and its quotes
		/// doubled before it goes into the LIKE pattern, so "eur" is matched as 'EUR'. A missing
		/// currency is reported as CURRNAME_NOT_EXISTS.
		/// </summary>
		private int CurrName2CurrUniId(string CurrName)
		{
			if (CurrName!="")
				return GetKeyFromDatabase(SQL_CURRNAME2CURRUNIID.Replace("@curr_Name",CurrName.ToUpper().Replace("'","''")), "curr_UniId", CURRNAME_NOT_EXISTS);
			else
                throw new ResException(CURRNAME_IS_EMPTY);
	
		}
		/// <summary>
		/// Unlike the currency lookup, an empty code does not throw: it yields 1. A non-empty code
		/// calls GetKeyFromDatabase with an empty message and the same value 1 as extra arguments.
		/// </summary>
		private int CountryCode2CountryUniId(string CountryCode)
		{
			if (CountryCode!="")
				return GetKeyFromDatabase(SQL_COUNTRYCODE2COUNTRYUNIID.Replace("@country_Code",CountryCode.ToUpper().Replace("'","''")),"country_UniId", "", 1);
			else
             return 1;
	
		}
		/// <summary>
		/// Quotes in the program name are replaced with an acute accent rather than doubled, so
		/// "Rome's" is stored as "Rome´s". Quotes in the code and the country code are doubled. An
		/// empty name throws PROGNAME_IS_EMPTY.
		/// </summary>
		private int CreateOrGetProgram(string programname, string programcode, string countrycode)
		{
			if (programname!="")
				return (int)Globals.ExecuteScalar(SQL_CREATEORGETPROGRAM.Replace("@prog_Name",programname.Replace("'","´")).Replace("@prog_Code",programcode.Replace("'","''")).Replace("@country_Code",countrycode.Replace("'","''")), Connection, true);
            else
              throw new ResException(PROGNAME_IS_EMPTY);
			
		}
		/// <summary>
		/// An agency id of 0 returns defaultTragClientTechId without a query. Otherwise the filter
		/// combines the id with the role flag. For example, id 12 with Reseller gives
		/// "client_trag_UniId = 12 AND client_Reseller = 1", and a failed match reports the
		/// reseller role word in the message.
		/// </summary>
		private int TragUniId2ClientTechId(TravelAgencyType tatype, int traguniid)
		{
			if (traguniid != 0)
			{
				string filter = "client_trag_UniId = " + traguniid.ToString() + " AND ";
				string tatypestr = "";
				// szervező
				if (tatype == TravelAgencyType.Organizer)
				{
					filter += "client_Organizer = 1";
					tatypestr = "szervező";
				}	
					// értékesítő
				else 
				{
					filter += "client_Reseller = 1";
					tatypestr = "értékesítő";
				}

				return GetKeyFromDatabase(SQL_TRAGUNIID2CLIENTTECHID.Replace("@filter",filter), "client_TechId", TRAGUNIID_NOT_EXISTS.Replace("@tatype", tatypestr));
			}
			else
            {
                return defaultTragClientTechId;
            }
        }
        #endregion
        #region Pozíciószám, Alapadatok
        /// <summary>
        /// Reads the first center row. The int cast throws on DBNull, and an empty center table
        /// throws before the cast.
        /// </summary>
        private int GetCenterAdvancementPercent(){
			return (int)centerTable.Rows[0]["center_AdvancementPercent"];

		}
		private int GetCenterAdvancementDateDifference(){
			return (int)centerTable.Rows[0]["center_AdvancementDateDifference"];
		 
		}
		/// <summary>
		/// Returns the trimmed text between the first beginstr and the next endstr after it. For
		/// "City - Main St 1, floor 2" with " - " and ", ": idx1 = 4+3 = 7, idx2 = 16, and the
		/// result is "Main St 1". A missing beginstr starts at 0, and a missing endstr runs to the
		/// end.
		/// </summary>
		private string GetClientAddress(string clientaddress, string beginstr, string endstr)
		{
			string info = clientaddress;
			int idx1 = info.IndexOf(beginstr) > -1 ? info.IndexOf(beginstr) + beginstr.Length : 0;
			int idx2 = info.IndexOf(endstr, idx1) > -1 ? info.IndexOf(endstr, idx1) : info.Length;
			int siz = idx2 - idx1;
			return info.Substring(idx1, siz).Trim();
		}
        /// <summary>
        /// Returns the part of _Position_Number before its first "-", so "ABC-123" gives "ABC". A
        /// number without a dash, or an empty one, gives "". The string cast requires the column to
        /// be non-null.
        /// </summary>
        private string GetWebProgramCode(DataRow dr)
        {
            string progCode = "";
            string posNum = (string)dr["_Position_Number"];
            string posNumSep = "-";
            if (posNum.Length > 0 && posNum.IndexOf(posNumSep) > -1)
            {
                progCode = posNum.Substring(0, posNum.IndexOf(posNumSep));
            }
            return progCode;
        }
        #endregion
        #region Virtuális és nem virtuális metódusok segítségével végrehajtott beállítások
        /// <summary>
        /// Fills every current header row in a fixed order. SetProgram must run before
        /// PositionNumberGenerate, because the program-code lookup reads res_program_UniId. Any
        /// failed lookup throws out of the loop, so this happens before DoCommand opens the
        /// transaction.
        /// </summary>
        private void SetFields()
		{
			foreach (DataRow dr in TableCurrentRows){
				// Currency and country codes are resolved here. An empty currency name throws,
				// while an empty country code falls back to 1.
				dr["res_curr_UniId"] = CurrName2CurrUniId(dr["_res_Currencyname"].ToString());
				dr["res_ClientCountry_UniId"] = CountryCode2CountryUniId(dr["_res_ClientCountryname"].ToString());
				SetProgram(dr);
				// The tour operator is resolved as an organizer-type client from
				// _res_TO_tragUniId. A value of 0 gives the center's default client.
				dr["res_client_TechId_TourOperator"] = TragUniId2ClientTechId(TravelAgencyType.Organizer, (int)dr["_res_TO_tragUniId"]);
                SetSales(dr);
                SetReservationUserAndOffice(dr);
				// A position number supplied in the import is kept unchanged. Only an empty one
				// triggers generation, which needs the center catalog code, the agency UID and the
				// program code.
				if (((string)dr["_Position_Number"]).Length>0)
				{
					dr["res_PositionNumber"] = dr["_Position_Number"];
				}
				else
				{
					dr["res_PositionNumber"] = PositionNumberGenerate(dr);
				}
                dr["res_restype_UniId"] = ReservationType;
				dr["res_AdvancementPercent"] = GetCenterAdvancementPercent();
				dr["res_AdvancementDateDifference"] = GetCenterAdvancementDateDifference();
				// Overwrites res_ClientAddress with the part between " - " and ", ". The original
				// full text is not kept in the row.
				dr["res_ClientAddress"] = GetClientAddress((string)dr["res_ClientAddress"], " - ", ", ");
			}
		}
        /// <summary>
        /// Virtual hook. The base version stamps the import user and office ids on the row.
        /// </summary>
        protected virtual void SetReservationUserAndOffice(DataRow dr)
        {
            dr["res_user_TechId"] = ImportUserTechId;
            dr["res_office_TechId"] = ImportOfficeTechId;
        }
        /// <summary>
        /// The program code passed to the procedure is the prefix of the incoming position number
        /// (see GetWebProgramCode). It is empty when that number has no dash.
        /// </summary>
        protected virtual void SetProgram(DataRow dr)
        {
            dr["res_program_UniId"] = CreateOrGetProgram(dr["_res_Programname"].ToString(), GetWebProgramCode(dr), dr["_res_ProgramCountryCode"].ToString());
        }

		/// <summary>
		/// Virtual hook. The base version resolves the sales agency as a reseller-type client from
		/// _res_Sales_tragUniId, with 0 mapping to the default client.
		/// </summary>
		protected virtual void SetSales(DataRow dr)
		{
			dr["res_client_TechId_Sales"] = TragUniId2ClientTechId(TravelAgencyType.Reseller, (int)dr["_res_Sales_tragUniId"]);
		}
		/// <summary>
		/// Passes only the first current header row to each registered child. It needs Init to have
		/// filled Children and SetFields to have completed the header values.
		/// </summary>
		private void SetChildFields()
		{
			foreach (ReservationInterfaceBaseModel rim in Children.Keys)
			{
				rim.SetFieldsFromParentRow(TableCurrentRows[0]);
			}
		}
		#endregion	
		#region Ezek után lefutó eljárások
		/// <summary>
		/// Multiplies each detail row's gross price and brokerage by person count and amount, then
		/// sums them. For rows (100, 2 persons, 1) and (50, 1 person, 3) the price is 200 + 150 =
		/// 350. The totals go to the first header row, and the casts need non-null decimal and int
		/// columns.
		/// </summary>
		private void SumPrice(){
			decimal resprice = 0;
			decimal resbrokerage = 0;
			foreach (DataRow drd in ResDetModel.TableCurrentRows)
			{
				resbrokerage += ((decimal)drd["resdet_Brokerage"]) * ((int)drd["resdet_Person"]) * ((int)drd["resdet_Amount"]);
				resprice += ((decimal)drd["resdet_PriceGross"]) * ((int)drd["resdet_Person"]) * ((int)drd["resdet_Amount"]);
			}
			Table.Rows[0]["res_Brokerage"] = resbrokerage;
			Table.Rows[0]["res_Price"] = resprice;
		}
		#endregion
		#region Metódusok
		/// <summary>
		/// Clears the header and child tables first, so rows from an earlier reservation do not
		/// remain. It then loads the header and children by the same res_TechId.
		/// </summary>
		public void LoadReservation(int res_TechId)
		{
			ClearModelAndChildrenTables();
			this.FilteredLoad("res_TechId = " + Convert.ToString(res_TechId), "", null);
			this.FilteredLoadChildrenTable(Convert.ToString(res_TechId));
		}
		#endregion
		#region Konvertálás előtti metódusok
		/// <summary>
		/// Calls Delete on each row of every child model's table except ResPassModel's, which is
		/// found by reference comparison. Passenger rows therefore stay in place.
		/// </summary>
		public void DeleteChildrenRows()
		{
			// ez már az xml file betöltése utáni művelet, a parent rekordok már létrehozódtak
			foreach(AbstractModel rim in Children.Keys)
			{
				if (rim!=ResPassModel)// kikeresők
				{
					foreach (DataRow dr in rim.Table.Rows)
					{
						dr.Delete();
					}
				}
			}
		}
		#endregion
       
		#region Base Model által implementált metódusok
		/// <summary>
		/// base.Init runs first, then the three adapter commands are built, then the children are
		/// initialised and registered. It relies on CreateModels having already set all four child
		/// properties.
		/// </summary>
		public override void Init()
		{
			base.Init();
			
			#region DtatAdatper Select command
			// Paging, filter and type parameters have no source column. Their values must be set
			// on the command before it is executed.
			this.DataAdapter.SelectCommand = new SqlCommand();
			this.DataAdapter.SelectCommand.CommandText = "[mwReservationSP_Select]";
			this.DataAdapter.SelectCommand.CommandType = CommandType.StoredProcedure;
			this.DataAdapter.SelectCommand.Connection = Connection;
			this.DataAdapter.SelectCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, false, ((System.Byte)(0)), ((System.Byte)(0)), "", System.Data.DataRowVersion.Current, null));
			this.DataAdapter.SelectCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@MaxRowsInPage", System.Data.SqlDbType.Int, 4));
			this.DataAdapter.SelectCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@CurrentPage", System.Data.SqlDbType.Int, 4));
            this.DataAdapter.SelectCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@Filter", System.Data.SqlDbType.NVarChar, 50));
            this.DataAdapter.SelectCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_restype_UniId", System.Data.SqlDbType.Int, 4));
            #endregion
			#region DtatAdatper Insert command
			// Each input parameter is filled from the istReservation column named in its last
			// argument, so those columns must exist in the dataset table.
			this.DataAdapter.InsertCommand = new SqlCommand();
			this.DataAdapter.InsertCommand.CommandText = "[mwReservationSP_Insert]";
			this.DataAdapter.InsertCommand.CommandType = CommandType.StoredProcedure;
			this.DataAdapter.InsertCommand.Connection = Connection;
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, false, ((System.Byte)(0)), ((System.Byte)(0)), "", System.Data.DataRowVersion.Current, null));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_TechId", System.Data.SqlDbType.Int, 4, "res_TechId"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_client_TechId_TourOperator", System.Data.SqlDbType.Int, 4, "res_client_TechId_TourOperator"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_client_TechId_Sales", System.Data.SqlDbType.Int, 4, "res_client_TechId_Sales"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_curr_UniId", System.Data.SqlDbType.Int, 4, "res_curr_UniId"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_user_TechId", System.Data.SqlDbType.Int, 4, "res_user_TechId"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_office_TechId", System.Data.SqlDbType.Int, 4, "res_office_TechId"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_resstat_UniId", System.Data.SqlDbType.Int, 4, "res_resstat_UniId"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_restype_UniId", System.Data.SqlDbType.Int, 4, "res_restype_UniId"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_program_UniId", System.Data.SqlDbType.Int, 4, "res_program_UniId"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_Number", System.Data.SqlDbType.NVarChar, 10, "res_Number"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_SubNumber", System.Data.SqlDbType.NVarChar, 50, "res_SubNumber"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_PositionNumber", System.Data.SqlDbType.NVarChar, 50, "res_PositionNumber"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_DateFrom", System.Data.SqlDbType.DateTime, 4, "res_DateFrom"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_DateTo", System.Data.SqlDbType.DateTime, 4, "res_DateTo"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ConditionalDate", System.Data.SqlDbType.DateTime, 4, "res_ConditionalDate"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_DeadlineDate", System.Data.SqlDbType.DateTime, 4, "res_DeadlineDate"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_Adult", System.Data.SqlDbType.TinyInt, 1, "res_Adult"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_Child", System.Data.SqlDbType.TinyInt, 1, "res_Child"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_Infant", System.Data.SqlDbType.TinyInt, 1, "res_Infant"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_Comment", System.Data.SqlDbType.NVarChar, 2000, "res_Comment"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ClientName", System.Data.SqlDbType.NVarChar, 50, "res_ClientName"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ClientPostCode", System.Data.SqlDbType.NVarChar, 8, "res_ClientPostCode"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ClientCity", System.Data.SqlDbType.NVarChar, 50, "res_ClientCity"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ClientAddress", System.Data.SqlDbType.NVarChar, 100, "res_ClientAddress"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ClientCountry_UniId", System.Data.SqlDbType.Int, 4, "res_ClientCountry_UniId"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ClientPhone", System.Data.SqlDbType.NVarChar, 20, "res_ClientPhone"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ClientMobile", System.Data.SqlDbType.NVarChar, 20, "res_ClientMobile"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ClientMail", System.Data.SqlDbType.NVarChar, 100, "res_ClientMail"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_Accomodation", System.Data.SqlDbType.NVarChar, 50, "res_Accomodation"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_AdvancementPercent", System.Data.SqlDbType.Int, 4, "res_AdvancementPercent"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_AdvancementDateDifference", System.Data.SqlDbType.Int, 4, "res_AdvancementDateDifference"));
			// Price and brokerage are sent as decimal with precision 12 and scale 2. Values from
			// SumPrice are rounded or rejected by the server accordingly.
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_Price", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, false, ((System.Byte)(12)), ((System.Byte)(2)), "res_Price", System.Data.DataRowVersion.Current, null));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_Brokerage", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, false, ((System.Byte)(12)), ((System.Byte)(2)), "res_Brokerage", System.Data.DataRowVersion.Current, null));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ClientTaxNumber", System.Data.SqlDbType.NVarChar, 50, "res_ClientTaxNumber"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_WebReservationNumber", System.Data.SqlDbType.NVarChar, 50, "res_WebReservationNumber"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_WebReservationId", System.Data.SqlDbType.NVarChar, 50, "res_WebReservationId"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_UDID1", System.Data.SqlDbType.NVarChar, 50, "res_UDID1"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_UDID2", System.Data.SqlDbType.NVarChar, 50, "res_UDID2"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_UDID3", System.Data.SqlDbType.NVarChar, 50, "res_UDID3"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_Break1", System.Data.SqlDbType.NVarChar, 50, "res_Break1"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_Break2", System.Data.SqlDbType.NVarChar, 50, "res_Break2"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_Break3", System.Data.SqlDbType.NVarChar, 50, "res_Break3"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ImportFile", System.Data.SqlDbType.NVarChar, 50, "res_ImportFile"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ImportDate", System.Data.SqlDbType.DateTime, 4, "res_ImportDate"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_MISRC", System.Data.SqlDbType.NVarChar, 30, "res_MISRC"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_PseudoCityCode", System.Data.SqlDbType.NVarChar, 50, "res_PseudoCityCode"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_LongComment", System.Data.SqlDbType.NVarChar, 0, "res_LongComment"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_HotelChainCode", System.Data.SqlDbType.NVarChar, 50, "res_HotelChainCode"));
			this.DataAdapter.InsertCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_HotelPropId", System.Data.SqlDbType.NVarChar, 20, "res_HotelPropId"));
			#endregion
			#region DtatAdatper Update command
			// The update sends the Original version of res_UniId as the key. Unlike the insert, it
			// includes the insurance prices but not user, office, status, type or advancement
			// values, so those are written only on insert.
			this.DataAdapter.UpdateCommand = new SqlCommand();
			this.DataAdapter.UpdateCommand.CommandText = "[mwReservationSP_Update]";
			this.DataAdapter.UpdateCommand.CommandType = CommandType.StoredProcedure;
			this.DataAdapter.UpdateCommand.Connection = Connection;
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@RETURN_VALUE", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.ReturnValue, false, ((System.Byte)(0)), ((System.Byte)(0)), "", System.Data.DataRowVersion.Current, null));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@Original_res_UniId", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, false, ((System.Byte)(0)), ((System.Byte)(0)), "res_UniId", System.Data.DataRowVersion.Original, null));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_UniId", System.Data.SqlDbType.Int, 4, "res_UniId"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_TechId", System.Data.SqlDbType.Int, 4, "res_TechId"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_client_TechId_TourOperator", System.Data.SqlDbType.Int, 4, "res_client_TechId_TourOperator"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_client_TechId_Sales", System.Data.SqlDbType.Int, 4, "res_client_TechId_Sales"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_curr_UniId", System.Data.SqlDbType.Int, 4, "res_curr_UniId"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_program_UniId", System.Data.SqlDbType.Int, 4, "res_program_UniId"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_Number", System.Data.SqlDbType.NVarChar, 10, "res_Number"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_PositionNumber", System.Data.SqlDbType.NVarChar, 50, "res_PositionNumber"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_DateFrom", System.Data.SqlDbType.DateTime, 4, "res_DateFrom"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_DateTo", System.Data.SqlDbType.DateTime, 4, "res_DateTo"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ConditionalDate", System.Data.SqlDbType.DateTime, 4, "res_ConditionalDate"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_DeadlineDate", System.Data.SqlDbType.DateTime, 4, "res_DeadlineDate"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_Adult", System.Data.SqlDbType.TinyInt, 1, "res_Adult"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_Child", System.Data.SqlDbType.TinyInt, 1, "res_Child"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_Infant", System.Data.SqlDbType.TinyInt, 1, "res_Infant"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_Comment", System.Data.SqlDbType.NVarChar, 2000, "res_Comment"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ClientName", System.Data.SqlDbType.NVarChar, 50, "res_ClientName"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ClientPostCode", System.Data.SqlDbType.NVarChar, 8, "res_ClientPostCode"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ClientCity", System.Data.SqlDbType.NVarChar, 50, "res_ClientCity"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ClientAddress", System.Data.SqlDbType.NVarChar, 100, "res_ClientAddress"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ClientCountry_UniId", System.Data.SqlDbType.Int, 4, "res_ClientCountry_UniId"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ClientPhone", System.Data.SqlDbType.NVarChar, 20, "res_ClientPhone"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ClientMobile", System.Data.SqlDbType.NVarChar, 20, "res_ClientMobile"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ClientMail", System.Data.SqlDbType.NVarChar, 100, "res_ClientMail"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_Accomodation", System.Data.SqlDbType.NVarChar, 50, "res_Accomodation"));
            this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_Price", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, false, ((System.Byte)(12)), ((System.Byte)(2)), "res_Price", System.Data.DataRowVersion.Current, null));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_Brokerage", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, false, ((System.Byte)(12)), ((System.Byte)(2)), "res_Brokerage", System.Data.DataRowVersion.Current, null));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_ClientTaxNumber", System.Data.SqlDbType.NVarChar, 50, "res_ClientTaxNumber"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_WebReservationNumber", System.Data.SqlDbType.NVarChar, 50, "res_WebReservationNumber"));
			this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_WebReservationId", System.Data.SqlDbType.NVarChar, 50, "res_WebReservationId"));
            this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_InsurancePrice", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, false, ((System.Byte)(12)), ((System.Byte)(2)), "res_InsurancePrice", System.Data.DataRowVersion.Current, null));
            this.DataAdapter.UpdateCommand.Parameters.Add(new System.Data.SqlClient.SqlParameter("@res_InsurancePrice2", System.Data.SqlDbType.Decimal, 9, System.Data.ParameterDirection.Input, false, ((System.Byte)(12)), ((System.Byte)(2)), "res_InsurancePrice2", System.Data.DataRowVersion.Current, null));
			#endregion
			
			#region FilterDataAdapter SelectCommand
			// @columns, @filters and @sort stand for a column list, a whole condition and a sort
			// order. SQL parameters cannot carry these, so the text must be rewritten before it
			// runs.
			this.FilterDataAdapter.SelectCommand = new SqlCommand();
			this.FilterDataAdapter.SelectCommand.CommandText = "select @columns from istReservation where res_SysActive = 1 AND @filters order by @sort";
			this.FilterDataAdapter.SelectCommand.CommandType = CommandType.Text;
			this.FilterDataAdapter.SelectCommand.Connection = Connection;
			#endregion

			// Each child builds its own adapters here, after the header's adapters and before it
			// is added to Children.
			ResTurnModel.Init();
			ResDetModel.Init();
			ResPassModel.Init();
			ResPassTurnModel.Init();
						
			// Maps the header's res_TechId to each child's foreign-key column. SetChildFields,
			// DeleteChildrenRows and the filtered child load use these registrations.
			Children.Add(ResTurnModel, new ChildMapping("res_TechId", "resturn_res_TechId"));
			Children.Add(ResDetModel, new ChildMapping("res_TechId", "resdet_res_TechId"));
			Children.Add(ResPassModel, new ChildMapping("res_TechId", "respass_res_TechId"));
			Children.Add(ResPassTurnModel, new ChildMapping("res_TechId", "respassturn_res_TechId"));
		}
		/// <summary>
		/// Only Args containing command "saveres" triggers the save. Every call, including a save,
		/// then falls through to base.DoCommand and returns its result.
		/// </summary>
		public override object DoCommand(object Sender, Hashtable Args)
		{
			if (Args.Contains("command") && (string)Args["command"] == "saveres")
			{
				// fieldek beállítása
				SetFields();
				SetChildFields();
				// Totals are taken from ResDetModel's current rows after the children have
				// received the header fields.
				SumPrice();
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
					// Runs on success and on failure, so the connection is closed after every
					// saveres attempt before base.DoCommand is reached or the exception
					// propagates.
					Connection.Close();
				}								
			}
			return base.DoCommand(Sender, Args);
		}
		#endregion
	}
}
