namespace ReservationInterface {
    
    
    /// <summary>
    ///Represents a strongly typed in-memory cache of data.
    ///</summary>
    public partial class ReservationDS : global::System.Data.DataSet {
        /// <summary>
        ///Represents the strongly named DataTable class.
        ///</summary>
        public partial class istReservationDataTable : global::System.Data.TypedTableBase<istReservationRow> {
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        private void InitClass() {
            this.columnres_UniId = new global::System.Data.DataColumn("res_UniId", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_UniId);
            this.columnres_TechId = new global::System.Data.DataColumn("res_TechId", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_TechId);
            this.columnres_SysActive = new global::System.Data.DataColumn("res_SysActive", typeof(bool), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_SysActive);
            this.columnres_client_TechId_TourOperator = new global::System.Data.DataColumn("res_client_TechId_TourOperator", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_client_TechId_TourOperator);
            this.columnres_client_TechId_Sales = new global::System.Data.DataColumn("res_client_TechId_Sales", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_client_TechId_Sales);
            this.columnres_user_TechId = new global::System.Data.DataColumn("res_user_TechId", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_user_TechId);
            this.columnres_office_TechId = new global::System.Data.DataColumn("res_office_TechId", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_office_TechId);
            this.columnres_curr_UniId = new global::System.Data.DataColumn("res_curr_UniId", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_curr_UniId);
            this.columnres_client_TechId = new global::System.Data.DataColumn("res_client_TechId", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_client_TechId);
            this.columnres_resstat_UniId = new global::System.Data.DataColumn("res_resstat_UniId", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_resstat_UniId);
            this.columnres_restype_UniId = new global::System.Data.DataColumn("res_restype_UniId", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_restype_UniId);
            this.columnres_program_UniId = new global::System.Data.DataColumn("res_program_UniId", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_program_UniId);
            this.columnres_catalog_UniId = new global::System.Data.DataColumn("res_catalog_UniId", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_catalog_UniId);
            this.columnres_transtype_UniId = new global::System.Data.DataColumn("res_transtype_UniId", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_transtype_UniId);
            this.columnres_Number = new global::System.Data.DataColumn("res_Number", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_Number);
            this.columnres_NumberSales = new global::System.Data.DataColumn("res_NumberSales", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_NumberSales);
            this.columnres_PositionNumber = new global::System.Data.DataColumn("res_PositionNumber", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_PositionNumber);
            this.columnres_DateFrom = new global::System.Data.DataColumn("res_DateFrom", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_DateFrom);
            this.columnres_DateTo = new global::System.Data.DataColumn("res_DateTo", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_DateTo);
            this.columnres_BookingDate = new global::System.Data.DataColumn("res_BookingDate", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_BookingDate);
            this.columnres_ConditionalDate = new global::System.Data.DataColumn("res_ConditionalDate", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_ConditionalDate);
            this.columnres_DeadlineDate = new global::System.Data.DataColumn("res_DeadlineDate", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_DeadlineDate);
            this.columnres_Adult = new global::System.Data.DataColumn("res_Adult", typeof(byte), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_Adult);
            this.columnres_Child = new global::System.Data.DataColumn("res_Child", typeof(byte), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_Child);
            this.columnres_Infant = new global::System.Data.DataColumn("res_Infant", typeof(byte), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_Infant);
            this.columnres_Comment = new global::System.Data.DataColumn("res_Comment", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_Comment);
            this.columnres_Price = new global::System.Data.DataColumn("res_Price", typeof(decimal), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_Price);
            this.columnres_Margin = new global::System.Data.DataColumn("res_Margin", typeof(decimal), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_Margin);
            this.columnres_Brokerage = new global::System.Data.DataColumn("res_Brokerage", typeof(decimal), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_Brokerage);
            this.columnres_Discount = new global::System.Data.DataColumn("res_Discount", typeof(decimal), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_Discount);
            this.columnres_ContractPrinted = new global::System.Data.DataColumn("res_ContractPrinted", typeof(bool), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_ContractPrinted);
            this.columnres_VoucherPrinted = new global::System.Data.DataColumn("res_VoucherPrinted", typeof(bool), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_VoucherPrinted);
            this.columnres_OrderFormPrinted = new global::System.Data.DataColumn("res_OrderFormPrinted", typeof(bool), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_OrderFormPrinted);
            this.columnres_TravCondPrinted = new global::System.Data.DataColumn("res_TravCondPrinted", typeof(bool), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_TravCondPrinted);
            this.columnres_TravelTicketPrinted = new global::System.Data.DataColumn("res_TravelTicketPrinted", typeof(bool), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_TravelTicketPrinted);
            this.columnres_ClientName = new global::System.Data.DataColumn("res_ClientName", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_ClientName);
            this.columnres_ClientPostCode = new global::System.Data.DataColumn("res_ClientPostCode", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_ClientPostCode);
            this.columnres_ClientCity = new global::System.Data.DataColumn("res_ClientCity", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_ClientCity);
            this.columnres_ClientAddress = new global::System.Data.DataColumn("res_ClientAddress", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_ClientAddress);
            this.columnres_ClientCountry_UniId = new global::System.Data.DataColumn("res_ClientCountry_UniId", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_ClientCountry_UniId);
            this.columnres_ClientPhone = new global::System.Data.DataColumn("res_ClientPhone", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_ClientPhone);
            this.columnres_ClientMobile = new global::System.Data.DataColumn("res_ClientMobile", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_ClientMobile);
            this.columnres_ClientFax = new global::System.Data.DataColumn("res_ClientFax", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_ClientFax);
            this.columnres_ClientMail = new global::System.Data.DataColumn("res_ClientMail", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_ClientMail);
            this.columnres_Program = new global::System.Data.DataColumn("res_Program", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_Program);
            this.columnres_ConfirmationPrinted = new global::System.Data.DataColumn("res_ConfirmationPrinted", typeof(bool), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_ConfirmationPrinted);
            this.columnres_SubNumber = new global::System.Data.DataColumn("res_SubNumber", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_SubNumber);
            this.columnres_admin_TechId = new global::System.Data.DataColumn("res_admin_TechId", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_admin_TechId);
            this.columnres_orgstatus_UniId = new global::System.Data.DataColumn("res_orgstatus_UniId", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_orgstatus_UniId);
            this.columnres_Several = new global::System.Data.DataColumn("res_Several", typeof(bool), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_Several);
            this.columnres_Accomodation = new global::System.Data.DataColumn("res_Accomodation", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_Accomodation);
            this.columnres_ResellerAgent = new global::System.Data.DataColumn("res_ResellerAgent", typeof(bool), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_ResellerAgent);
            this.columnres_ResellerConsignee = new global::System.Data.DataColumn("res_ResellerConsignee", typeof(bool), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_ResellerConsignee);
            this.columnres_media_UniId = new global::System.Data.DataColumn("res_media_UniId", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_media_UniId);
            this.columnres_StornoInsurance = new global::System.Data.DataColumn("res_StornoInsurance", typeof(bool), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_StornoInsurance);
            this.columnres_OnlyTransport = new global::System.Data.DataColumn("res_OnlyTransport", typeof(bool), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_OnlyTransport);
            this.columnres_StornoDate = new global::System.Data.DataColumn("res_StornoDate", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_StornoDate);
            this.columnres_ta_UniId = new global::System.Data.DataColumn("res_ta_UniId", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_ta_UniId);
            this.column_res_Currencyname = new global::System.Data.DataColumn("_res_Currencyname", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.column_res_Currencyname);
            this.column_res_ClientCountryname = new global::System.Data.DataColumn("_res_ClientCountryname", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.column_res_ClientCountryname);
            this.column_res_Programname = new global::System.Data.DataColumn("_res_Programname", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.column_res_Programname);
            this.column_res_Sales_tragUniId = new global::System.Data.DataColumn("_res_Sales_tragUniId", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.column_res_Sales_tragUniId);
            this.columnres_ClientEInvoiceMail = new global::System.Data.DataColumn("res_ClientEInvoiceMail", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_ClientEInvoiceMail);
            this.columnres_AdvancementPercent = new global::System.Data.DataColumn("res_AdvancementPercent", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_AdvancementPercent);
            this.columnres_AdvancementDateDifference = new global::System.Data.DataColumn("res_AdvancementDateDifference", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_AdvancementDateDifference);
            this.columnres_ClientTaxNumber = new global::System.Data.DataColumn("res_ClientTaxNumber", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_ClientTaxNumber);
            this.columnres_WebReservationNumber = new global::System.Data.DataColumn("res_WebReservationNumber", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_WebReservationNumber);
            this.columnres_WebReservationId = new global::System.Data.DataColumn("res_WebReservationId", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_WebReservationId);
            this.column_res_NU3_Reservation_Number = new global::System.Data.DataColumn("_res_NU3_Reservation_Number", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.column_res_NU3_Reservation_Number);
            this.column_res_NU3_Record_ID = new global::System.Data.DataColumn("_res_NU3_Record_ID", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.column_res_NU3_Record_ID);
            this.column_Reservation_System_ID = new global::System.Data.DataColumn("_Reservation_System_ID", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.column_Reservation_System_ID);
            this.column_res_ProgramCountryCode = new global::System.Data.DataColumn("_res_ProgramCountryCode", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.column_res_ProgramCountryCode);
            this.column_Position_Number = new global::System.Data.DataColumn("_Position_Number", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.column_Position_Number);
            this.columnres_Break1 = new global::System.Data.DataColumn("res_Break1", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_Break1);
            this.columnres_Break2 = new global::System.Data.DataColumn("res_Break2", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_Break2);
            this.columnres_Break3 = new global::System.Data.DataColumn("res_Break3", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_Break3);
            this.columnres_UDID1 = new global::System.Data.DataColumn("res_UDID1", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_UDID1);
            this.columnres_UDID2 = new global::System.Data.DataColumn("res_UDID2", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_UDID2);
            this.columnres_UDID3 = new global::System.Data.DataColumn("res_UDID3", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_UDID3);
            this.columnres_ImportFile = new global::System.Data.DataColumn("res_ImportFile", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_ImportFile);
            this.columnres_ImportDate = new global::System.Data.DataColumn("res_ImportDate", typeof(global::System.DateTime), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_ImportDate);
            this.columnres_MISRC = new global::System.Data.DataColumn("res_MISRC", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_MISRC);
            this.columnres_PseudoCityCode = new global::System.Data.DataColumn("res_PseudoCityCode", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_PseudoCityCode);
            this.columnres_LongComment = new global::System.Data.DataColumn("res_LongComment", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_LongComment);
            this.columnres_HotelChainCode = new global::System.Data.DataColumn("res_HotelChainCode", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_HotelChainCode);
            this.columnres_HotelPropId = new global::System.Data.DataColumn("res_HotelPropId", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.columnres_HotelPropId);
            this.column_CountryCode = new global::System.Data.DataColumn("_CountryCode", typeof(string), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.column_CountryCode);
            this.column_res_TO_tragUniId = new global::System.Data.DataColumn("_res_TO_tragUniId", typeof(int), null, global::System.Data.MappingType.Element);
            base.Columns.Add(this.column_res_TO_tragUniId);
            this.Constraints.Add(new global::System.Data.UniqueConstraint("ReservationDSKey1", new global::System.Data.DataColumn[] {
                            this.columnres_UniId}, true));
            this.columnres_UniId.AutoIncrement = true;
            this.columnres_UniId.AutoIncrementSeed = -1;
            this.columnres_UniId.AutoIncrementStep = -1;
            this.columnres_UniId.AllowDBNull = false;
            this.columnres_UniId.ReadOnly = true;
            this.columnres_UniId.Unique = true;
            this.columnres_TechId.DefaultValue = ((int)(-1));
            this.columnres_SysActive.DefaultValue = ((bool)(true));
            this.columnres_client_TechId_TourOperator.DefaultValue = 0;
            this.columnres_client_TechId_Sales.DefaultValue = 0;
            this.columnres_user_TechId.DefaultValue = 0;
            this.columnres_office_TechId.DefaultValue = 0;
            this.columnres_client_TechId.DefaultValue = 0;
            this.columnres_resstat_UniId.DefaultValue = 10;
            this.columnres_catalog_UniId.DefaultValue = 0;
            this.columnres_transtype_UniId.DefaultValue = 0;
            this.columnres_NumberSales.DefaultValue = "";
            this.columnres_PositionNumber.DefaultValue = "";
            this.columnres_Comment.DefaultValue = "";
            this.columnres_Margin.DefaultValue = ((decimal)(0));
            this.columnres_ContractPrinted.DefaultValue = ((bool)(false));
            this.columnres_VoucherPrinted.DefaultValue = ((bool)(false));
            this.columnres_OrderFormPrinted.DefaultValue = ((bool)(false));
            this.columnres_TravCondPrinted.DefaultValue = ((bool)(false));
            this.columnres_TravelTicketPrinted.DefaultValue = ((bool)(false));
            this.columnres_ClientName.DefaultValue = "";
            this.columnres_ClientPostCode.DefaultValue = "";
            this.columnres_ClientCity.DefaultValue = "";
            this.columnres_ClientAddress.DefaultValue = "";
            this.columnres_ClientPhone.DefaultValue = "";
            this.columnres_ClientMobile.DefaultValue = "";
            this.columnres_ClientFax.DefaultValue = "";
            this.columnres_ClientMail.DefaultValue = "";
            this.columnres_Program.DefaultValue = "";
            this.columnres_ConfirmationPrinted.DefaultValue = ((bool)(false));
            this.columnres_SubNumber.AllowDBNull = false;
            this.columnres_SubNumber.DefaultValue = "01";
            this.columnres_admin_TechId.DefaultValue = 0;
            this.columnres_orgstatus_UniId.DefaultValue = 0;
            this.columnres_Several.DefaultValue = ((bool)(true));
            this.columnres_Accomodation.DefaultValue = "";
            this.columnres_media_UniId.DefaultValue = ((int)(0));
            this.columnres_OnlyTransport.DefaultValue = false;
            this.columnres_ta_UniId.DefaultValue = ((int)(0));
            this.columnres_ClientEInvoiceMail.DefaultValue = "";
            this.columnres_AdvancementPercent.DefaultValue = 0;
            this.columnres_AdvancementDateDifference.DefaultValue = 0;
            this.columnres_ClientTaxNumber.DefaultValue = "";
            this.columnres_WebReservationNumber.DefaultValue = "";
            this.columnres_WebReservationId.DefaultValue = "";
            this.column_res_NU3_Reservation_Number.DefaultValue = "";
            this.column_res_NU3_Record_ID.DefaultValue = "";
            this.column_Reservation_System_ID.DefaultValue = "";
            this.column_res_ProgramCountryCode.DefaultValue = "";
            this.column_Position_Number.DefaultValue = "";
            this.columnres_Break1.DefaultValue = "";
            this.columnres_Break2.DefaultValue = "";
            this.columnres_Break3.DefaultValue = "";
            this.columnres_UDID1.DefaultValue = "";
            this.columnres_UDID2.DefaultValue = "";
            this.columnres_UDID3.DefaultValue = "";
            this.columnres_ImportFile.DefaultValue = "";
            this.columnres_MISRC.DefaultValue = "";
            this.columnres_PseudoCityCode.DefaultValue = "";
            this.columnres_LongComment.DefaultValue = "";
            this.columnres_HotelChainCode.DefaultValue = "";
            this.columnres_HotelPropId.DefaultValue = "";
            this.column_CountryCode.DefaultValue = "";
        }

        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        public istReservationRow NewistReservationRow() {
            return ((istReservationRow)(this.NewRow()));
        }

        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        protected override global::System.Data.DataRow NewRowFromBuilder(global::System.Data.DataRowBuilder builder) {
            return new istReservationRow(builder);
        }

        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        protected override global::System.Type GetRowType() {
            return typeof(istReservationRow);
        }

        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        protected override void OnRowChanged(global::System.Data.DataRowChangeEventArgs e) {
            base.OnRowChanged(e);
            if ((this.istReservationRowChanged != null)) {
                this.istReservationRowChanged(this, new istReservationRowChangeEvent(((istReservationRow)(e.Row)), e.Action));
            }
        }

        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        protected override void OnRowChanging(global::System.Data.DataRowChangeEventArgs e) {
            base.OnRowChanging(e);
            if ((this.istReservationRowChanging != null)) {
                this.istReservationRowChanging(this, new istReservationRowChangeEvent(((istReservationRow)(e.Row)), e.Action));
            }
        }

        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        protected override void OnRowDeleted(global::System.Data.DataRowChangeEventArgs e) {
            base.OnRowDeleted(e);
            if ((this.istReservationRowDeleted != null)) {
                this.istReservationRowDeleted(this, new istReservationRowChangeEvent(((istReservationRow)(e.Row)), e.Action));
            }
        }

        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        protected override void OnRowDeleting(global::System.Data.DataRowChangeEventArgs e) {
            base.OnRowDeleting(e);
            if ((this.istReservationRowDeleting != null)) {
                this.istReservationRowDeleting(this, new istReservationRowChangeEvent(((istReservationRow)(e.Row)), e.Action));
            }
        }

        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        public void RemoveistReservationRow(istReservationRow row) {
            this.Rows.Remove(row);
        }

        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")]
        public static global::System.Xml.Schema.XmlSchemaComplexType GetTypedTableSchema(global::System.Xml.Schema.XmlSchemaSet xs) {
            global::System.Xml.Schema.XmlSchemaComplexType type = new global::System.Xml.Schema.XmlSchemaComplexType();
            global::System.Xml.Schema.XmlSchemaSequence sequence = new global::System.Xml.Schema.XmlSchemaSequence();
            ReservationDS ds = new ReservationDS();
            global::System.Xml.Schema.XmlSchemaAny any1 = new global::System.Xml.Schema.XmlSchemaAny();
            any1.Namespace = "http://www.w3.org/2001/XMLSchema";
            any1.MinOccurs = new decimal(0);
            any1.MaxOccurs = decimal.MaxValue;
            any1.ProcessContents = global::System.Xml.Schema.XmlSchemaContentProcessing.Lax;
            sequence.Items.Add(any1);
            global::System.Xml.Schema.XmlSchemaAny any2 = new global::System.Xml.Schema.XmlSchemaAny();
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1";
            any2.MinOccurs = new decimal(1);
            any2.ProcessContents = global::System.Xml.Schema.XmlSchemaContentProcessing.Lax;
            sequence.Items.Add(any2);
            global::System.Xml.Schema.XmlSchemaAttribute attribute1 = new global::System.Xml.Schema.XmlSchemaAttribute();
            attribute1.Name = "namespace";
            attribute1.FixedValue = ds.Namespace;
            type.Attributes.Add(attribute1);
            global::System.Xml.Schema.XmlSchemaAttribute attribute2 = new global::System.Xml.Schema.XmlSchemaAttribute();
            attribute2.Name = "tableTypeName";
            attribute2.FixedValue = "istReservationDataTable";
            type.Attributes.Add(attribute2);
            type.Particle = sequence;
            global::System.Xml.Schema.XmlSchema dsSchema = ds.GetSchemaSerializable();
            if (xs.Contains(dsSchema.TargetNamespace)) {
                global::System.IO.MemoryStream s1 = new global::System.IO.MemoryStream();
                global::System.IO.MemoryStream s2 = new global::System.IO.MemoryStream();
                try {
                    global::System.Xml.Schema.XmlSchema schema = null;
                    dsSchema.Write(s1);
                    for (global::System.Collections.IEnumerator schemas = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator(); schemas.MoveNext(); ) {
                        schema = ((global::System.Xml.Schema.XmlSchema)(schemas.Current));
                        s2.SetLength(0);
                        schema.Write(s2);
                        if ((s1.Length == s2.Length)) {
                            s1.Position = 0;
                            s2.Position = 0;
                            for (; ((s1.Position != s1.Length) 
                                        && (s1.ReadByte() == s2.ReadByte())); ) {
                                ;
                            }
                            if ((s1.Position == s1.Length)) {
                                return type;
                            }
                        }
                    }
                }
                finally {
                    if ((s1 != null)) {
                        s1.Close();
                    }
                    if ((s2 != null)) {
                        s2.Close();
                    }
                }
            }
            xs.Add(dsSchema);
            return type;
        }
        }
    }
}

#pragma warning restore 1591
