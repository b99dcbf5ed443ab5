Option Strict Off
Option Explicit On

Partial Public Class B2CXML
    Inherits Global.System.Data.DataSet
    
    Partial Public Class isvReservationService_B2CDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddisvReservationService_B2CRow(ByVal progserv_prog_UniId As Integer, ByVal progserv_UniId As Integer, ByVal progserv_Required As Boolean, ByVal progserv_transgroup_UniId As Integer, ByVal progserv_client_TechId As Integer, ByVal progserv_realizeservice_TechId As Integer, ByVal progserv_Group As String, ByVal progserv_SubGroup As String, ByVal progserv_NonGroup As String, ByVal progserv_Invoiceable As Boolean, ByVal progserv_Insured As Boolean, ByVal progserv_servtype_UniId As Integer, ByVal accom_UniId As Integer, ByVal progserv_supply_UniId As Integer, ByVal progserv_headcount_UniId As Integer, ByVal servprice_DateFrom As Date, ByVal servprice_DateTo As Date, ByVal servprice_Margin As Decimal, ByVal servprice_PriceVAT As Decimal, ByVal servprice_PricePercentBit As Boolean, ByVal servprice_PriceGross As Decimal, ByVal servprice_PricePercent As Integer, ByVal servprice_brokzonename_UniId As Integer, ByVal servprice_Brokerage As Decimal, ByVal servprice_brokeragepercent As Decimal, ByVal servprice_brokeragepercentbit As Boolean, ByVal servprice_SupplyPrice As Decimal, ByVal servprice_UniId As Integer, ByVal servprice_pricecurr_UniId As Integer, ByVal servprice_supplycurr_UniId As Integer, ByVal servprice_Monday As Boolean, ByVal servprice_Tuesday As Boolean, ByVal servprice_Wednesday As Boolean, ByVal servprice_Thursday As Boolean, ByVal servprice_Friday As Boolean, ByVal servprice_Saturday As Boolean, ByVal servprice_Sunday As Boolean, ByVal servprice_ExtensionFrom As Integer, ByVal servprice_ExtensionTo As Integer, ByVal servrule_UniId As Integer, ByVal servrule_Name As String, ByVal servrule_servruletype_UniId As Integer, ByVal servrule_MainBed As Boolean, ByVal servrule_ExtraBed As Boolean, ByVal servrule_Day As Boolean, ByVal servrule_WeekDays As Boolean, ByVal servrule_Other As Boolean, ByVal servrule_AdultNumber As Integer, ByVal servrule_ChildNumber As Integer, ByVal servrule_ChildCounter As Integer, ByVal servrule_EachBedWithParent As Boolean, ByVal SumPrice As Integer, ByVal Amount As Integer, ByVal Selected As Integer, ByVal unittype_Unit As Boolean, ByVal unittype_UniId As Integer, ByVal unittype_Night As Boolean, ByVal unittype_Day As Boolean, ByVal unittype_Trip As Boolean, ByVal unittype_Name As String, ByVal unittype_Person As Boolean, ByVal accomroomtype_UniId As Integer, ByVal accomroomtype_Bed As Integer, ByVal accomroomtype_ExtraBed As Integer, ByVal accomroomtype_DateHandler As Boolean, ByVal transgroup_Name As String, ByVal accom_Name As String, ByVal accom_Code As String, ByVal client_Name As String, ByVal headcont_UniId As Integer, ByVal supply_Name As String, ByVal progserv_Name As String, ByVal accomcont_Free As String, ByVal headcount_Free As Integer, ByVal roomtype_Name As String) As isvReservationService_B2CRow
            Dim rowisvReservationService_B2CRow As isvReservationService_B2CRow = CType(Me.NewRow,isvReservationService_B2CRow)
            Dim columnValuesArray() As Object = New Object() {progserv_prog_UniId, progserv_UniId, progserv_Required, progserv_transgroup_UniId, progserv_client_TechId, progserv_realizeservice_TechId, progserv_Group, progserv_SubGroup, progserv_NonGroup, progserv_Invoiceable, progserv_Insured, progserv_servtype_UniId, accom_UniId, progserv_supply_UniId, progserv_headcount_UniId, servprice_DateFrom, servprice_DateTo, servprice_Margin, servprice_PriceVAT, servprice_PricePercentBit, servprice_PriceGross, servprice_PricePercent, servprice_brokzonename_UniId, servprice_Brokerage, servprice_brokeragepercent, servprice_brokeragepercentbit, servprice_SupplyPrice, servprice_UniId, servprice_pricecurr_UniId, servprice_supplycurr_UniId, servprice_Monday, servprice_Tuesday, servprice_Wednesday, servprice_Thursday, servprice_Friday, servprice_Saturday, servprice_Sunday, servprice_ExtensionFrom, servprice_ExtensionTo, servrule_UniId, servrule_Name, servrule_servruletype_UniId, servrule_MainBed, servrule_ExtraBed, servrule_Day, servrule_WeekDays, servrule_Other, servrule_AdultNumber, servrule_ChildNumber, servrule_ChildCounter, servrule_EachBedWithParent, SumPrice, Amount, Selected, unittype_Unit, unittype_UniId, unittype_Night, unittype_Day, unittype_Trip, unittype_Name, unittype_Person, accomroomtype_UniId, accomroomtype_Bed, accomroomtype_ExtraBed, accomroomtype_DateHandler, transgroup_Name, accom_Name, accom_Code, client_Name, headcont_UniId, supply_Name, progserv_Name, accomcont_Free, headcount_Free, roomtype_Name}
            rowisvReservationService_B2CRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowisvReservationService_B2CRow)
            Return rowisvReservationService_B2CRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As isvReservationService_B2CDataTable = CType(MyBase.Clone,isvReservationService_B2CDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New isvReservationService_B2CDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnprogserv_prog_UniId = MyBase.Columns("progserv_prog_UniId")
            Me.columnprogserv_UniId = MyBase.Columns("progserv_UniId")
            Me.columnprogserv_Required = MyBase.Columns("progserv_Required")
            Me.columnprogserv_transgroup_UniId = MyBase.Columns("progserv_transgroup_UniId")
            Me.columnprogserv_client_TechId = MyBase.Columns("progserv_client_TechId")
            Me.columnprogserv_realizeservice_TechId = MyBase.Columns("progserv_realizeservice_TechId")
            Me.columnprogserv_Group = MyBase.Columns("progserv_Group")
            Me.columnprogserv_SubGroup = MyBase.Columns("progserv_SubGroup")
            Me.columnprogserv_NonGroup = MyBase.Columns("progserv_NonGroup")
            Me.columnprogserv_Invoiceable = MyBase.Columns("progserv_Invoiceable")
            Me.columnprogserv_Insured = MyBase.Columns("progserv_Insured")
            Me.columnprogserv_servtype_UniId = MyBase.Columns("progserv_servtype_UniId")
            Me.columnaccom_UniId = MyBase.Columns("accom_UniId")
            Me.columnprogserv_supply_UniId = MyBase.Columns("progserv_supply_UniId")
            Me.columnprogserv_headcount_UniId = MyBase.Columns("progserv_headcount_UniId")
            Me.columnservprice_DateFrom = MyBase.Columns("servprice_DateFrom")
            Me.columnservprice_DateTo = MyBase.Columns("servprice_DateTo")
            Me.columnservprice_Margin = MyBase.Columns("servprice_Margin")
            Me.columnservprice_PriceVAT = MyBase.Columns("servprice_PriceVAT")
            Me.columnservprice_PricePercentBit = MyBase.Columns("servprice_PricePercentBit")
            Me.columnservprice_PriceGross = MyBase.Columns("servprice_PriceGross")
            Me.columnservprice_PricePercent = MyBase.Columns("servprice_PricePercent")
            Me.columnservprice_brokzonename_UniId = MyBase.Columns("servprice_brokzonename_UniId")
            Me.columnservprice_Brokerage = MyBase.Columns("servprice_Brokerage")
            Me.columnservprice_brokeragepercent = MyBase.Columns("servprice_brokeragepercent")
            Me.columnservprice_brokeragepercentbit = MyBase.Columns("servprice_brokeragepercentbit")
            Me.columnservprice_SupplyPrice = MyBase.Columns("servprice_SupplyPrice")
            Me.columnservprice_UniId = MyBase.Columns("servprice_UniId")
            Me.columnservprice_pricecurr_UniId = MyBase.Columns("servprice_pricecurr_UniId")
            Me.columnservprice_supplycurr_UniId = MyBase.Columns("servprice_supplycurr_UniId")
            Me.columnservprice_Monday = MyBase.Columns("servprice_Monday")
            Me.columnservprice_Tuesday = MyBase.Columns("servprice_Tuesday")
            Me.columnservprice_Wednesday = MyBase.Columns("servprice_Wednesday")
            Me.columnservprice_Thursday = MyBase.Columns("servprice_Thursday")
            Me.columnservprice_Friday = MyBase.Columns("servprice_Friday")
            Me.columnservprice_Saturday = MyBase.Columns("servprice_Saturday")
            Me.columnservprice_Sunday = MyBase.Columns("servprice_Sunday")
            Me.columnservprice_ExtensionFrom = MyBase.Columns("servprice_ExtensionFrom")
            Me.columnservprice_ExtensionTo = MyBase.Columns("servprice_ExtensionTo")
            Me.columnservrule_UniId = MyBase.Columns("servrule_UniId")
            Me.columnservrule_Name = MyBase.Columns("servrule_Name")
            Me.columnservrule_servruletype_UniId = MyBase.Columns("servrule_servruletype_UniId")
            Me.columnservrule_MainBed = MyBase.Columns("servrule_MainBed")
            Me.columnservrule_ExtraBed = MyBase.Columns("servrule_ExtraBed")
            Me.columnservrule_Day = MyBase.Columns("servrule_Day")
            Me.columnservrule_WeekDays = MyBase.Columns("servrule_WeekDays")
            Me.columnservrule_Other = MyBase.Columns("servrule_Other")
            Me.columnservrule_AdultNumber = MyBase.Columns("servrule_AdultNumber")
            Me.columnservrule_ChildNumber = MyBase.Columns("servrule_ChildNumber")
            Me.columnservrule_ChildCounter = MyBase.Columns("servrule_ChildCounter")
            Me.columnservrule_EachBedWithParent = MyBase.Columns("servrule_EachBedWithParent")
            Me.columnSumPrice = MyBase.Columns("SumPrice")
            Me.columnAmount = MyBase.Columns("Amount")
            Me.columnSelected = MyBase.Columns("Selected")
            Me.columnunittype_Unit = MyBase.Columns("unittype_Unit")
            Me.columnunittype_UniId = MyBase.Columns("unittype_UniId")
            Me.columnunittype_Night = MyBase.Columns("unittype_Night")
            Me.columnunittype_Day = MyBase.Columns("unittype_Day")
            Me.columnunittype_Trip = MyBase.Columns("unittype_Trip")
            Me.columnunittype_Name = MyBase.Columns("unittype_Name")
            Me.columnunittype_Person = MyBase.Columns("unittype_Person")
            Me.columnaccomroomtype_UniId = MyBase.Columns("accomroomtype_UniId")
            Me.columnaccomroomtype_Bed = MyBase.Columns("accomroomtype_Bed")
            Me.columnaccomroomtype_ExtraBed = MyBase.Columns("accomroomtype_ExtraBed")
            Me.columnaccomroomtype_DateHandler = MyBase.Columns("accomroomtype_DateHandler")
            Me.columntransgroup_Name = MyBase.Columns("transgroup_Name")
            Me.columnaccom_Name = MyBase.Columns("accom_Name")
            Me.columnaccom_Code = MyBase.Columns("accom_Code")
            Me.columnclient_Name = MyBase.Columns("client_Name")
            Me.columnheadcont_UniId = MyBase.Columns("headcont_UniId")
            Me.columnsupply_Name = MyBase.Columns("supply_Name")
            Me.columnprogserv_Name = MyBase.Columns("progserv_Name")
            Me.columnaccomcont_Free = MyBase.Columns("accomcont_Free")
            Me.columnheadcount_Free = MyBase.Columns("headcount_Free")
            Me.columnroomtype_Name = MyBase.Columns("roomtype_Name")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnprogserv_prog_UniId = New Global.System.Data.DataColumn("progserv_prog_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprogserv_prog_UniId)
            Me.columnprogserv_UniId = New Global.System.Data.DataColumn("progserv_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprogserv_UniId)
            Me.columnprogserv_Required = New Global.System.Data.DataColumn("progserv_Required", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprogserv_Required)
            Me.columnprogserv_transgroup_UniId = New Global.System.Data.DataColumn("progserv_transgroup_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprogserv_transgroup_UniId)
            Me.columnprogserv_client_TechId = New Global.System.Data.DataColumn("progserv_client_TechId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprogserv_client_TechId)
            Me.columnprogserv_realizeservice_TechId = New Global.System.Data.DataColumn("progserv_realizeservice_TechId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprogserv_realizeservice_TechId)
            Me.columnprogserv_Group = New Global.System.Data.DataColumn("progserv_Group", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprogserv_Group)
            Me.columnprogserv_SubGroup = New Global.System.Data.DataColumn("progserv_SubGroup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprogserv_SubGroup)
            Me.columnprogserv_NonGroup = New Global.System.Data.DataColumn("progserv_NonGroup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprogserv_NonGroup)
            Me.columnprogserv_Invoiceable = New Global.System.Data.DataColumn("progserv_Invoiceable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprogserv_Invoiceable)
            Me.columnprogserv_Insured = New Global.System.Data.DataColumn("progserv_Insured", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprogserv_Insured)
            Me.columnprogserv_servtype_UniId = New Global.System.Data.DataColumn("progserv_servtype_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprogserv_servtype_UniId)
            Me.columnaccom_UniId = New Global.System.Data.DataColumn("accom_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaccom_UniId)
            Me.columnprogserv_supply_UniId = New Global.System.Data.DataColumn("progserv_supply_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprogserv_supply_UniId)
            Me.columnprogserv_headcount_UniId = New Global.System.Data.DataColumn("progserv_headcount_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprogserv_headcount_UniId)
            Me.columnservprice_DateFrom = New Global.System.Data.DataColumn("servprice_DateFrom", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_DateFrom)
            Me.columnservprice_DateTo = New Global.System.Data.DataColumn("servprice_DateTo", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_DateTo)
            Me.columnservprice_Margin = New Global.System.Data.DataColumn("servprice_Margin", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_Margin)
            Me.columnservprice_PriceVAT = New Global.System.Data.DataColumn("servprice_PriceVAT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_PriceVAT)
            Me.columnservprice_PricePercentBit = New Global.System.Data.DataColumn("servprice_PricePercentBit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_PricePercentBit)
            Me.columnservprice_PriceGross = New Global.System.Data.DataColumn("servprice_PriceGross", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_PriceGross)
            Me.columnservprice_PricePercent = New Global.System.Data.DataColumn("servprice_PricePercent", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_PricePercent)
            Me.columnservprice_brokzonename_UniId = New Global.System.Data.DataColumn("servprice_brokzonename_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_brokzonename_UniId)
            Me.columnservprice_Brokerage = New Global.System.Data.DataColumn("servprice_Brokerage", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_Brokerage)
            Me.columnservprice_brokeragepercent = New Global.System.Data.DataColumn("servprice_brokeragepercent", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_brokeragepercent)
            Me.columnservprice_brokeragepercentbit = New Global.System.Data.DataColumn("servprice_brokeragepercentbit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_brokeragepercentbit)
            Me.columnservprice_SupplyPrice = New Global.System.Data.DataColumn("servprice_SupplyPrice", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_SupplyPrice)
            Me.columnservprice_UniId = New Global.System.Data.DataColumn("servprice_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_UniId)
            Me.columnservprice_pricecurr_UniId = New Global.System.Data.DataColumn("servprice_pricecurr_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_pricecurr_UniId)
            Me.columnservprice_supplycurr_UniId = New Global.System.Data.DataColumn("servprice_supplycurr_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_supplycurr_UniId)
            Me.columnservprice_Monday = New Global.System.Data.DataColumn("servprice_Monday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_Monday)
            Me.columnservprice_Tuesday = New Global.System.Data.DataColumn("servprice_Tuesday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_Tuesday)
            Me.columnservprice_Wednesday = New Global.System.Data.DataColumn("servprice_Wednesday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_Wednesday)
            Me.columnservprice_Thursday = New Global.System.Data.DataColumn("servprice_Thursday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_Thursday)
            Me.columnservprice_Friday = New Global.System.Data.DataColumn("servprice_Friday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_Friday)
            Me.columnservprice_Saturday = New Global.System.Data.DataColumn("servprice_Saturday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_Saturday)
            Me.columnservprice_Sunday = New Global.System.Data.DataColumn("servprice_Sunday", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_Sunday)
            Me.columnservprice_ExtensionFrom = New Global.System.Data.DataColumn("servprice_ExtensionFrom", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_ExtensionFrom)
            Me.columnservprice_ExtensionTo = New Global.System.Data.DataColumn("servprice_ExtensionTo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservprice_ExtensionTo)
            Me.columnservrule_UniId = New Global.System.Data.DataColumn("servrule_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservrule_UniId)
            Me.columnservrule_Name = New Global.System.Data.DataColumn("servrule_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservrule_Name)
            Me.columnservrule_servruletype_UniId = New Global.System.Data.DataColumn("servrule_servruletype_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservrule_servruletype_UniId)
            Me.columnservrule_MainBed = New Global.System.Data.DataColumn("servrule_MainBed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservrule_MainBed)
            Me.columnservrule_ExtraBed = New Global.System.Data.DataColumn("servrule_ExtraBed", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservrule_ExtraBed)
            Me.columnservrule_Day = New Global.System.Data.DataColumn("servrule_Day", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservrule_Day)
            Me.columnservrule_WeekDays = New Global.System.Data.DataColumn("servrule_WeekDays", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservrule_WeekDays)
            Me.columnservrule_Other = New Global.System.Data.DataColumn("servrule_Other", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservrule_Other)
            Me.columnservrule_AdultNumber = New Global.System.Data.DataColumn("servrule_AdultNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservrule_AdultNumber)
            Me.columnservrule_ChildNumber = New Global.System.Data.DataColumn("servrule_ChildNumber", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservrule_ChildNumber)
            Me.columnservrule_ChildCounter = New Global.System.Data.DataColumn("servrule_ChildCounter", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservrule_ChildCounter)
            Me.columnservrule_EachBedWithParent = New Global.System.Data.DataColumn("servrule_EachBedWithParent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservrule_EachBedWithParent)
            Me.columnSumPrice = New Global.System.Data.DataColumn("SumPrice", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumPrice)
            Me.columnAmount = New Global.System.Data.DataColumn("Amount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAmount)
            Me.columnSelected = New Global.System.Data.DataColumn("Selected", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSelected)
            Me.columnunittype_Unit = New Global.System.Data.DataColumn("unittype_Unit", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunittype_Unit)
            Me.columnunittype_UniId = New Global.System.Data.DataColumn("unittype_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunittype_UniId)
            Me.columnunittype_Night = New Global.System.Data.DataColumn("unittype_Night", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunittype_Night)
            Me.columnunittype_Day = New Global.System.Data.DataColumn("unittype_Day", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunittype_Day)
            Me.columnunittype_Trip = New Global.System.Data.DataColumn("unittype_Trip", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunittype_Trip)
            Me.columnunittype_Name = New Global.System.Data.DataColumn("unittype_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunittype_Name)
            Me.columnunittype_Person = New Global.System.Data.DataColumn("unittype_Person", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnunittype_Person)
            Me.columnaccomroomtype_UniId = New Global.System.Data.DataColumn("accomroomtype_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaccomroomtype_UniId)
            Me.columnaccomroomtype_Bed = New Global.System.Data.DataColumn("accomroomtype_Bed", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaccomroomtype_Bed)
            Me.columnaccomroomtype_ExtraBed = New Global.System.Data.DataColumn("accomroomtype_ExtraBed", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaccomroomtype_ExtraBed)
            Me.columnaccomroomtype_DateHandler = New Global.System.Data.DataColumn("accomroomtype_DateHandler", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaccomroomtype_DateHandler)
            Me.columntransgroup_Name = New Global.System.Data.DataColumn("transgroup_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntransgroup_Name)
            Me.columnaccom_Name = New Global.System.Data.DataColumn("accom_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaccom_Name)
            Me.columnaccom_Code = New Global.System.Data.DataColumn("accom_Code", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaccom_Code)
            Me.columnclient_Name = New Global.System.Data.DataColumn("client_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnclient_Name)
            Me.columnheadcont_UniId = New Global.System.Data.DataColumn("headcont_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnheadcont_UniId)
            Me.columnsupply_Name = New Global.System.Data.DataColumn("supply_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsupply_Name)
            Me.columnprogserv_Name = New Global.System.Data.DataColumn("progserv_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnprogserv_Name)
            Me.columnaccomcont_Free = New Global.System.Data.DataColumn("accomcont_Free", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaccomcont_Free)
            Me.columnheadcount_Free = New Global.System.Data.DataColumn("headcount_Free", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnheadcount_Free)
            Me.columnroomtype_Name = New Global.System.Data.DataColumn("roomtype_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnroomtype_Name)
            Me.columnprogserv_UniId.AllowDBNull = false
            Me.columnservprice_UniId.AllowDBNull = false
            Me.columnservrule_UniId.AllowDBNull = false
            Me.columnservrule_Name.ReadOnly = true
            Me.columnSumPrice.ReadOnly = true
            Me.columnAmount.ReadOnly = true
            Me.columnSelected.ReadOnly = true
            Me.columnunittype_UniId.AllowDBNull = false
            Me.columnaccomroomtype_UniId.ReadOnly = true
            Me.columnaccomroomtype_Bed.ReadOnly = true
            Me.columnaccomroomtype_ExtraBed.ReadOnly = true
            Me.columnaccomroomtype_DateHandler.ReadOnly = true
            Me.columntransgroup_Name.ReadOnly = true
            Me.columnaccom_Name.ReadOnly = true
            Me.columnaccom_Code.ReadOnly = true
            Me.columnclient_Name.ReadOnly = true
            Me.columnheadcont_UniId.ReadOnly = true
            Me.columnsupply_Name.ReadOnly = true
            Me.columnprogserv_Name.ReadOnly = true
            Me.columnaccomcont_Free.ReadOnly = true
            Me.columnheadcount_Free.ReadOnly = true
            Me.columnroomtype_Name.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewisvReservationService_B2CRow() As isvReservationService_B2CRow
            Return CType(Me.NewRow,isvReservationService_B2CRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New isvReservationService_B2CRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(isvReservationService_B2CRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent isvReservationService_B2CRowChanged(Me, New isvReservationService_B2CRowChangeEvent(CType(e.Row,isvReservationService_B2CRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent isvReservationService_B2CRowChanging(Me, New isvReservationService_B2CRowChangeEvent(CType(e.Row,isvReservationService_B2CRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent isvReservationService_B2CRowDeleted(Me, New isvReservationService_B2CRowChangeEvent(CType(e.Row,isvReservationService_B2CRow), e.Action))
        End Sub
        
    End Class
    
End Class
