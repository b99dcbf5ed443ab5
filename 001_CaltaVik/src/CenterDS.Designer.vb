Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("CenterDS"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class CenterDS
    Inherits Global.System.Data.DataSet
    
    Private tableistCurrency As istCurrencyDataTable
    
    Private tableistBookKeeper As istBookKeeperDataTable
    
    Private tableistBankAccount As istBankAccountDataTable
    
    Private tableistCenter As istCenterDataTable
    
    Private tableistTravelAgency As istTravelAgencyDataTable
    
    Private tableistInvoiceType As istInvoiceTypeDataTable
    
    Private tableistRealizeService As istRealizeServiceDataTable
    
    Private tableistPretence As istPretenceDataTable
    
    Private tableistTokenStatus As istTokenStatusDataTable
    
    Private tableistOffice As istOfficeDataTable
    
    Private tableistUser As istUserDataTable
    
    Private tableistPaymentMode As istPaymentModeDataTable
    
    Private tableCertificates As CertificatesDataTable
    
    Private tableInvoiceSupplierFilterDate As InvoiceSupplierFilterDateDataTable
    
    Private tableFapadPassengerFrom As FapadPassengerFromDataTable
    
    Private tableComPorts As ComPortsDataTable
    
    Private tableistMedia As istMediaDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("istCurrency")) Is Nothing) Then
                MyBase.Tables.Add(New istCurrencyDataTable(ds.Tables("istCurrency")))
            End If
            If (Not (ds.Tables("istBookKeeper")) Is Nothing) Then
                MyBase.Tables.Add(New istBookKeeperDataTable(ds.Tables("istBookKeeper")))
            End If
            If (Not (ds.Tables("istBankAccount")) Is Nothing) Then
                MyBase.Tables.Add(New istBankAccountDataTable(ds.Tables("istBankAccount")))
            End If
            If (Not (ds.Tables("istCenter")) Is Nothing) Then
                MyBase.Tables.Add(New istCenterDataTable(ds.Tables("istCenter")))
            End If
            If (Not (ds.Tables("istTravelAgency")) Is Nothing) Then
                MyBase.Tables.Add(New istTravelAgencyDataTable(ds.Tables("istTravelAgency")))
            End If
            If (Not (ds.Tables("istInvoiceType")) Is Nothing) Then
                MyBase.Tables.Add(New istInvoiceTypeDataTable(ds.Tables("istInvoiceType")))
            End If
            If (Not (ds.Tables("istRealizeService")) Is Nothing) Then
                MyBase.Tables.Add(New istRealizeServiceDataTable(ds.Tables("istRealizeService")))
            End If
            If (Not (ds.Tables("istPretence")) Is Nothing) Then
                MyBase.Tables.Add(New istPretenceDataTable(ds.Tables("istPretence")))
            End If
            If (Not (ds.Tables("istTokenStatus")) Is Nothing) Then
                MyBase.Tables.Add(New istTokenStatusDataTable(ds.Tables("istTokenStatus")))
            End If
            If (Not (ds.Tables("istOffice")) Is Nothing) Then
                MyBase.Tables.Add(New istOfficeDataTable(ds.Tables("istOffice")))
            End If
            If (Not (ds.Tables("istUser")) Is Nothing) Then
                MyBase.Tables.Add(New istUserDataTable(ds.Tables("istUser")))
            End If
            If (Not (ds.Tables("istPaymentMode")) Is Nothing) Then
                MyBase.Tables.Add(New istPaymentModeDataTable(ds.Tables("istPaymentMode")))
            End If
            If (Not (ds.Tables("Certificates")) Is Nothing) Then
                MyBase.Tables.Add(New CertificatesDataTable(ds.Tables("Certificates")))
            End If
            If (Not (ds.Tables("InvoiceSupplierFilterDate")) Is Nothing) Then
                MyBase.Tables.Add(New InvoiceSupplierFilterDateDataTable(ds.Tables("InvoiceSupplierFilterDate")))
            End If
            If (Not (ds.Tables("FapadPassengerFrom")) Is Nothing) Then
                MyBase.Tables.Add(New FapadPassengerFromDataTable(ds.Tables("FapadPassengerFrom")))
            End If
            If (Not (ds.Tables("ComPorts")) Is Nothing) Then
                MyBase.Tables.Add(New ComPortsDataTable(ds.Tables("ComPorts")))
            End If
            If (Not (ds.Tables("istMedia")) Is Nothing) Then
                MyBase.Tables.Add(New istMediaDataTable(ds.Tables("istMedia")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property istCurrency() As istCurrencyDataTable
        Get
            Return Me.tableistCurrency
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property istBookKeeper() As istBookKeeperDataTable
        Get
            Return Me.tableistBookKeeper
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property istBankAccount() As istBankAccountDataTable
        Get
            Return Me.tableistBankAccount
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property istCenter() As istCenterDataTable
        Get
            Return Me.tableistCenter
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property istTravelAgency() As istTravelAgencyDataTable
        Get
            Return Me.tableistTravelAgency
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property istInvoiceType() As istInvoiceTypeDataTable
        Get
            Return Me.tableistInvoiceType
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property istRealizeService() As istRealizeServiceDataTable
        Get
            Return Me.tableistRealizeService
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property istPretence() As istPretenceDataTable
        Get
            Return Me.tableistPretence
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property istTokenStatus() As istTokenStatusDataTable
        Get
            Return Me.tableistTokenStatus
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property istOffice() As istOfficeDataTable
        Get
            Return Me.tableistOffice
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property istUser() As istUserDataTable
        Get
            Return Me.tableistUser
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property istPaymentMode() As istPaymentModeDataTable
        Get
            Return Me.tableistPaymentMode
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Certificates() As CertificatesDataTable
        Get
            Return Me.tableCertificates
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property InvoiceSupplierFilterDate() As InvoiceSupplierFilterDateDataTable
        Get
            Return Me.tableInvoiceSupplierFilterDate
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FapadPassengerFrom() As FapadPassengerFromDataTable
        Get
            Return Me.tableFapadPassengerFrom
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ComPorts() As ComPortsDataTable
        Get
            Return Me.tableComPorts
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property istMedia() As istMediaDataTable
        Get
            Return Me.tableistMedia
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As CenterDS = CType(MyBase.Clone,CenterDS)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("istCurrency")) Is Nothing) Then
                MyBase.Tables.Add(New istCurrencyDataTable(ds.Tables("istCurrency")))
            End If
            If (Not (ds.Tables("istBookKeeper")) Is Nothing) Then
                MyBase.Tables.Add(New istBookKeeperDataTable(ds.Tables("istBookKeeper")))
            End If
            If (Not (ds.Tables("istBankAccount")) Is Nothing) Then
                MyBase.Tables.Add(New istBankAccountDataTable(ds.Tables("istBankAccount")))
            End If
            If (Not (ds.Tables("istCenter")) Is Nothing) Then
                MyBase.Tables.Add(New istCenterDataTable(ds.Tables("istCenter")))
            End If
            If (Not (ds.Tables("istTravelAgency")) Is Nothing) Then
                MyBase.Tables.Add(New istTravelAgencyDataTable(ds.Tables("istTravelAgency")))
            End If
            If (Not (ds.Tables("istInvoiceType")) Is Nothing) Then
                MyBase.Tables.Add(New istInvoiceTypeDataTable(ds.Tables("istInvoiceType")))
            End If
            If (Not (ds.Tables("istRealizeService")) Is Nothing) Then
                MyBase.Tables.Add(New istRealizeServiceDataTable(ds.Tables("istRealizeService")))
            End If
            If (Not (ds.Tables("istPretence")) Is Nothing) Then
                MyBase.Tables.Add(New istPretenceDataTable(ds.Tables("istPretence")))
            End If
            If (Not (ds.Tables("istTokenStatus")) Is Nothing) Then
                MyBase.Tables.Add(New istTokenStatusDataTable(ds.Tables("istTokenStatus")))
            End If
            If (Not (ds.Tables("istOffice")) Is Nothing) Then
                MyBase.Tables.Add(New istOfficeDataTable(ds.Tables("istOffice")))
            End If
            If (Not (ds.Tables("istUser")) Is Nothing) Then
                MyBase.Tables.Add(New istUserDataTable(ds.Tables("istUser")))
            End If
            If (Not (ds.Tables("istPaymentMode")) Is Nothing) Then
                MyBase.Tables.Add(New istPaymentModeDataTable(ds.Tables("istPaymentMode")))
            End If
            If (Not (ds.Tables("Certificates")) Is Nothing) Then
                MyBase.Tables.Add(New CertificatesDataTable(ds.Tables("Certificates")))
            End If
            If (Not (ds.Tables("InvoiceSupplierFilterDate")) Is Nothing) Then
                MyBase.Tables.Add(New InvoiceSupplierFilterDateDataTable(ds.Tables("InvoiceSupplierFilterDate")))
            End If
            If (Not (ds.Tables("FapadPassengerFrom")) Is Nothing) Then
                MyBase.Tables.Add(New FapadPassengerFromDataTable(ds.Tables("FapadPassengerFrom")))
            End If
            If (Not (ds.Tables("ComPorts")) Is Nothing) Then
                MyBase.Tables.Add(New ComPortsDataTable(ds.Tables("ComPorts")))
            End If
            If (Not (ds.Tables("istMedia")) Is Nothing) Then
                MyBase.Tables.Add(New istMediaDataTable(ds.Tables("istMedia")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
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
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableistCurrency = CType(MyBase.Tables("istCurrency"),istCurrencyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableistCurrency) Is Nothing) Then
                Me.tableistCurrency.InitVars
            End If
        End If
        Me.tableistBookKeeper = CType(MyBase.Tables("istBookKeeper"),istBookKeeperDataTable)
        If (initTable = true) Then
            If (Not (Me.tableistBookKeeper) Is Nothing) Then
                Me.tableistBookKeeper.InitVars
            End If
        End If
        Me.tableistBankAccount = CType(MyBase.Tables("istBankAccount"),istBankAccountDataTable)
        If (initTable = true) Then
            If (Not (Me.tableistBankAccount) Is Nothing) Then
                Me.tableistBankAccount.InitVars
            End If
        End If
        Me.tableistCenter = CType(MyBase.Tables("istCenter"),istCenterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableistCenter) Is Nothing) Then
                Me.tableistCenter.InitVars
            End If
        End If
        Me.tableistTravelAgency = CType(MyBase.Tables("istTravelAgency"),istTravelAgencyDataTable)
        If (initTable = true) Then
            If (Not (Me.tableistTravelAgency) Is Nothing) Then
                Me.tableistTravelAgency.InitVars
            End If
        End If
        Me.tableistInvoiceType = CType(MyBase.Tables("istInvoiceType"),istInvoiceTypeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableistInvoiceType) Is Nothing) Then
                Me.tableistInvoiceType.InitVars
            End If
        End If
        Me.tableistRealizeService = CType(MyBase.Tables("istRealizeService"),istRealizeServiceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableistRealizeService) Is Nothing) Then
                Me.tableistRealizeService.InitVars
            End If
        End If
        Me.tableistPretence = CType(MyBase.Tables("istPretence"),istPretenceDataTable)
        If (initTable = true) Then
            If (Not (Me.tableistPretence) Is Nothing) Then
                Me.tableistPretence.InitVars
            End If
        End If
        Me.tableistTokenStatus = CType(MyBase.Tables("istTokenStatus"),istTokenStatusDataTable)
        If (initTable = true) Then
            If (Not (Me.tableistTokenStatus) Is Nothing) Then
                Me.tableistTokenStatus.InitVars
            End If
        End If
        Me.tableistOffice = CType(MyBase.Tables("istOffice"),istOfficeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableistOffice) Is Nothing) Then
                Me.tableistOffice.InitVars
            End If
        End If
        Me.tableistUser = CType(MyBase.Tables("istUser"),istUserDataTable)
        If (initTable = true) Then
            If (Not (Me.tableistUser) Is Nothing) Then
                Me.tableistUser.InitVars
            End If
        End If
        Me.tableistPaymentMode = CType(MyBase.Tables("istPaymentMode"),istPaymentModeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableistPaymentMode) Is Nothing) Then
                Me.tableistPaymentMode.InitVars
            End If
        End If
        Me.tableCertificates = CType(MyBase.Tables("Certificates"),CertificatesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCertificates) Is Nothing) Then
                Me.tableCertificates.InitVars
            End If
        End If
        Me.tableInvoiceSupplierFilterDate = CType(MyBase.Tables("InvoiceSupplierFilterDate"),InvoiceSupplierFilterDateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInvoiceSupplierFilterDate) Is Nothing) Then
                Me.tableInvoiceSupplierFilterDate.InitVars
            End If
        End If
        Me.tableFapadPassengerFrom = CType(MyBase.Tables("FapadPassengerFrom"),FapadPassengerFromDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFapadPassengerFrom) Is Nothing) Then
                Me.tableFapadPassengerFrom.InitVars
            End If
        End If
        Me.tableComPorts = CType(MyBase.Tables("ComPorts"),ComPortsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComPorts) Is Nothing) Then
                Me.tableComPorts.InitVars
            End If
        End If
        Me.tableistMedia = CType(MyBase.Tables("istMedia"),istMediaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableistMedia) Is Nothing) Then
                Me.tableistMedia.InitVars
            End If
        End If
    End Sub
    
End Class
