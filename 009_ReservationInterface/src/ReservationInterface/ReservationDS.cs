/*
 * A typed reservation table that can take a new row from positional arguments, find a row by its
 * single-column key, clone its schema, and bind its column fields by name. AddistReservationRow
 * packs its arguments into one array in column order and attaches the row. FindByres_UniId looks a
 * row up through the table's primary key. Clone and CreateInstance make sure a copy is of this
 * derived type. InitVars then points each column field at the matching column of that copy.
 */
namespace ReservationInterface {
    public partial class ReservationDS {
        partial class istReservationDataTable {
            /// <summary>
            /// Builds a detached row, fills every column at once from an array whose order matches
            /// the table's columns, then attaches the row and returns it. The key column res_UniId
            /// has no parameter. Its slot in the array is null, and a null entry in ItemArray means
            /// no value was given, so the column keeps its default or generated value. Value-type
            /// parameters cannot carry DBNull. A string argument of null is likewise treated as no
            /// value rather than as an explicit DBNull. A later change to the column order must be
            /// matched in this parameter list and in the array below.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public ReservationDS.istReservationRow AddistReservationRow(
                        int res_TechId,
                        bool res_SysActive,
                        int res_client_TechId_TourOperator,
                        int res_client_TechId_Sales,
                        int res_user_TechId,
                        int res_office_TechId,
                        int res_curr_UniId,
                        int res_client_TechId,
                        int res_resstat_UniId,
                        int res_restype_UniId,
                        int res_program_UniId,
                        int res_catalog_UniId,
                        int res_transtype_UniId,
                        string res_Number,
                        string res_NumberSales,
                        string res_PositionNumber,
                        System.DateTime res_DateFrom,
                        System.DateTime res_DateTo,
                        System.DateTime res_BookingDate,
                        System.DateTime res_ConditionalDate,
                        System.DateTime res_DeadlineDate,
                        byte res_Adult,
                        byte res_Child,
                        byte res_Infant,
                        string res_Comment,
                        decimal res_Price,
                        decimal res_Margin,
                        decimal res_Brokerage,
                        decimal res_Discount,
                        bool res_ContractPrinted,
                        bool res_VoucherPrinted,
                        bool res_OrderFormPrinted,
                        bool res_TravCondPrinted,
                        bool res_TravelTicketPrinted,
                        string res_ClientName,
                        string res_ClientPostCode,
                        string res_ClientCity,
                        string res_ClientAddress,
                        int res_ClientCountry_UniId,
                        string res_ClientPhone,
                        string res_ClientMobile,
                        string res_ClientFax,
                        string res_ClientMail,
                        string res_Program,
                        bool res_ConfirmationPrinted,
                        string res_SubNumber,
                        int res_admin_TechId,
                        int res_orgstatus_UniId,
                        bool res_Several,
                        string res_Accomodation,
                        bool res_ResellerAgent,
                        bool res_ResellerConsignee,
                        int res_media_UniId,
                        bool res_StornoInsurance,
                        bool res_OnlyTransport,
                        System.DateTime res_StornoDate,
                        int res_ta_UniId,
                        string _res_Currencyname,
                        string _res_ClientCountryname,
                        string _res_Programname,
                        int _res_Sales_tragUniId,
                        string res_ClientEInvoiceMail,
                        int res_AdvancementPercent,
                        int res_AdvancementDateDifference,
                        string res_ClientTaxNumber,
                        string res_WebReservationNumber,
                        string res_WebReservationId,
                        string _res_NU3_Reservation_Number,
                        string _res_NU3_Record_ID,
                        string _Reservation_System_ID,
                        string _res_ProgramCountryCode,
                        string _Position_Number,
                        string res_Break1,
                        string res_Break2,
                        string res_Break3,
                        string res_UDID1,
                        string res_UDID2,
                        string res_UDID3,
                        string res_ImportFile,
                        System.DateTime res_ImportDate,
                        string res_MISRC,
                        string res_PseudoCityCode,
                        string res_LongComment,
                        string res_HotelChainCode,
                        string res_HotelPropId,
                        string _CountryCode,
                        int _res_TO_tragUniId) {
                // NewRow gives a row with this table's schema that is not yet in Rows. No
                // constraint is checked until it is added. The cast assumes the table hands back
                // istReservationRow instances; if it did not, it would throw InvalidCastException.
                ReservationDS.istReservationRow rowistReservationRow = ((ReservationDS.istReservationRow)(this.NewRow()));
                // Values are matched to columns by position only, not by name. Swapping two
                // arguments of the same type, such as res_DateFrom and res_DateTo, would go
                // unnoticed. Swapping two of different types fails when ItemArray converts them.
                // An array longer than the column collection makes the ItemArray setter throw. The
                // first entry is the null for the key slot, so every parameter sits one place
                // after its own index. For example, res_TechId, the first parameter, goes to
                // column index 1.
                object[] columnValuesArray = new object[] {
                        null,
                        res_TechId,
                        res_SysActive,
                        res_client_TechId_TourOperator,
                        res_client_TechId_Sales,
                        res_user_TechId,
                        res_office_TechId,
                        res_curr_UniId,
                        res_client_TechId,
                        res_resstat_UniId,
                        res_restype_UniId,
                        res_program_UniId,
                        res_catalog_UniId,
                        res_transtype_UniId,
                        res_Number,
                        res_NumberSales,
                        res_PositionNumber,
                        res_DateFrom,
                        res_DateTo,
                        res_BookingDate,
                        res_ConditionalDate,
                        res_DeadlineDate,
                        res_Adult,
                        res_Child,
                        res_Infant,
                        res_Comment,
                        res_Price,
                        res_Margin,
                        res_Brokerage,
                        res_Discount,
                        res_ContractPrinted,
                        res_VoucherPrinted,
                        res_OrderFormPrinted,
                        res_TravCondPrinted,
                        res_TravelTicketPrinted,
                        res_ClientName,
                        res_ClientPostCode,
                        res_ClientCity,
                        res_ClientAddress,
                        res_ClientCountry_UniId,
                        res_ClientPhone,
                        res_ClientMobile,
                        res_ClientFax,
                        res_ClientMail,
                        res_Program,
                        res_ConfirmationPrinted,
                        res_SubNumber,
                        res_admin_TechId,
                        res_orgstatus_UniId,
                        res_Several,
                        res_Accomodation,
                        res_ResellerAgent,
                        res_ResellerConsignee,
                        res_media_UniId,
                        res_StornoInsurance,
                        res_OnlyTransport,
                        res_StornoDate,
                        res_ta_UniId,
                        _res_Currencyname,
                        _res_ClientCountryname,
                        _res_Programname,
                        _res_Sales_tragUniId,
                        res_ClientEInvoiceMail,
                        res_AdvancementPercent,
                        res_AdvancementDateDifference,
                        res_ClientTaxNumber,
                        res_WebReservationNumber,
                        res_WebReservationId,
                        _res_NU3_Reservation_Number,
                        _res_NU3_Record_ID,
                        _Reservation_System_ID,
                        _res_ProgramCountryCode,
                        _Position_Number,
                        res_Break1,
                        res_Break2,
                        res_Break3,
                        res_UDID1,
                        res_UDID2,
                        res_UDID3,
                        res_ImportFile,
                        res_ImportDate,
                        res_MISRC,
                        res_PseudoCityCode,
                        res_LongComment,
                        res_HotelChainCode,
                        res_HotelPropId,
                        _CountryCode,
                        _res_TO_tragUniId};
                // Setting ItemArray converts each value to its column's DataType, so a value that
                // cannot be converted throws here, before the row is part of the table. Because
                // the row is still detached, all values land together and no row events fire for a
                // half-filled row.
                rowistReservationRow.ItemArray = columnValuesArray;
                // Adding attaches the row with state Added and runs the table's constraints. A key
                // that already exists, or a null where nulls are not allowed, throws and leaves
                // the row out of Rows. If the key was left to a generated value, it is already
                // assigned on the returned row.
                this.Rows.Add(rowistReservationRow);
                // The row is returned so the caller can read the generated res_UniId or set more
                // fields. It is the same object now held in Rows.
                return rowistReservationRow;
            }

