Option Strict Off
Option Explicit On

Partial Public Class B2CXML
    Inherits Global.System.Data.DataSet
    
    Private tableistReservation As istReservationDataTable
    
    Private tableistReservationDetail As istReservationDetailDataTable
    
    Private tableistGuest As istGuestDataTable
    
    Private tableisvReservationService_B2C As isvReservationService_B2CDataTable
    
    Private tableistPositionNumberOption As istPositionNumberOptionDataTable
    
    Private tableistAccomodation As istAccomodationDataTable
    
    Private tableistAccomodationRoomType As istAccomodationRoomTypeDataTable
    
    Private tableistAccomodationSupplyType As istAccomodationSupplyTypeDataTable
    
    Private tableistTransportType As istTransportTypeDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property istReservation() As istReservationDataTable
        Get
            Return Me.tableistReservation
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property istReservationDetail() As istReservationDetailDataTable
        Get
            Return Me.tableistReservationDetail
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property istGuest() As istGuestDataTable
        Get
            Return Me.tableistGuest
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property isvReservationService_B2C() As isvReservationService_B2CDataTable
        Get
            Return Me.tableisvReservationService_B2C
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property istPositionNumberOption() As istPositionNumberOptionDataTable
        Get
            Return Me.tableistPositionNumberOption
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property istAccomodation() As istAccomodationDataTable
        Get
            Return Me.tableistAccomodation
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property istAccomodationRoomType() As istAccomodationRoomTypeDataTable
        Get
            Return Me.tableistAccomodationRoomType
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property istAccomodationSupplyType() As istAccomodationSupplyTypeDataTable
        Get
            Return Me.tableistAccomodationSupplyType
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property istTransportType() As istTransportTypeDataTable
        Get
            Return Me.tableistTransportType
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As B2CXML = CType(MyBase.Clone,B2CXML)
        cln.InitVars
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Sub InitVars()
        Me.tableistReservation = CType(MyBase.Tables("istReservation"),istReservationDataTable)
        If (Not (Me.tableistReservation) Is Nothing) Then
            Me.tableistReservation.InitVars
        End If
        Me.tableistReservationDetail = CType(MyBase.Tables("istReservationDetail"),istReservationDetailDataTable)
        If (Not (Me.tableistReservationDetail) Is Nothing) Then
            Me.tableistReservationDetail.InitVars
        End If
        Me.tableistGuest = CType(MyBase.Tables("istGuest"),istGuestDataTable)
        If (Not (Me.tableistGuest) Is Nothing) Then
            Me.tableistGuest.InitVars
        End If
        Me.tableisvReservationService_B2C = CType(MyBase.Tables("isvReservationService_B2C"),isvReservationService_B2CDataTable)
        If (Not (Me.tableisvReservationService_B2C) Is Nothing) Then
            Me.tableisvReservationService_B2C.InitVars
        End If
        Me.tableistPositionNumberOption = CType(MyBase.Tables("istPositionNumberOption"),istPositionNumberOptionDataTable)
        If (Not (Me.tableistPositionNumberOption) Is Nothing) Then
            Me.tableistPositionNumberOption.InitVars
        End If
        Me.tableistAccomodation = CType(MyBase.Tables("istAccomodation"),istAccomodationDataTable)
        If (Not (Me.tableistAccomodation) Is Nothing) Then
            Me.tableistAccomodation.InitVars
        End If
        Me.tableistAccomodationRoomType = CType(MyBase.Tables("istAccomodationRoomType"),istAccomodationRoomTypeDataTable)
        If (Not (Me.tableistAccomodationRoomType) Is Nothing) Then
            Me.tableistAccomodationRoomType.InitVars
        End If
        Me.tableistAccomodationSupplyType = CType(MyBase.Tables("istAccomodationSupplyType"),istAccomodationSupplyTypeDataTable)
        If (Not (Me.tableistAccomodationSupplyType) Is Nothing) Then
            Me.tableistAccomodationSupplyType.InitVars
        End If
        Me.tableistTransportType = CType(MyBase.Tables("istTransportType"),istTransportTypeDataTable)
        If (Not (Me.tableistTransportType) Is Nothing) Then
            Me.tableistTransportType.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "B2CXML"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/B2CXML.xsd"
        Me.EnforceConstraints = true
        Me.tableistReservation = New istReservationDataTable()
        MyBase.Tables.Add(Me.tableistReservation)
        Me.tableistReservationDetail = New istReservationDetailDataTable()
        MyBase.Tables.Add(Me.tableistReservationDetail)
        Me.tableistGuest = New istGuestDataTable()
        MyBase.Tables.Add(Me.tableistGuest)
        Me.tableisvReservationService_B2C = New isvReservationService_B2CDataTable()
        MyBase.Tables.Add(Me.tableisvReservationService_B2C)
        Me.tableistPositionNumberOption = New istPositionNumberOptionDataTable()
        MyBase.Tables.Add(Me.tableistPositionNumberOption)
        Me.tableistAccomodation = New istAccomodationDataTable()
        MyBase.Tables.Add(Me.tableistAccomodation)
        Me.tableistAccomodationRoomType = New istAccomodationRoomTypeDataTable()
        MyBase.Tables.Add(Me.tableistAccomodationRoomType)
        Me.tableistAccomodationSupplyType = New istAccomodationSupplyTypeDataTable()
        MyBase.Tables.Add(Me.tableistAccomodationSupplyType)
        Me.tableistTransportType = New istTransportTypeDataTable()
        MyBase.Tables.Add(Me.tableistTransportType)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    Public Delegate Sub istReservationRowChangeEventHandler(ByVal sender As Object, ByVal e As istReservationRowChangeEvent)
    
    Public Delegate Sub istReservationDetailRowChangeEventHandler(ByVal sender As Object, ByVal e As istReservationDetailRowChangeEvent)
    
    Public Delegate Sub istGuestRowChangeEventHandler(ByVal sender As Object, ByVal e As istGuestRowChangeEvent)
    
    Public Delegate Sub isvReservationService_B2CRowChangeEventHandler(ByVal sender As Object, ByVal e As isvReservationService_B2CRowChangeEvent)
    
    Public Delegate Sub istPositionNumberOptionRowChangeEventHandler(ByVal sender As Object, ByVal e As istPositionNumberOptionRowChangeEvent)
    
    Public Delegate Sub istAccomodationRowChangeEventHandler(ByVal sender As Object, ByVal e As istAccomodationRowChangeEvent)
    
    Public Delegate Sub istAccomodationRoomTypeRowChangeEventHandler(ByVal sender As Object, ByVal e As istAccomodationRoomTypeRowChangeEvent)
    
    Public Delegate Sub istAccomodationSupplyTypeRowChangeEventHandler(ByVal sender As Object, ByVal e As istAccomodationSupplyTypeRowChangeEvent)
    
    Public Delegate Sub istTransportTypeRowChangeEventHandler(ByVal sender As Object, ByVal e As istTransportTypeRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class istReservationDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnres_DateFrom As Global.System.Data.DataColumn
        
        Private columnres_DateTo As Global.System.Data.DataColumn
        
        Private columnres_BookingDate As Global.System.Data.DataColumn
        
        Private columnres_Adult As Global.System.Data.DataColumn
        
        Private columnres_Child As Global.System.Data.DataColumn
        
        Private columnres_Infant As Global.System.Data.DataColumn
        
        Private columnres_Price As Global.System.Data.DataColumn
        
        Private columnres_ClientName As Global.System.Data.DataColumn
        
        Private columnres_ClientPostCode As Global.System.Data.DataColumn
        
        Private columnres_ClientCity As Global.System.Data.DataColumn
        
        Private columnres_ClientAddress As Global.System.Data.DataColumn
        
        Private columnres_ClientCountry_UniId As Global.System.Data.DataColumn
        
        Private columnres_ClientPhone As Global.System.Data.DataColumn
        
        Private columnres_ClientMobile As Global.System.Data.DataColumn
        
        Private columnres_ClientFax As Global.System.Data.DataColumn
        
        Private columnres_ClientMail As Global.System.Data.DataColumn
        
        Private columnres_B2C As Global.System.Data.DataColumn
        
        Private columnres_ta_UniId As Global.System.Data.DataColumn
        
        Private columnres_CancInsPrice As Global.System.Data.DataColumn
        
        Private columnres_ClientComment As Global.System.Data.DataColumn
        
        Private columnloggedtrag_UniId As Global.System.Data.DataColumn
        
        Private columnres_PaymentMode As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "istReservation"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_DateFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_DateFrom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_DateToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_DateTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_BookingDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_BookingDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_AdultColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_Adult
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ChildColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_Child
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_InfantColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_Infant
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_Price
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ClientNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ClientName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ClientPostCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ClientPostCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ClientCityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ClientCity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ClientAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ClientAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ClientCountry_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ClientCountry_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ClientPhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ClientPhone
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ClientMobileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ClientMobile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ClientFaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ClientFax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ClientMailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ClientMail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_B2CColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_B2C
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ta_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ta_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_CancInsPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_CancInsPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_ClientCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_ClientComment
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property loggedtrag_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnloggedtrag_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property res_PaymentModeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnres_PaymentMode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As istReservationRow
            Get
                Return CType(Me.Rows(index),istReservationRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istReservationRowChanging As istReservationRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istReservationRowChanged As istReservationRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istReservationRowDeleting As istReservationRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istReservationRowDeleted As istReservationRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub AddistReservationRow(ByVal row As istReservationRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddistReservationRow(ByVal res_DateFrom As Date, ByVal res_DateTo As Date, ByVal res_BookingDate As Date, ByVal res_Adult As Integer, ByVal res_Child As Integer, ByVal res_Infant As Integer, ByVal res_Price As String, ByVal res_ClientName As String, ByVal res_ClientPostCode As String, ByVal res_ClientCity As String, ByVal res_ClientAddress As String, ByVal res_ClientCountry_UniId As Integer, ByVal res_ClientPhone As String, ByVal res_ClientMobile As String, ByVal res_ClientFax As String, ByVal res_ClientMail As String, ByVal res_B2C As String, ByVal res_ta_UniId As Integer, ByVal res_CancInsPrice As String, ByVal res_ClientComment As String, ByVal loggedtrag_UniId As Integer, ByVal res_PaymentMode As String) As istReservationRow
            Dim rowistReservationRow As istReservationRow = CType(Me.NewRow,istReservationRow)
            Dim columnValuesArray() As Object = New Object() {res_DateFrom, res_DateTo, res_BookingDate, res_Adult, res_Child, res_Infant, res_Price, res_ClientName, res_ClientPostCode, res_ClientCity, res_ClientAddress, res_ClientCountry_UniId, res_ClientPhone, res_ClientMobile, res_ClientFax, res_ClientMail, res_B2C, res_ta_UniId, res_CancInsPrice, res_ClientComment, loggedtrag_UniId, res_PaymentMode}
            rowistReservationRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowistReservationRow)
            Return rowistReservationRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As istReservationDataTable = CType(MyBase.Clone,istReservationDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New istReservationDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnres_DateFrom = MyBase.Columns("res_DateFrom")
            Me.columnres_DateTo = MyBase.Columns("res_DateTo")
            Me.columnres_BookingDate = MyBase.Columns("res_BookingDate")
            Me.columnres_Adult = MyBase.Columns("res_Adult")
            Me.columnres_Child = MyBase.Columns("res_Child")
            Me.columnres_Infant = MyBase.Columns("res_Infant")
            Me.columnres_Price = MyBase.Columns("res_Price")
            Me.columnres_ClientName = MyBase.Columns("res_ClientName")
            Me.columnres_ClientPostCode = MyBase.Columns("res_ClientPostCode")
            Me.columnres_ClientCity = MyBase.Columns("res_ClientCity")
            Me.columnres_ClientAddress = MyBase.Columns("res_ClientAddress")
            Me.columnres_ClientCountry_UniId = MyBase.Columns("res_ClientCountry_UniId")
            Me.columnres_ClientPhone = MyBase.Columns("res_ClientPhone")
            Me.columnres_ClientMobile = MyBase.Columns("res_ClientMobile")
            Me.columnres_ClientFax = MyBase.Columns("res_ClientFax")
            Me.columnres_ClientMail = MyBase.Columns("res_ClientMail")
            Me.columnres_B2C = MyBase.Columns("res_B2C")
            Me.columnres_ta_UniId = MyBase.Columns("res_ta_UniId")
            Me.columnres_CancInsPrice = MyBase.Columns("res_CancInsPrice")
            Me.columnres_ClientComment = MyBase.Columns("res_ClientComment")
            Me.columnloggedtrag_UniId = MyBase.Columns("loggedtrag_UniId")
            Me.columnres_PaymentMode = MyBase.Columns("res_PaymentMode")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnres_DateFrom = New Global.System.Data.DataColumn("res_DateFrom", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_DateFrom)
            Me.columnres_DateTo = New Global.System.Data.DataColumn("res_DateTo", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_DateTo)
            Me.columnres_BookingDate = New Global.System.Data.DataColumn("res_BookingDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_BookingDate)
            Me.columnres_Adult = New Global.System.Data.DataColumn("res_Adult", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_Adult)
            Me.columnres_Child = New Global.System.Data.DataColumn("res_Child", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_Child)
            Me.columnres_Infant = New Global.System.Data.DataColumn("res_Infant", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_Infant)
            Me.columnres_Price = New Global.System.Data.DataColumn("res_Price", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_Price)
            Me.columnres_ClientName = New Global.System.Data.DataColumn("res_ClientName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ClientName)
            Me.columnres_ClientPostCode = New Global.System.Data.DataColumn("res_ClientPostCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ClientPostCode)
            Me.columnres_ClientCity = New Global.System.Data.DataColumn("res_ClientCity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ClientCity)
            Me.columnres_ClientAddress = New Global.System.Data.DataColumn("res_ClientAddress", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ClientAddress)
            Me.columnres_ClientCountry_UniId = New Global.System.Data.DataColumn("res_ClientCountry_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ClientCountry_UniId)
            Me.columnres_ClientPhone = New Global.System.Data.DataColumn("res_ClientPhone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ClientPhone)
            Me.columnres_ClientMobile = New Global.System.Data.DataColumn("res_ClientMobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ClientMobile)
            Me.columnres_ClientFax = New Global.System.Data.DataColumn("res_ClientFax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ClientFax)
            Me.columnres_ClientMail = New Global.System.Data.DataColumn("res_ClientMail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ClientMail)
            Me.columnres_B2C = New Global.System.Data.DataColumn("res_B2C", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_B2C)
            Me.columnres_ta_UniId = New Global.System.Data.DataColumn("res_ta_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ta_UniId)
            Me.columnres_CancInsPrice = New Global.System.Data.DataColumn("res_CancInsPrice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_CancInsPrice)
            Me.columnres_ClientComment = New Global.System.Data.DataColumn("res_ClientComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_ClientComment)
            Me.columnloggedtrag_UniId = New Global.System.Data.DataColumn("loggedtrag_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnloggedtrag_UniId)
            Me.columnres_PaymentMode = New Global.System.Data.DataColumn("res_PaymentMode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnres_PaymentMode)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewistReservationRow() As istReservationRow
            Return CType(Me.NewRow,istReservationRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New istReservationRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(istReservationRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent istReservationRowChanged(Me, New istReservationRowChangeEvent(CType(e.Row,istReservationRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent istReservationRowChanging(Me, New istReservationRowChangeEvent(CType(e.Row,istReservationRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent istReservationRowDeleted(Me, New istReservationRowChangeEvent(CType(e.Row,istReservationRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent istReservationRowDeleting(Me, New istReservationRowChangeEvent(CType(e.Row,istReservationRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveistReservationRow(ByVal row As istReservationRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class istReservationDetailDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnresdet_progserv_UniId As Global.System.Data.DataColumn
        
        Private columnresdet_servprice_UniId As Global.System.Data.DataColumn
        
        Private columnresdet_accom_UniId As Global.System.Data.DataColumn
        
        Private columnresdet_transcont_UniId As Global.System.Data.DataColumn
        
        Private columnresdet_transcontback_UniId As Global.System.Data.DataColumn
        
        Private columnresdet_client_TechId As Global.System.Data.DataColumn
        
        Private columnresdet_unittype_UniId As Global.System.Data.DataColumn
        
        Private columnresdet_Room As Global.System.Data.DataColumn
        
        Private columnresdet_DateFrom As Global.System.Data.DataColumn
        
        Private columnresdet_DateTo As Global.System.Data.DataColumn
        
        Private columnresdet_Price As Global.System.Data.DataColumn
        
        Private columnresdet_PriceSum As Global.System.Data.DataColumn
        
        Private columnresdet_Amount As Global.System.Data.DataColumn
        
        Private columnresdet_Person As Global.System.Data.DataColumn
        
        Private columnresdet_Name As Global.System.Data.DataColumn
        
        Private columnservrule_UniId As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "istReservationDetail"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property resdet_progserv_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnresdet_progserv_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property resdet_servprice_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnresdet_servprice_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property resdet_accom_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnresdet_accom_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property resdet_transcont_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnresdet_transcont_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property resdet_transcontback_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnresdet_transcontback_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property resdet_client_TechIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnresdet_client_TechId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property resdet_unittype_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnresdet_unittype_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property resdet_RoomColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnresdet_Room
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property resdet_DateFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnresdet_DateFrom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property resdet_DateToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnresdet_DateTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property resdet_PriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnresdet_Price
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property resdet_PriceSumColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnresdet_PriceSum
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property resdet_AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnresdet_Amount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property resdet_PersonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnresdet_Person
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property resdet_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnresdet_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servrule_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservrule_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As istReservationDetailRow
            Get
                Return CType(Me.Rows(index),istReservationDetailRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istReservationDetailRowChanging As istReservationDetailRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istReservationDetailRowChanged As istReservationDetailRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istReservationDetailRowDeleting As istReservationDetailRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istReservationDetailRowDeleted As istReservationDetailRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub AddistReservationDetailRow(ByVal row As istReservationDetailRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddistReservationDetailRow(ByVal resdet_progserv_UniId As Integer, ByVal resdet_servprice_UniId As Integer, ByVal resdet_accom_UniId As Integer, ByVal resdet_transcont_UniId As Integer, ByVal resdet_transcontback_UniId As Integer, ByVal resdet_client_TechId As Integer, ByVal resdet_unittype_UniId As Integer, ByVal resdet_Room As Integer, ByVal resdet_DateFrom As Date, ByVal resdet_DateTo As Date, ByVal resdet_Price As Decimal, ByVal resdet_PriceSum As Decimal, ByVal resdet_Amount As Integer, ByVal resdet_Person As Integer, ByVal resdet_Name As String, ByVal servrule_UniId As String) As istReservationDetailRow
            Dim rowistReservationDetailRow As istReservationDetailRow = CType(Me.NewRow,istReservationDetailRow)
            Dim columnValuesArray() As Object = New Object() {resdet_progserv_UniId, resdet_servprice_UniId, resdet_accom_UniId, resdet_transcont_UniId, resdet_transcontback_UniId, resdet_client_TechId, resdet_unittype_UniId, resdet_Room, resdet_DateFrom, resdet_DateTo, resdet_Price, resdet_PriceSum, resdet_Amount, resdet_Person, resdet_Name, servrule_UniId}
            rowistReservationDetailRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowistReservationDetailRow)
            Return rowistReservationDetailRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As istReservationDetailDataTable = CType(MyBase.Clone,istReservationDetailDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New istReservationDetailDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnresdet_progserv_UniId = MyBase.Columns("resdet_progserv_UniId")
            Me.columnresdet_servprice_UniId = MyBase.Columns("resdet_servprice_UniId")
            Me.columnresdet_accom_UniId = MyBase.Columns("resdet_accom_UniId")
            Me.columnresdet_transcont_UniId = MyBase.Columns("resdet_transcont_UniId")
            Me.columnresdet_transcontback_UniId = MyBase.Columns("resdet_transcontback_UniId")
            Me.columnresdet_client_TechId = MyBase.Columns("resdet_client_TechId")
            Me.columnresdet_unittype_UniId = MyBase.Columns("resdet_unittype_UniId")
            Me.columnresdet_Room = MyBase.Columns("resdet_Room")
            Me.columnresdet_DateFrom = MyBase.Columns("resdet_DateFrom")
            Me.columnresdet_DateTo = MyBase.Columns("resdet_DateTo")
            Me.columnresdet_Price = MyBase.Columns("resdet_Price")
            Me.columnresdet_PriceSum = MyBase.Columns("resdet_PriceSum")
            Me.columnresdet_Amount = MyBase.Columns("resdet_Amount")
            Me.columnresdet_Person = MyBase.Columns("resdet_Person")
            Me.columnresdet_Name = MyBase.Columns("resdet_Name")
            Me.columnservrule_UniId = MyBase.Columns("servrule_UniId")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnresdet_progserv_UniId = New Global.System.Data.DataColumn("resdet_progserv_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnresdet_progserv_UniId)
            Me.columnresdet_servprice_UniId = New Global.System.Data.DataColumn("resdet_servprice_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnresdet_servprice_UniId)
            Me.columnresdet_accom_UniId = New Global.System.Data.DataColumn("resdet_accom_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnresdet_accom_UniId)
            Me.columnresdet_transcont_UniId = New Global.System.Data.DataColumn("resdet_transcont_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnresdet_transcont_UniId)
            Me.columnresdet_transcontback_UniId = New Global.System.Data.DataColumn("resdet_transcontback_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnresdet_transcontback_UniId)
            Me.columnresdet_client_TechId = New Global.System.Data.DataColumn("resdet_client_TechId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnresdet_client_TechId)
            Me.columnresdet_unittype_UniId = New Global.System.Data.DataColumn("resdet_unittype_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnresdet_unittype_UniId)
            Me.columnresdet_Room = New Global.System.Data.DataColumn("resdet_Room", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnresdet_Room)
            Me.columnresdet_DateFrom = New Global.System.Data.DataColumn("resdet_DateFrom", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnresdet_DateFrom)
            Me.columnresdet_DateTo = New Global.System.Data.DataColumn("resdet_DateTo", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnresdet_DateTo)
            Me.columnresdet_Price = New Global.System.Data.DataColumn("resdet_Price", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnresdet_Price)
            Me.columnresdet_PriceSum = New Global.System.Data.DataColumn("resdet_PriceSum", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnresdet_PriceSum)
            Me.columnresdet_Amount = New Global.System.Data.DataColumn("resdet_Amount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnresdet_Amount)
            Me.columnresdet_Person = New Global.System.Data.DataColumn("resdet_Person", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnresdet_Person)
            Me.columnresdet_Name = New Global.System.Data.DataColumn("resdet_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnresdet_Name)
            Me.columnservrule_UniId = New Global.System.Data.DataColumn("servrule_UniId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnservrule_UniId)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewistReservationDetailRow() As istReservationDetailRow
            Return CType(Me.NewRow,istReservationDetailRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New istReservationDetailRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(istReservationDetailRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent istReservationDetailRowChanged(Me, New istReservationDetailRowChangeEvent(CType(e.Row,istReservationDetailRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent istReservationDetailRowChanging(Me, New istReservationDetailRowChangeEvent(CType(e.Row,istReservationDetailRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent istReservationDetailRowDeleted(Me, New istReservationDetailRowChangeEvent(CType(e.Row,istReservationDetailRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent istReservationDetailRowDeleting(Me, New istReservationDetailRowChangeEvent(CType(e.Row,istReservationDetailRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveistReservationDetailRow(ByVal row As istReservationDetailRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class istGuestDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnistguest_Name As Global.System.Data.DataColumn
        
        Private columnistguest_Birth As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "istGuest"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property istguest_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnistguest_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property istguest_BirthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnistguest_Birth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As istGuestRow
            Get
                Return CType(Me.Rows(index),istGuestRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istGuestRowChanging As istGuestRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istGuestRowChanged As istGuestRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istGuestRowDeleting As istGuestRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istGuestRowDeleted As istGuestRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub AddistGuestRow(ByVal row As istGuestRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddistGuestRow(ByVal istguest_Name As String, ByVal istguest_Birth As Date) As istGuestRow
            Dim rowistGuestRow As istGuestRow = CType(Me.NewRow,istGuestRow)
            Dim columnValuesArray() As Object = New Object() {istguest_Name, istguest_Birth}
            rowistGuestRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowistGuestRow)
            Return rowistGuestRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As istGuestDataTable = CType(MyBase.Clone,istGuestDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New istGuestDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnistguest_Name = MyBase.Columns("istguest_Name")
            Me.columnistguest_Birth = MyBase.Columns("istguest_Birth")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnistguest_Name = New Global.System.Data.DataColumn("istguest_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnistguest_Name)
            Me.columnistguest_Birth = New Global.System.Data.DataColumn("istguest_Birth", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnistguest_Birth)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewistGuestRow() As istGuestRow
            Return CType(Me.NewRow,istGuestRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New istGuestRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(istGuestRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent istGuestRowChanged(Me, New istGuestRowChangeEvent(CType(e.Row,istGuestRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent istGuestRowChanging(Me, New istGuestRowChangeEvent(CType(e.Row,istGuestRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent istGuestRowDeleted(Me, New istGuestRowChangeEvent(CType(e.Row,istGuestRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent istGuestRowDeleting(Me, New istGuestRowChangeEvent(CType(e.Row,istGuestRow), e.Action))
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class isvReservationService_B2CDataTable
        Inherits Global.System.Data.DataTable
        
        Private columnprogserv_prog_UniId As Global.System.Data.DataColumn
        
        Private columnprogserv_UniId As Global.System.Data.DataColumn
        
        Private columnprogserv_Required As Global.System.Data.DataColumn
        
        Private columnprogserv_transgroup_UniId As Global.System.Data.DataColumn
        
        Private columnprogserv_client_TechId As Global.System.Data.DataColumn
        
        Private columnprogserv_realizeservice_TechId As Global.System.Data.DataColumn
        
        Private columnprogserv_Group As Global.System.Data.DataColumn
        
        Private columnprogserv_SubGroup As Global.System.Data.DataColumn
        
        Private columnprogserv_NonGroup As Global.System.Data.DataColumn
        
        Private columnprogserv_Invoiceable As Global.System.Data.DataColumn
        
        Private columnprogserv_Insured As Global.System.Data.DataColumn
        
        Private columnprogserv_servtype_UniId As Global.System.Data.DataColumn
        
        Private columnaccom_UniId As Global.System.Data.DataColumn
        
        Private columnprogserv_supply_UniId As Global.System.Data.DataColumn
        
        Private columnprogserv_headcount_UniId As Global.System.Data.DataColumn
        
        Private columnservprice_DateFrom As Global.System.Data.DataColumn
        
        Private columnservprice_DateTo As Global.System.Data.DataColumn
        
        Private columnservprice_Margin As Global.System.Data.DataColumn
        
        Private columnservprice_PriceVAT As Global.System.Data.DataColumn
        
        Private columnservprice_PricePercentBit As Global.System.Data.DataColumn
        
        Private columnservprice_PriceGross As Global.System.Data.DataColumn
        
        Private columnservprice_PricePercent As Global.System.Data.DataColumn
        
        Private columnservprice_brokzonename_UniId As Global.System.Data.DataColumn
        
        Private columnservprice_Brokerage As Global.System.Data.DataColumn
        
        Private columnservprice_brokeragepercent As Global.System.Data.DataColumn
        
        Private columnservprice_brokeragepercentbit As Global.System.Data.DataColumn
        
        Private columnservprice_SupplyPrice As Global.System.Data.DataColumn
        
        Private columnservprice_UniId As Global.System.Data.DataColumn
        
        Private columnservprice_pricecurr_UniId As Global.System.Data.DataColumn
        
        Private columnservprice_supplycurr_UniId As Global.System.Data.DataColumn
        
        Private columnservprice_Monday As Global.System.Data.DataColumn
        
        Private columnservprice_Tuesday As Global.System.Data.DataColumn
        
        Private columnservprice_Wednesday As Global.System.Data.DataColumn
        
        Private columnservprice_Thursday As Global.System.Data.DataColumn
        
        Private columnservprice_Friday As Global.System.Data.DataColumn
        
        Private columnservprice_Saturday As Global.System.Data.DataColumn
        
        Private columnservprice_Sunday As Global.System.Data.DataColumn
        
        Private columnservprice_ExtensionFrom As Global.System.Data.DataColumn
        
        Private columnservprice_ExtensionTo As Global.System.Data.DataColumn
        
        Private columnservrule_UniId As Global.System.Data.DataColumn
        
        Private columnservrule_Name As Global.System.Data.DataColumn
        
        Private columnservrule_servruletype_UniId As Global.System.Data.DataColumn
        
        Private columnservrule_MainBed As Global.System.Data.DataColumn
        
        Private columnservrule_ExtraBed As Global.System.Data.DataColumn
        
        Private columnservrule_Day As Global.System.Data.DataColumn
        
        Private columnservrule_WeekDays As Global.System.Data.DataColumn
        
        Private columnservrule_Other As Global.System.Data.DataColumn
        
        Private columnservrule_AdultNumber As Global.System.Data.DataColumn
        
        Private columnservrule_ChildNumber As Global.System.Data.DataColumn
        
        Private columnservrule_ChildCounter As Global.System.Data.DataColumn
        
        Private columnservrule_EachBedWithParent As Global.System.Data.DataColumn
        
        Private columnSumPrice As Global.System.Data.DataColumn
        
        Private columnAmount As Global.System.Data.DataColumn
        
        Private columnSelected As Global.System.Data.DataColumn
        
        Private columnunittype_Unit As Global.System.Data.DataColumn
        
        Private columnunittype_UniId As Global.System.Data.DataColumn
        
        Private columnunittype_Night As Global.System.Data.DataColumn
        
        Private columnunittype_Day As Global.System.Data.DataColumn
        
        Private columnunittype_Trip As Global.System.Data.DataColumn
        
        Private columnunittype_Name As Global.System.Data.DataColumn
        
        Private columnunittype_Person As Global.System.Data.DataColumn
        
        Private columnaccomroomtype_UniId As Global.System.Data.DataColumn
        
        Private columnaccomroomtype_Bed As Global.System.Data.DataColumn
        
        Private columnaccomroomtype_ExtraBed As Global.System.Data.DataColumn
        
        Private columnaccomroomtype_DateHandler As Global.System.Data.DataColumn
        
        Private columntransgroup_Name As Global.System.Data.DataColumn
        
        Private columnaccom_Name As Global.System.Data.DataColumn
        
        Private columnaccom_Code As Global.System.Data.DataColumn
        
        Private columnclient_Name As Global.System.Data.DataColumn
        
        Private columnheadcont_UniId As Global.System.Data.DataColumn
        
        Private columnsupply_Name As Global.System.Data.DataColumn
        
        Private columnprogserv_Name As Global.System.Data.DataColumn
        
        Private columnaccomcont_Free As Global.System.Data.DataColumn
        
        Private columnheadcount_Free As Global.System.Data.DataColumn
        
        Private columnroomtype_Name As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "isvReservationService_B2C"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property progserv_prog_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprogserv_prog_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property progserv_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprogserv_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property progserv_RequiredColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprogserv_Required
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property progserv_transgroup_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprogserv_transgroup_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property progserv_client_TechIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprogserv_client_TechId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property progserv_realizeservice_TechIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprogserv_realizeservice_TechId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property progserv_GroupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprogserv_Group
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property progserv_SubGroupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprogserv_SubGroup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property progserv_NonGroupColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprogserv_NonGroup
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property progserv_InvoiceableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprogserv_Invoiceable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property progserv_InsuredColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprogserv_Insured
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property progserv_servtype_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprogserv_servtype_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property accom_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaccom_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property progserv_supply_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprogserv_supply_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property progserv_headcount_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprogserv_headcount_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_DateFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_DateFrom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_DateToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_DateTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_MarginColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_Margin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_PriceVATColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_PriceVAT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_PricePercentBitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_PricePercentBit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_PriceGrossColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_PriceGross
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_PricePercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_PricePercent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_brokzonename_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_brokzonename_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_BrokerageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_Brokerage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_brokeragepercentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_brokeragepercent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_brokeragepercentbitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_brokeragepercentbit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_SupplyPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_SupplyPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_pricecurr_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_pricecurr_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_supplycurr_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_supplycurr_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_MondayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_Monday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_TuesdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_Tuesday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_WednesdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_Wednesday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_ThursdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_Thursday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_FridayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_Friday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_SaturdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_Saturday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_SundayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_Sunday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_ExtensionFromColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_ExtensionFrom
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servprice_ExtensionToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservprice_ExtensionTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servrule_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservrule_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servrule_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservrule_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servrule_servruletype_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservrule_servruletype_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servrule_MainBedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservrule_MainBed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servrule_ExtraBedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservrule_ExtraBed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servrule_DayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservrule_Day
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servrule_WeekDaysColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservrule_WeekDays
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servrule_OtherColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservrule_Other
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servrule_AdultNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservrule_AdultNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servrule_ChildNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservrule_ChildNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servrule_ChildCounterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservrule_ChildCounter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property servrule_EachBedWithParentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnservrule_EachBedWithParent
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SumPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AmountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAmount
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SelectedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSelected
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property unittype_UnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnunittype_Unit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property unittype_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnunittype_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property unittype_NightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnunittype_Night
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property unittype_DayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnunittype_Day
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property unittype_TripColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnunittype_Trip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property unittype_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnunittype_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property unittype_PersonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnunittype_Person
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property accomroomtype_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaccomroomtype_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property accomroomtype_BedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaccomroomtype_Bed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property accomroomtype_ExtraBedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaccomroomtype_ExtraBed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property accomroomtype_DateHandlerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaccomroomtype_DateHandler
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property transgroup_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntransgroup_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property accom_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaccom_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property accom_CodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaccom_Code
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property client_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnclient_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property headcont_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnheadcont_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property supply_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsupply_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property progserv_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnprogserv_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property accomcont_FreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaccomcont_Free
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property headcount_FreeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnheadcount_Free
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property roomtype_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnroomtype_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As isvReservationService_B2CRow
            Get
                Return CType(Me.Rows(index),isvReservationService_B2CRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event isvReservationService_B2CRowChanging As isvReservationService_B2CRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event isvReservationService_B2CRowChanged As isvReservationService_B2CRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event isvReservationService_B2CRowDeleting As isvReservationService_B2CRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event isvReservationService_B2CRowDeleted As isvReservationService_B2CRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub AddisvReservationService_B2CRow(ByVal row As isvReservationService_B2CRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent isvReservationService_B2CRowDeleting(Me, New isvReservationService_B2CRowChangeEvent(CType(e.Row,isvReservationService_B2CRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveisvReservationService_B2CRow(ByVal row As isvReservationService_B2CRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class istPositionNumberOptionDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnposnumop_UniId As Global.System.Data.DataColumn
        
        Private columnposnumop_Name As Global.System.Data.DataColumn
        
        Private columnposnumop_Value As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "istPositionNumberOption"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property posnumop_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnposnumop_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property posnumop_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnposnumop_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property posnumop_ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnposnumop_Value
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As istPositionNumberOptionRow
            Get
                Return CType(Me.Rows(index),istPositionNumberOptionRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istPositionNumberOptionRowChanging As istPositionNumberOptionRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istPositionNumberOptionRowChanged As istPositionNumberOptionRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istPositionNumberOptionRowDeleting As istPositionNumberOptionRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istPositionNumberOptionRowDeleted As istPositionNumberOptionRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub AddistPositionNumberOptionRow(ByVal row As istPositionNumberOptionRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddistPositionNumberOptionRow(ByVal posnumop_UniId As Integer, ByVal posnumop_Name As String, ByVal posnumop_Value As Boolean) As istPositionNumberOptionRow
            Dim rowistPositionNumberOptionRow As istPositionNumberOptionRow = CType(Me.NewRow,istPositionNumberOptionRow)
            Dim columnValuesArray() As Object = New Object() {posnumop_UniId, posnumop_Name, posnumop_Value}
            rowistPositionNumberOptionRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowistPositionNumberOptionRow)
            Return rowistPositionNumberOptionRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As istPositionNumberOptionDataTable = CType(MyBase.Clone,istPositionNumberOptionDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New istPositionNumberOptionDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnposnumop_UniId = MyBase.Columns("posnumop_UniId")
            Me.columnposnumop_Name = MyBase.Columns("posnumop_Name")
            Me.columnposnumop_Value = MyBase.Columns("posnumop_Value")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnposnumop_UniId = New Global.System.Data.DataColumn("posnumop_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnposnumop_UniId)
            Me.columnposnumop_Name = New Global.System.Data.DataColumn("posnumop_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnposnumop_Name)
            Me.columnposnumop_Value = New Global.System.Data.DataColumn("posnumop_Value", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnposnumop_Value)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewistPositionNumberOptionRow() As istPositionNumberOptionRow
            Return CType(Me.NewRow,istPositionNumberOptionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New istPositionNumberOptionRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(istPositionNumberOptionRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent istPositionNumberOptionRowChanged(Me, New istPositionNumberOptionRowChangeEvent(CType(e.Row,istPositionNumberOptionRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent istPositionNumberOptionRowChanging(Me, New istPositionNumberOptionRowChangeEvent(CType(e.Row,istPositionNumberOptionRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent istPositionNumberOptionRowDeleted(Me, New istPositionNumberOptionRowChangeEvent(CType(e.Row,istPositionNumberOptionRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent istPositionNumberOptionRowDeleting(Me, New istPositionNumberOptionRowChangeEvent(CType(e.Row,istPositionNumberOptionRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveistPositionNumberOptionRow(ByVal row As istPositionNumberOptionRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class istAccomodationDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnaccom_UniId As Global.System.Data.DataColumn
        
        Private columnaccom_Name As Global.System.Data.DataColumn
        
        Private columnaccom_resturn_UniId As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "istAccomodation"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property accom_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaccom_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property accom_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaccom_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property accom_resturn_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaccom_resturn_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As istAccomodationRow
            Get
                Return CType(Me.Rows(index),istAccomodationRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istAccomodationRowChanging As istAccomodationRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istAccomodationRowChanged As istAccomodationRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istAccomodationRowDeleting As istAccomodationRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istAccomodationRowDeleted As istAccomodationRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub AddistAccomodationRow(ByVal row As istAccomodationRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddistAccomodationRow(ByVal accom_UniId As Integer, ByVal accom_Name As String, ByVal accom_resturn_UniId As Integer) As istAccomodationRow
            Dim rowistAccomodationRow As istAccomodationRow = CType(Me.NewRow,istAccomodationRow)
            Dim columnValuesArray() As Object = New Object() {accom_UniId, accom_Name, accom_resturn_UniId}
            rowistAccomodationRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowistAccomodationRow)
            Return rowistAccomodationRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As istAccomodationDataTable = CType(MyBase.Clone,istAccomodationDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New istAccomodationDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnaccom_UniId = MyBase.Columns("accom_UniId")
            Me.columnaccom_Name = MyBase.Columns("accom_Name")
            Me.columnaccom_resturn_UniId = MyBase.Columns("accom_resturn_UniId")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnaccom_UniId = New Global.System.Data.DataColumn("accom_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaccom_UniId)
            Me.columnaccom_Name = New Global.System.Data.DataColumn("accom_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaccom_Name)
            Me.columnaccom_resturn_UniId = New Global.System.Data.DataColumn("accom_resturn_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaccom_resturn_UniId)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewistAccomodationRow() As istAccomodationRow
            Return CType(Me.NewRow,istAccomodationRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New istAccomodationRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(istAccomodationRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent istAccomodationRowChanged(Me, New istAccomodationRowChangeEvent(CType(e.Row,istAccomodationRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent istAccomodationRowChanging(Me, New istAccomodationRowChangeEvent(CType(e.Row,istAccomodationRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent istAccomodationRowDeleted(Me, New istAccomodationRowChangeEvent(CType(e.Row,istAccomodationRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent istAccomodationRowDeleting(Me, New istAccomodationRowChangeEvent(CType(e.Row,istAccomodationRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveistAccomodationRow(ByVal row As istAccomodationRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class istAccomodationRoomTypeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnaccomroomtype_UniId As Global.System.Data.DataColumn
        
        Private columnaccomroomtype_accom_UniId As Global.System.Data.DataColumn
        
        Private columnroomtype_Name As Global.System.Data.DataColumn
        
        Private columnaccomroomtype_resturn_UniId As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "istAccomodationRoomType"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property accomroomtype_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaccomroomtype_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property accomroomtype_accom_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaccomroomtype_accom_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property roomtype_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnroomtype_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property accomroomtype_resturn_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaccomroomtype_resturn_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As istAccomodationRoomTypeRow
            Get
                Return CType(Me.Rows(index),istAccomodationRoomTypeRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istAccomodationRoomTypeRowChanging As istAccomodationRoomTypeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istAccomodationRoomTypeRowChanged As istAccomodationRoomTypeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istAccomodationRoomTypeRowDeleting As istAccomodationRoomTypeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istAccomodationRoomTypeRowDeleted As istAccomodationRoomTypeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub AddistAccomodationRoomTypeRow(ByVal row As istAccomodationRoomTypeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddistAccomodationRoomTypeRow(ByVal accomroomtype_UniId As Integer, ByVal accomroomtype_accom_UniId As Integer, ByVal roomtype_Name As String, ByVal accomroomtype_resturn_UniId As Integer) As istAccomodationRoomTypeRow
            Dim rowistAccomodationRoomTypeRow As istAccomodationRoomTypeRow = CType(Me.NewRow,istAccomodationRoomTypeRow)
            Dim columnValuesArray() As Object = New Object() {accomroomtype_UniId, accomroomtype_accom_UniId, roomtype_Name, accomroomtype_resturn_UniId}
            rowistAccomodationRoomTypeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowistAccomodationRoomTypeRow)
            Return rowistAccomodationRoomTypeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As istAccomodationRoomTypeDataTable = CType(MyBase.Clone,istAccomodationRoomTypeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New istAccomodationRoomTypeDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnaccomroomtype_UniId = MyBase.Columns("accomroomtype_UniId")
            Me.columnaccomroomtype_accom_UniId = MyBase.Columns("accomroomtype_accom_UniId")
            Me.columnroomtype_Name = MyBase.Columns("roomtype_Name")
            Me.columnaccomroomtype_resturn_UniId = MyBase.Columns("accomroomtype_resturn_UniId")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnaccomroomtype_UniId = New Global.System.Data.DataColumn("accomroomtype_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaccomroomtype_UniId)
            Me.columnaccomroomtype_accom_UniId = New Global.System.Data.DataColumn("accomroomtype_accom_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaccomroomtype_accom_UniId)
            Me.columnroomtype_Name = New Global.System.Data.DataColumn("roomtype_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnroomtype_Name)
            Me.columnaccomroomtype_resturn_UniId = New Global.System.Data.DataColumn("accomroomtype_resturn_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaccomroomtype_resturn_UniId)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewistAccomodationRoomTypeRow() As istAccomodationRoomTypeRow
            Return CType(Me.NewRow,istAccomodationRoomTypeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New istAccomodationRoomTypeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(istAccomodationRoomTypeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent istAccomodationRoomTypeRowChanged(Me, New istAccomodationRoomTypeRowChangeEvent(CType(e.Row,istAccomodationRoomTypeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent istAccomodationRoomTypeRowChanging(Me, New istAccomodationRoomTypeRowChangeEvent(CType(e.Row,istAccomodationRoomTypeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent istAccomodationRoomTypeRowDeleted(Me, New istAccomodationRoomTypeRowChangeEvent(CType(e.Row,istAccomodationRoomTypeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent istAccomodationRoomTypeRowDeleting(Me, New istAccomodationRoomTypeRowChangeEvent(CType(e.Row,istAccomodationRoomTypeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveistAccomodationRoomTypeRow(ByVal row As istAccomodationRoomTypeRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class istAccomodationSupplyTypeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnaccomsupplytype_UniId As Global.System.Data.DataColumn
        
        Private columnaccomsupplytype_accom_UniId As Global.System.Data.DataColumn
        
        Private columnsupply_Name As Global.System.Data.DataColumn
        
        Private columnaccomsupplytype_resturn_UniId As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "istAccomodationSupplyType"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property accomsupplytype_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaccomsupplytype_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property accomsupplytype_accom_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaccomsupplytype_accom_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property supply_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnsupply_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property accomsupplytype_resturn_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnaccomsupplytype_resturn_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As istAccomodationSupplyTypeRow
            Get
                Return CType(Me.Rows(index),istAccomodationSupplyTypeRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istAccomodationSupplyTypeRowChanging As istAccomodationSupplyTypeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istAccomodationSupplyTypeRowChanged As istAccomodationSupplyTypeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istAccomodationSupplyTypeRowDeleting As istAccomodationSupplyTypeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istAccomodationSupplyTypeRowDeleted As istAccomodationSupplyTypeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub AddistAccomodationSupplyTypeRow(ByVal row As istAccomodationSupplyTypeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddistAccomodationSupplyTypeRow(ByVal accomsupplytype_UniId As Integer, ByVal accomsupplytype_accom_UniId As Integer, ByVal supply_Name As String, ByVal accomsupplytype_resturn_UniId As Integer) As istAccomodationSupplyTypeRow
            Dim rowistAccomodationSupplyTypeRow As istAccomodationSupplyTypeRow = CType(Me.NewRow,istAccomodationSupplyTypeRow)
            Dim columnValuesArray() As Object = New Object() {accomsupplytype_UniId, accomsupplytype_accom_UniId, supply_Name, accomsupplytype_resturn_UniId}
            rowistAccomodationSupplyTypeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowistAccomodationSupplyTypeRow)
            Return rowistAccomodationSupplyTypeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As istAccomodationSupplyTypeDataTable = CType(MyBase.Clone,istAccomodationSupplyTypeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New istAccomodationSupplyTypeDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnaccomsupplytype_UniId = MyBase.Columns("accomsupplytype_UniId")
            Me.columnaccomsupplytype_accom_UniId = MyBase.Columns("accomsupplytype_accom_UniId")
            Me.columnsupply_Name = MyBase.Columns("supply_Name")
            Me.columnaccomsupplytype_resturn_UniId = MyBase.Columns("accomsupplytype_resturn_UniId")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnaccomsupplytype_UniId = New Global.System.Data.DataColumn("accomsupplytype_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaccomsupplytype_UniId)
            Me.columnaccomsupplytype_accom_UniId = New Global.System.Data.DataColumn("accomsupplytype_accom_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaccomsupplytype_accom_UniId)
            Me.columnsupply_Name = New Global.System.Data.DataColumn("supply_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnsupply_Name)
            Me.columnaccomsupplytype_resturn_UniId = New Global.System.Data.DataColumn("accomsupplytype_resturn_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnaccomsupplytype_resturn_UniId)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewistAccomodationSupplyTypeRow() As istAccomodationSupplyTypeRow
            Return CType(Me.NewRow,istAccomodationSupplyTypeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New istAccomodationSupplyTypeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(istAccomodationSupplyTypeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent istAccomodationSupplyTypeRowChanged(Me, New istAccomodationSupplyTypeRowChangeEvent(CType(e.Row,istAccomodationSupplyTypeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent istAccomodationSupplyTypeRowChanging(Me, New istAccomodationSupplyTypeRowChangeEvent(CType(e.Row,istAccomodationSupplyTypeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent istAccomodationSupplyTypeRowDeleted(Me, New istAccomodationSupplyTypeRowChangeEvent(CType(e.Row,istAccomodationSupplyTypeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent istAccomodationSupplyTypeRowDeleting(Me, New istAccomodationSupplyTypeRowChangeEvent(CType(e.Row,istAccomodationSupplyTypeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveistAccomodationSupplyTypeRow(ByVal row As istAccomodationSupplyTypeRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class istTransportTypeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columntranstype_UniId As Global.System.Data.DataColumn
        
        Private columntranstype_Name As Global.System.Data.DataColumn
        
        Private columntranstype_resturn_UniId As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "istTransportType"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property transtype_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntranstype_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property transtype_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntranstype_Name
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property transtype_resturn_UniIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntranstype_resturn_UniId
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As istTransportTypeRow
            Get
                Return CType(Me.Rows(index),istTransportTypeRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istTransportTypeRowChanging As istTransportTypeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istTransportTypeRowChanged As istTransportTypeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istTransportTypeRowDeleting As istTransportTypeRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event istTransportTypeRowDeleted As istTransportTypeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub AddistTransportTypeRow(ByVal row As istTransportTypeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddistTransportTypeRow(ByVal transtype_UniId As Integer, ByVal transtype_Name As String, ByVal transtype_resturn_UniId As Integer) As istTransportTypeRow
            Dim rowistTransportTypeRow As istTransportTypeRow = CType(Me.NewRow,istTransportTypeRow)
            Dim columnValuesArray() As Object = New Object() {transtype_UniId, transtype_Name, transtype_resturn_UniId}
            rowistTransportTypeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowistTransportTypeRow)
            Return rowistTransportTypeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As istTransportTypeDataTable = CType(MyBase.Clone,istTransportTypeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New istTransportTypeDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columntranstype_UniId = MyBase.Columns("transtype_UniId")
            Me.columntranstype_Name = MyBase.Columns("transtype_Name")
            Me.columntranstype_resturn_UniId = MyBase.Columns("transtype_resturn_UniId")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columntranstype_UniId = New Global.System.Data.DataColumn("transtype_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntranstype_UniId)
            Me.columntranstype_Name = New Global.System.Data.DataColumn("transtype_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntranstype_Name)
            Me.columntranstype_resturn_UniId = New Global.System.Data.DataColumn("transtype_resturn_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntranstype_resturn_UniId)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewistTransportTypeRow() As istTransportTypeRow
            Return CType(Me.NewRow,istTransportTypeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New istTransportTypeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(istTransportTypeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent istTransportTypeRowChanged(Me, New istTransportTypeRowChangeEvent(CType(e.Row,istTransportTypeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent istTransportTypeRowChanging(Me, New istTransportTypeRowChangeEvent(CType(e.Row,istTransportTypeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent istTransportTypeRowDeleted(Me, New istTransportTypeRowChangeEvent(CType(e.Row,istTransportTypeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent istTransportTypeRowDeleting(Me, New istTransportTypeRowChangeEvent(CType(e.Row,istTransportTypeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveistTransportTypeRow(ByVal row As istTransportTypeRow)
            Me.Rows.Remove(row)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class istGuestRow
        Inherits Global.System.Data.DataRow
        
        Private tableistGuest As istGuestDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableistGuest = CType(Me.Table,istGuestDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property istguest_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableistGuest.istguest_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'istguest_Name' in table 'istGuest' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistGuest.istguest_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property istguest_Birth() As Date
            Get
                Try 
                    Return CType(Me(Me.tableistGuest.istguest_BirthColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'istguest_Birth' in table 'istGuest' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistGuest.istguest_BirthColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class isvReservationService_B2CRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property progserv_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.progserv_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'progserv_Name' in table 'isvReservationService_B2C' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.progserv_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property accomcont_Free() As String
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.accomcont_FreeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'accomcont_Free' in table 'isvReservationService_B2C' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.accomcont_FreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property headcount_Free() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.headcount_FreeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'headcount_Free' in table 'isvReservationService_B2C' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.headcount_FreeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property roomtype_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableisvReservationService_B2C.roomtype_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'roomtype_Name' in table 'isvReservationService_B2C' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableisvReservationService_B2C.roomtype_NameColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class istPositionNumberOptionRow
        Inherits Global.System.Data.DataRow
        
        Private tableistPositionNumberOption As istPositionNumberOptionDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableistPositionNumberOption = CType(Me.Table,istPositionNumberOptionDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property posnumop_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistPositionNumberOption.posnumop_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'posnumop_UniId' in table 'istPositionNumberOption' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistPositionNumberOption.posnumop_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property posnumop_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableistPositionNumberOption.posnumop_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'posnumop_Name' in table 'istPositionNumberOption' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistPositionNumberOption.posnumop_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property posnumop_Value() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableistPositionNumberOption.posnumop_ValueColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'posnumop_Value' in table 'istPositionNumberOption' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistPositionNumberOption.posnumop_ValueColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class istAccomodationRow
        Inherits Global.System.Data.DataRow
        
        Private tableistAccomodation As istAccomodationDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableistAccomodation = CType(Me.Table,istAccomodationDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property accom_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistAccomodation.accom_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'accom_UniId' in table 'istAccomodation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistAccomodation.accom_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property accom_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableistAccomodation.accom_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'accom_Name' in table 'istAccomodation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistAccomodation.accom_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property accom_resturn_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistAccomodation.accom_resturn_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'accom_resturn_UniId' in table 'istAccomodation' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistAccomodation.accom_resturn_UniIdColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class istAccomodationRoomTypeRow
        Inherits Global.System.Data.DataRow
        
        Private tableistAccomodationRoomType As istAccomodationRoomTypeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableistAccomodationRoomType = CType(Me.Table,istAccomodationRoomTypeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property accomroomtype_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistAccomodationRoomType.accomroomtype_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'accomroomtype_UniId' in table 'istAccomodationRoomType' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistAccomodationRoomType.accomroomtype_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property accomroomtype_accom_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistAccomodationRoomType.accomroomtype_accom_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'accomroomtype_accom_UniId' in table 'istAccomodationRoomType' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistAccomodationRoomType.accomroomtype_accom_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property roomtype_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableistAccomodationRoomType.roomtype_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'roomtype_Name' in table 'istAccomodationRoomType' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistAccomodationRoomType.roomtype_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property accomroomtype_resturn_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistAccomodationRoomType.accomroomtype_resturn_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'accomroomtype_resturn_UniId' in table 'istAccomodationRoomType' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistAccomodationRoomType.accomroomtype_resturn_UniIdColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class istAccomodationSupplyTypeRow
        Inherits Global.System.Data.DataRow
        
        Private tableistAccomodationSupplyType As istAccomodationSupplyTypeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableistAccomodationSupplyType = CType(Me.Table,istAccomodationSupplyTypeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property accomsupplytype_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistAccomodationSupplyType.accomsupplytype_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'accomsupplytype_UniId' in table 'istAccomodationSupplyType' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistAccomodationSupplyType.accomsupplytype_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property accomsupplytype_accom_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistAccomodationSupplyType.accomsupplytype_accom_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'accomsupplytype_accom_UniId' in table 'istAccomodationSupplyType' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistAccomodationSupplyType.accomsupplytype_accom_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property supply_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableistAccomodationSupplyType.supply_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'supply_Name' in table 'istAccomodationSupplyType' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistAccomodationSupplyType.supply_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property accomsupplytype_resturn_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistAccomodationSupplyType.accomsupplytype_resturn_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'accomsupplytype_resturn_UniId' in table 'istAccomodationSupplyType' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistAccomodationSupplyType.accomsupplytype_resturn_UniIdColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class istTransportTypeRow
        Inherits Global.System.Data.DataRow
        
        Private tableistTransportType As istTransportTypeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableistTransportType = CType(Me.Table,istTransportTypeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property transtype_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistTransportType.transtype_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'transtype_UniId' in table 'istTransportType' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistTransportType.transtype_UniIdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property transtype_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableistTransportType.transtype_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'transtype_Name' in table 'istTransportType' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistTransportType.transtype_NameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property transtype_resturn_UniId() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableistTransportType.transtype_resturn_UniIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'transtype_resturn_UniId' in table 'istTransportType' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableistTransportType.transtype_resturn_UniIdColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class istReservationRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As istReservationRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As istReservationRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As istReservationRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class istReservationDetailRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As istReservationDetailRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As istReservationDetailRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As istReservationDetailRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class istGuestRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As istGuestRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As istGuestRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As istGuestRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class isvReservationService_B2CRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As isvReservationService_B2CRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As isvReservationService_B2CRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As isvReservationService_B2CRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class istPositionNumberOptionRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As istPositionNumberOptionRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As istPositionNumberOptionRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As istPositionNumberOptionRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class istAccomodationRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As istAccomodationRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As istAccomodationRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As istAccomodationRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class istAccomodationRoomTypeRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As istAccomodationRoomTypeRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As istAccomodationRoomTypeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As istAccomodationRoomTypeRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class istAccomodationSupplyTypeRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As istAccomodationSupplyTypeRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As istAccomodationSupplyTypeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As istAccomodationSupplyTypeRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class istTransportTypeRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As istTransportTypeRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As istTransportTypeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As istTransportTypeRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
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