            /// <summary>
            /// Finds a row by the value of res_UniId through the table's primary key. The
            /// one-element key array means the key must be this single column.
            /// DataRowCollection.Find throws MissingPrimaryKeyException when the table has no
            /// primary key.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public ReservationDS.istReservationRow FindByres_UniId(int res_UniId) {
                // Find returns null when no row has that key, and the cast of null yields null.
                // Callers must therefore check the result before use, rather than expect an
                // exception.
                return ((ReservationDS.istReservationRow)(this.Rows.Find(new object[] {
                            res_UniId})));
            }

            /// <summary>
            /// Copies the table's structure into a new table of the same derived type, and leaves
            /// the typed column fields usable on the copy.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            public override global::System.Data.DataTable Clone() {
                // base.Clone creates the new table through CreateInstance and copies schema,
                // constraints and settings but no rows. The cast holds only because CreateInstance
                // returns istReservationDataTable.
                ReservationDS.istReservationDataTable cln = ((ReservationDS.istReservationDataTable)(base.Clone()));
                // The clone's column fields must refer to the clone's own DataColumn objects.
                // InitVars reads them from the clone's Columns by name. Without this step, code
                // using the typed column fields on the clone could be handed null or columns that
                // belong to another table.
                cln.InitVars();
                return cln;
            }

            /// <summary>
            /// DataTable calls this when it needs a fresh instance of the table, for example during
            /// Clone or Copy. Returning the derived type keeps copies typed, so the cast in Clone
            /// succeeds.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            protected override global::System.Data.DataTable CreateInstance() {
                // A parameterless constructor is used here, so any setup it does also happens for
                // every clone before the base class copies the schema into it.
                return new istReservationDataTable();
            }

            /// <summary>
            /// Caches a reference to each column by looking it up by name in the table's current
            /// Columns collection. It must run after the columns exist, as Clone does after
            /// base.Clone. If no column has a given name, the indexer returns null and the field
            /// stays null. The fault then shows up only where that field is used. Being internal,
            /// it can also be called from elsewhere in the assembly when the column set has been
            /// rebuilt.
            /// </summary>
            [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
            [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
            internal void InitVars() {
                // res_UniId is bound like every other column, even though AddistReservationRow
                // never takes a value for it. FindByres_UniId searches on the value in this
                // column.
                this.columnres_UniId = base.Columns["res_UniId"];
                this.columnres_TechId = base.Columns["res_TechId"];
                this.columnres_SysActive = base.Columns["res_SysActive"];
                this.columnres_client_TechId_TourOperator = base.Columns["res_client_TechId_TourOperator"];
                this.columnres_client_TechId_Sales = base.Columns["res_client_TechId_Sales"];
                this.columnres_user_TechId = base.Columns["res_user_TechId"];
                this.columnres_office_TechId = base.Columns["res_office_TechId"];
                this.columnres_curr_UniId = base.Columns["res_curr_UniId"];
                this.columnres_client_TechId = base.Columns["res_client_TechId"];
                this.columnres_resstat_UniId = base.Columns["res_resstat_UniId"];
                this.columnres_restype_UniId = base.Columns["res_restype_UniId"];
                this.columnres_program_UniId = base.Columns["res_program_UniId"];
                this.columnres_catalog_UniId = base.Columns["res_catalog_UniId"];
                this.columnres_transtype_UniId = base.Columns["res_transtype_UniId"];
                this.columnres_Number = base.Columns["res_Number"];
                this.columnres_NumberSales = base.Columns["res_NumberSales"];
                this.columnres_PositionNumber = base.Columns["res_PositionNumber"];
                this.columnres_DateFrom = base.Columns["res_DateFrom"];
                this.columnres_DateTo = base.Columns["res_DateTo"];
                this.columnres_BookingDate = base.Columns["res_BookingDate"];
                this.columnres_ConditionalDate = base.Columns["res_ConditionalDate"];
                this.columnres_DeadlineDate = base.Columns["res_DeadlineDate"];
                this.columnres_Adult = base.Columns["res_Adult"];
                this.columnres_Child = base.Columns["res_Child"];
                this.columnres_Infant = base.Columns["res_Infant"];
                this.columnres_Comment = base.Columns["res_Comment"];
                // The four amount columns, from res_Price to res_Discount, are taken in as decimal
                // in AddistReservationRow and are bound here by name like the rest.
                this.columnres_Price = base.Columns["res_Price"];
                this.columnres_Margin = base.Columns["res_Margin"];
                this.columnres_Brokerage = base.Columns["res_Brokerage"];
                this.columnres_Discount = base.Columns["res_Discount"];
                this.columnres_ContractPrinted = base.Columns["res_ContractPrinted"];
                this.columnres_VoucherPrinted = base.Columns["res_VoucherPrinted"];
                this.columnres_OrderFormPrinted = base.Columns["res_OrderFormPrinted"];
                this.columnres_TravCondPrinted = base.Columns["res_TravCondPrinted"];
                this.columnres_TravelTicketPrinted = base.Columns["res_TravelTicketPrinted"];
                this.columnres_ClientName = base.Columns["res_ClientName"];
                this.columnres_ClientPostCode = base.Columns["res_ClientPostCode"];
                this.columnres_ClientCity = base.Columns["res_ClientCity"];
                this.columnres_ClientAddress = base.Columns["res_ClientAddress"];
                this.columnres_ClientCountry_UniId = base.Columns["res_ClientCountry_UniId"];
                this.columnres_ClientPhone = base.Columns["res_ClientPhone"];
                this.columnres_ClientMobile = base.Columns["res_ClientMobile"];
                this.columnres_ClientFax = base.Columns["res_ClientFax"];
                this.columnres_ClientMail = base.Columns["res_ClientMail"];
                this.columnres_Program = base.Columns["res_Program"];
                this.columnres_ConfirmationPrinted = base.Columns["res_ConfirmationPrinted"];
                this.columnres_SubNumber = base.Columns["res_SubNumber"];
                this.columnres_admin_TechId = base.Columns["res_admin_TechId"];
                this.columnres_orgstatus_UniId = base.Columns["res_orgstatus_UniId"];
                this.columnres_Several = base.Columns["res_Several"];
                this.columnres_Accomodation = base.Columns["res_Accomodation"];
                this.columnres_ResellerAgent = base.Columns["res_ResellerAgent"];
                this.columnres_ResellerConsignee = base.Columns["res_ResellerConsignee"];
                this.columnres_media_UniId = base.Columns["res_media_UniId"];
                this.columnres_StornoInsurance = base.Columns["res_StornoInsurance"];
                this.columnres_OnlyTransport = base.Columns["res_OnlyTransport"];
                this.columnres_StornoDate = base.Columns["res_StornoDate"];
                this.columnres_ta_UniId = base.Columns["res_ta_UniId"];
                // Column names that start with an underscore are looked up exactly as written. The
                // field names add the word column in front of the underscore, so field and column
                // name differ by more than a prefix.
                this.column_res_Currencyname = base.Columns["_res_Currencyname"];
                this.column_res_ClientCountryname = base.Columns["_res_ClientCountryname"];
                this.column_res_Programname = base.Columns["_res_Programname"];
                this.column_res_Sales_tragUniId = base.Columns["_res_Sales_tragUniId"];
                this.columnres_ClientEInvoiceMail = base.Columns["res_ClientEInvoiceMail"];
                this.columnres_AdvancementPercent = base.Columns["res_AdvancementPercent"];
                this.columnres_AdvancementDateDifference = base.Columns["res_AdvancementDateDifference"];
                this.columnres_ClientTaxNumber = base.Columns["res_ClientTaxNumber"];
                this.columnres_WebReservationNumber = base.Columns["res_WebReservationNumber"];
                this.columnres_WebReservationId = base.Columns["res_WebReservationId"];
                this.column_res_NU3_Reservation_Number = base.Columns["_res_NU3_Reservation_Number"];
                this.column_res_NU3_Record_ID = base.Columns["_res_NU3_Record_ID"];
                this.column_Reservation_System_ID = base.Columns["_Reservation_System_ID"];
                this.column_res_ProgramCountryCode = base.Columns["_res_ProgramCountryCode"];
                // _Position_Number is a separate column from res_PositionNumber bound earlier.
                // Both are also filled from separate parameters in AddistReservationRow.
                this.column_Position_Number = base.Columns["_Position_Number"];
                this.columnres_Break1 = base.Columns["res_Break1"];
                this.columnres_Break2 = base.Columns["res_Break2"];
                this.columnres_Break3 = base.Columns["res_Break3"];
                this.columnres_UDID1 = base.Columns["res_UDID1"];
                this.columnres_UDID2 = base.Columns["res_UDID2"];
                this.columnres_UDID3 = base.Columns["res_UDID3"];
                this.columnres_ImportFile = base.Columns["res_ImportFile"];
                // res_ImportDate, like the other DateTime columns, can only receive a real date
                // through AddistReservationRow, because its parameter is a non-nullable DateTime.
                this.columnres_ImportDate = base.Columns["res_ImportDate"];
                this.columnres_MISRC = base.Columns["res_MISRC"];
                this.columnres_PseudoCityCode = base.Columns["res_PseudoCityCode"];
                this.columnres_LongComment = base.Columns["res_LongComment"];
                this.columnres_HotelChainCode = base.Columns["res_HotelChainCode"];
                this.columnres_HotelPropId = base.Columns["res_HotelPropId"];
                this.column_CountryCode = base.Columns["_CountryCode"];
                // This is the last lookup and matches the last parameter and the last array entry
                // in AddistReservationRow. A column added to the table needs a line here, and a
                // matching parameter and array entry there, for it to be reachable through these
                // typed members.
                this.column_res_TO_tragUniId = base.Columns["_res_TO_tragUniId"];
            }
        }
    }
}

#pragma warning restore 1591
