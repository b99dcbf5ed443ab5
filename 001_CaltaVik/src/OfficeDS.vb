' Holds a strongly typed office table nested in the OfficeDS data set. InitClass builds 39 typed
' columns with defaults and an auto-numbered primary key, and caches each DataColumn in a field
' that the read-only column properties, row factories and finder all read. Rows come in two ways:
' NewistOfficeRow followed by AddistOfficeRow(row), or the field-by-field AddistOfficeRow
' overload. Every row object is an istOfficeRow because NewRowFromBuilder creates it. Clone calls
' InitVars to rebind the cached fields by name so they always match the table's own columns. Each
' row change or delete goes to the base DataTable handler first and is then raised again as a
' typed event carrying the istOfficeRow.
Option Strict Off
Option Explicit On

Partial Public Class OfficeDS
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    Partial Public Class istOfficeDataTable
        Inherits Global.System.Data.TypedTableBase(Of istOfficeRow)
        
        ''' <summary>
        ''' Each column property returns the DataColumn cached by InitClass or InitVars, so it
        ''' yields Nothing if neither has run on this instance. The DebuggerNonUserCode attribute
        ''' makes the debugger step over these accessors.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property office_SmtpLoginColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoffice_SmtpLogin
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property office_SmtpPasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoffice_SmtpPassword
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property office_SmtpSubjectColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoffice_SmtpSubject
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property office_SmtpToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoffice_SmtpTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property office_DefaultPrinterNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoffice_DefaultPrinterName
            End Get
        End Property
        
        ''' <summary>
        ''' The tray is stored as free text with an empty-string default, not as a number, so how a
        ''' tray is named is left to the code that reads this column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property office_DefaultPrinterTrayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoffice_DefaultPrinterTray
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property office_BookkeepingCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoffice_BookkeepingCode
            End Get
        End Property
        
        ''' <summary>
        ''' Both insurance flag columns default to false, so a row added without setting them has
        ''' both options off.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property office_CanInsuranceFromReservationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoffice_CanInsuranceFromReservation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property office_CanCancellationInsuranceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoffice_CanCancellationInsurance
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property office_AtlasCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoffice_AtlasCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property office_EuromondialCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoffice_EuromondialCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property office_InvoiceCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoffice_InvoiceCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property office_UnionCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoffice_UnionCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property office_AmadeusCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoffice_AmadeusCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property office_BCCEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoffice_BCCEmail
            End Get
        End Property
        
        ''' <summary>
        ''' This flag defaults to false while office_BCCEmail defaults to an empty string, so a
        ''' fresh row has no blind-copy address and the flag off.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property office_BCCEmailAsSenderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnoffice_BCCEmailAsSender
            End Get
        End Property
        
        ''' <summary>
        ''' Browsable(false) keeps Count out of designer property grids. The value is the live
        ''' Rows.Count, so it still includes rows marked Deleted until their changes are accepted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        ''' <summary>
        ''' Indexes by position in Rows and throws IndexOutOfRangeException outside 0 to Count - 1.
        ''' The cast holds because NewRowFromBuilder builds every row of this table as an
        ''' istOfficeRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As istOfficeRow
            Get
                Return CType(Me.Rows(index),istOfficeRow)
            End Get
        End Property
        
        ''' <summary>
        ''' Adds a row obtained from NewistOfficeRow. Rows.Add throws if the row already belongs to
        ''' a table, or if its office_UniId duplicates an existing key under Constraint1.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddistOfficeRow(ByVal row As istOfficeRow)
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Creates, fills and appends a row in one call. The parameters follow the column order of
        ''' InitClass, except office_UniId, which has no parameter because that column numbers
        ''' itself.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddistOfficeRow( _
                    ByVal office_TechId As Integer,  _
                    ByVal office_SysActive As Boolean,  _
                    ByVal office_center_TechId As Integer,  _
                    ByVal office_Name As String,  _
                    ByVal office_PostCode As String,  _
                    ByVal office_City As String,  _
                    ByVal office_Address As String,  _
                    ByVal office_Telephone As String,  _
                    ByVal office_Fax As String,  _
                    ByVal office_Email As String,  _
                    ByVal office_Contact As String,  _
                    ByVal office_NUCode As String,  _
                    ByVal office_IATA As String,  _
                    ByVal office_Active As Boolean,  _
                    ByVal office_CRS_UniId As Integer,  _
                    ByVal office_trag_UniId As Integer,  _
                    ByVal office_PCC As String,  _
                    ByVal office_FilterFlightTickets As Boolean,  _
                    ByVal office_DefaultDiscountPercent As Integer,  _
                    ByVal office_DiscountModifiable As Boolean,  _
                    ByVal office_SmtpHost As String,  _
                    ByVal office_SmtpPort As Integer,  _
                    ByVal office_SmtpLogin As String,  _
                    ByVal office_SmtpPassword As String,  _
                    ByVal office_SmtpSubject As String,  _
                    ByVal office_SmtpTo As String,  _
                    ByVal office_DefaultPrinterName As String,  _
                    ByVal office_DefaultPrinterTray As String,  _
                    ByVal office_BookkeepingCode As String,  _
                    ByVal office_CanInsuranceFromReservation As Boolean,  _
                    ByVal office_CanCancellationInsurance As Boolean,  _
                    ByVal office_AtlasCode As String,  _
                    ByVal office_EuromondialCode As String,  _
                    ByVal office_InvoiceCode As String,  _
                    ByVal office_UnionCode As String,  _
                    ByVal office_AmadeusCode As String,  _
                    ByVal office_BCCEmail As String,  _
                    ByVal office_BCCEmailAsSender As Boolean) As istOfficeRow
            ' NewRow applies every DefaultValue and draws the next auto-increment key, so
            ' office_UniId is already set before any values are copied in.
            Dim rowistOfficeRow As istOfficeRow = CType(Me.NewRow,istOfficeRow)
            ' Position 0 is Nothing for office_UniId, and each later position maps to the column
            ' at the same index in InitClass: index 1 is office_TechId and index 38 is
            ' office_BCCEmailAsSender, 39 entries in all. Adding, removing or reordering a column
            ' in InitClass without changing this array shifts every later value into the wrong
            ' column, or makes its type conversion fail.
            Dim columnValuesArray() As Object = New Object() {Nothing, office_TechId, office_SysActive, office_center_TechId, office_Name, office_PostCode, office_City, office_Address, office_Telephone, office_Fax, office_Email, office_Contact, office_NUCode, office_IATA, office_Active, office_CRS_UniId, office_trag_UniId, office_PCC, office_FilterFlightTickets, office_DefaultDiscountPercent, office_DiscountModifiable, office_SmtpHost, office_SmtpPort, office_SmtpLogin, office_SmtpPassword, office_SmtpSubject, office_SmtpTo, office_DefaultPrinterName, office_DefaultPrinterTray, office_BookkeepingCode, office_CanInsuranceFromReservation, office_CanCancellationInsurance, office_AtlasCode, office_EuromondialCode, office_InvoiceCode, office_UnionCode, office_AmadeusCode, office_BCCEmail, office_BCCEmailAsSender}
            ' A Nothing entry in ItemArray leaves that column untouched, which keeps the key drawn
            ' by NewRow. Every other value is converted to its column's type here, so a value that
            ' cannot be converted throws before the row is added.
            rowistOfficeRow.ItemArray = columnValuesArray
            ' Adding the row enforces Constraint1. With the seed and step set in InitClass, rows
            ' added this way get keys -1, -2, -3 and so on.
            Me.Rows.Add(rowistOfficeRow)
            ' The returned row is already attached to the table, so any further edits to it raise
            ' the row-changing and row-changed events.
            Return rowistOfficeRow
        End Function
        
        ''' <summary>
        ''' Looks up a row by the primary key that Constraint1 defines in InitClass. It returns
        ''' Nothing when no row has that key, so callers must check the result before using it.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByoffice_UniId(ByVal office_UniId As Integer) As istOfficeRow
            Return CType(Me.Rows.Find(New Object() {office_UniId}),istOfficeRow)
        End Function
        
        ''' <summary>
        ''' Copies the schema, meaning columns, constraints and defaults, but no rows. Base Clone
        ''' makes its instance through CreateInstance, which is why the cast to istOfficeDataTable
        ''' holds.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As istOfficeDataTable = CType(MyBase.Clone,istOfficeDataTable)
            ' The clone owns its own DataColumn objects, so InitVars rebinds the cached column
            ' fields by name to point at them. Without this step the typed column properties of
            ' the clone would not be bound to its own columns.
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' The base DataTable calls this whenever it needs a fresh table of the same type, as in
        ''' Clone. Returning the derived class keeps typed rows and typed events on the new table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New istOfficeDataTable()
        End Function
        
        ''' <summary>
        ''' Refreshes every cached column field by looking up its name in Columns. A name missing
        ''' from the collection leaves that field Nothing, so these names must stay identical to
        ''' those created in InitClass.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnoffice_UniId = MyBase.Columns("office_UniId")
            Me.columnoffice_TechId = MyBase.Columns("office_TechId")
            Me.columnoffice_SysActive = MyBase.Columns("office_SysActive")
            Me.columnoffice_center_TechId = MyBase.Columns("office_center_TechId")
            Me.columnoffice_Name = MyBase.Columns("office_Name")
            Me.columnoffice_PostCode = MyBase.Columns("office_PostCode")
            Me.columnoffice_City = MyBase.Columns("office_City")
            Me.columnoffice_Address = MyBase.Columns("office_Address")
            Me.columnoffice_Telephone = MyBase.Columns("office_Telephone")
            Me.columnoffice_Fax = MyBase.Columns("office_Fax")
            Me.columnoffice_Email = MyBase.Columns("office_Email")
            Me.columnoffice_Contact = MyBase.Columns("office_Contact")
            Me.columnoffice_NUCode = MyBase.Columns("office_NUCode")
            Me.columnoffice_IATA = MyBase.Columns("office_IATA")
            Me.columnoffice_Active = MyBase.Columns("office_Active")
            Me.columnoffice_CRS_UniId = MyBase.Columns("office_CRS_UniId")
            Me.columnoffice_trag_UniId = MyBase.Columns("office_trag_UniId")
            Me.columnoffice_PCC = MyBase.Columns("office_PCC")
            Me.columnoffice_FilterFlightTickets = MyBase.Columns("office_FilterFlightTickets")
            Me.columnoffice_DefaultDiscountPercent = MyBase.Columns("office_DefaultDiscountPercent")
            Me.columnoffice_DiscountModifiable = MyBase.Columns("office_DiscountModifiable")
            Me.columnoffice_SmtpHost = MyBase.Columns("office_SmtpHost")
            Me.columnoffice_SmtpPort = MyBase.Columns("office_SmtpPort")
            Me.columnoffice_SmtpLogin = MyBase.Columns("office_SmtpLogin")
            Me.columnoffice_SmtpPassword = MyBase.Columns("office_SmtpPassword")
            Me.columnoffice_SmtpSubject = MyBase.Columns("office_SmtpSubject")
            Me.columnoffice_SmtpTo = MyBase.Columns("office_SmtpTo")
            Me.columnoffice_DefaultPrinterName = MyBase.Columns("office_DefaultPrinterName")
            Me.columnoffice_DefaultPrinterTray = MyBase.Columns("office_DefaultPrinterTray")
            Me.columnoffice_BookkeepingCode = MyBase.Columns("office_BookkeepingCode")
            Me.columnoffice_CanInsuranceFromReservation = MyBase.Columns("office_CanInsuranceFromReservation")
            Me.columnoffice_CanCancellationInsurance = MyBase.Columns("office_CanCancellationInsurance")
            Me.columnoffice_AtlasCode = MyBase.Columns("office_AtlasCode")
            Me.columnoffice_EuromondialCode = MyBase.Columns("office_EuromondialCode")
            Me.columnoffice_InvoiceCode = MyBase.Columns("office_InvoiceCode")
            Me.columnoffice_UnionCode = MyBase.Columns("office_UnionCode")
            Me.columnoffice_AmadeusCode = MyBase.Columns("office_AmadeusCode")
            Me.columnoffice_BCCEmail = MyBase.Columns("office_BCCEmail")
            Me.columnoffice_BCCEmailAsSender = MyBase.Columns("office_BCCEmailAsSender")
        End Sub
        
        ''' <summary>
        ''' Builds the schema: each column is created, cached in its field and added to Columns in a
        ''' fixed order that the value array in AddistOfficeRow depends on. After that, the key and
        ''' the per-column defaults are configured.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' MappingType.Element writes each column as a child element rather than an attribute
            ' when the data set is serialized to XML.
            Me.columnoffice_UniId = New Global.System.Data.DataColumn("office_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_UniId)
            Me.columnoffice_TechId = New Global.System.Data.DataColumn("office_TechId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_TechId)
            Me.columnoffice_SysActive = New Global.System.Data.DataColumn("office_SysActive", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_SysActive)
            Me.columnoffice_center_TechId = New Global.System.Data.DataColumn("office_center_TechId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_center_TechId)
            Me.columnoffice_Name = New Global.System.Data.DataColumn("office_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_Name)
            Me.columnoffice_PostCode = New Global.System.Data.DataColumn("office_PostCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_PostCode)
            Me.columnoffice_City = New Global.System.Data.DataColumn("office_City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_City)
            Me.columnoffice_Address = New Global.System.Data.DataColumn("office_Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_Address)
            Me.columnoffice_Telephone = New Global.System.Data.DataColumn("office_Telephone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_Telephone)
            Me.columnoffice_Fax = New Global.System.Data.DataColumn("office_Fax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_Fax)
            Me.columnoffice_Email = New Global.System.Data.DataColumn("office_Email", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_Email)
            Me.columnoffice_Contact = New Global.System.Data.DataColumn("office_Contact", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_Contact)
            Me.columnoffice_NUCode = New Global.System.Data.DataColumn("office_NUCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_NUCode)
            Me.columnoffice_IATA = New Global.System.Data.DataColumn("office_IATA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_IATA)
            Me.columnoffice_Active = New Global.System.Data.DataColumn("office_Active", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_Active)
            Me.columnoffice_CRS_UniId = New Global.System.Data.DataColumn("office_CRS_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_CRS_UniId)
            Me.columnoffice_trag_UniId = New Global.System.Data.DataColumn("office_trag_UniId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_trag_UniId)
            Me.columnoffice_PCC = New Global.System.Data.DataColumn("office_PCC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_PCC)
            Me.columnoffice_FilterFlightTickets = New Global.System.Data.DataColumn("office_FilterFlightTickets", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_FilterFlightTickets)
            Me.columnoffice_DefaultDiscountPercent = New Global.System.Data.DataColumn("office_DefaultDiscountPercent", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_DefaultDiscountPercent)
            Me.columnoffice_DiscountModifiable = New Global.System.Data.DataColumn("office_DiscountModifiable", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_DiscountModifiable)
            Me.columnoffice_SmtpHost = New Global.System.Data.DataColumn("office_SmtpHost", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_SmtpHost)
            Me.columnoffice_SmtpPort = New Global.System.Data.DataColumn("office_SmtpPort", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_SmtpPort)
            Me.columnoffice_SmtpLogin = New Global.System.Data.DataColumn("office_SmtpLogin", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_SmtpLogin)
            Me.columnoffice_SmtpPassword = New Global.System.Data.DataColumn("office_SmtpPassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_SmtpPassword)
            Me.columnoffice_SmtpSubject = New Global.System.Data.DataColumn("office_SmtpSubject", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_SmtpSubject)
            Me.columnoffice_SmtpTo = New Global.System.Data.DataColumn("office_SmtpTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_SmtpTo)
            Me.columnoffice_DefaultPrinterName = New Global.System.Data.DataColumn("office_DefaultPrinterName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_DefaultPrinterName)
            Me.columnoffice_DefaultPrinterTray = New Global.System.Data.DataColumn("office_DefaultPrinterTray", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_DefaultPrinterTray)
            Me.columnoffice_BookkeepingCode = New Global.System.Data.DataColumn("office_BookkeepingCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_BookkeepingCode)
            Me.columnoffice_CanInsuranceFromReservation = New Global.System.Data.DataColumn("office_CanInsuranceFromReservation", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_CanInsuranceFromReservation)
            Me.columnoffice_CanCancellationInsurance = New Global.System.Data.DataColumn("office_CanCancellationInsurance", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_CanCancellationInsurance)
            Me.columnoffice_AtlasCode = New Global.System.Data.DataColumn("office_AtlasCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_AtlasCode)
            Me.columnoffice_EuromondialCode = New Global.System.Data.DataColumn("office_EuromondialCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_EuromondialCode)
            Me.columnoffice_InvoiceCode = New Global.System.Data.DataColumn("office_InvoiceCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_InvoiceCode)
            Me.columnoffice_UnionCode = New Global.System.Data.DataColumn("office_UnionCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_UnionCode)
            Me.columnoffice_AmadeusCode = New Global.System.Data.DataColumn("office_AmadeusCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_AmadeusCode)
            Me.columnoffice_BCCEmail = New Global.System.Data.DataColumn("office_BCCEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_BCCEmail)
            Me.columnoffice_BCCEmailAsSender = New Global.System.Data.DataColumn("office_BCCEmailAsSender", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnoffice_BCCEmailAsSender)
            ' Passing true makes this unique constraint the table's primary key, which Rows.Find
            ' in FindByoffice_UniId relies on. A second row with the same office_UniId is rejected
            ' when it is added.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnoffice_UniId}, true))
            ' Seed -1 and step -1 number new rows downward: three calls to NewistOfficeRow yield
            ' keys -1, -2 and -3. A row that is created but never added still uses up its number.
            ' These locally created keys stay apart from any non-negative keys already in the
            ' table.
            Me.columnoffice_UniId.AutoIncrement = true
            Me.columnoffice_UniId.AutoIncrementSeed = -1
            Me.columnoffice_UniId.AutoIncrementStep = -1
            ' The key must never be DBNull. Because it is also read-only, assigning to it on a row
            ' already in the table throws, and Unique repeats what Constraint1 already enforces.
            Me.columnoffice_UniId.AllowDBNull = false
            Me.columnoffice_UniId.ReadOnly = true
            Me.columnoffice_UniId.Unique = true
            ' Defaults fill each column whenever NewRow creates a row, so a column the caller
            ' never sets stores these values instead of DBNull.
            Me.columnoffice_TechId.DefaultValue = CType(0,Integer)
            Me.columnoffice_SysActive.DefaultValue = CType(true,Boolean)
            ' office_center_TechId is the one integer column whose default is 1 rather than 0.
            Me.columnoffice_center_TechId.DefaultValue = CType(1,Integer)
            ' String columns default to empty strings, so a fresh row holds "" in them, never
            ' DBNull, and readers need no null check for unset text.
            Me.columnoffice_Name.DefaultValue = CType("",String)
            Me.columnoffice_PostCode.DefaultValue = CType("",String)
            Me.columnoffice_City.DefaultValue = CType("",String)
            Me.columnoffice_Address.DefaultValue = CType("",String)
            Me.columnoffice_Telephone.DefaultValue = CType("",String)
            Me.columnoffice_Fax.DefaultValue = CType("",String)
            Me.columnoffice_Email.DefaultValue = CType("",String)
            Me.columnoffice_Contact.DefaultValue = CType("",String)
            Me.columnoffice_NUCode.DefaultValue = CType("",String)
            Me.columnoffice_IATA.DefaultValue = CType("",String)
            ' office_Active and office_SysActive both default to true, so new rows start active
            ' unless the caller clears them.
            Me.columnoffice_Active.DefaultValue = CType(true,Boolean)
            Me.columnoffice_CRS_UniId.DefaultValue = CType(0,Integer)
            Me.columnoffice_trag_UniId.DefaultValue = CType(0,Integer)
            Me.columnoffice_PCC.DefaultValue = CType("",String)
            Me.columnoffice_FilterFlightTickets.DefaultValue = CType(false,Boolean)
            ' A new row starts with a discount of 0 that is modifiable, because
            ' office_DiscountModifiable below defaults to true.
            Me.columnoffice_DefaultDiscountPercent.DefaultValue = CType(0,Integer)
            Me.columnoffice_DiscountModifiable.DefaultValue = CType(true,Boolean)
            Me.columnoffice_SmtpHost.DefaultValue = CType("",String)
            ' A row whose mail settings were never set carries port 0 and empty host, login,
            ' password, subject and recipient strings. Code reading these columns sees those
            ' values, not DBNull.
            Me.columnoffice_SmtpPort.DefaultValue = CType(0,Integer)
            Me.columnoffice_SmtpLogin.DefaultValue = CType("",String)
            Me.columnoffice_SmtpPassword.DefaultValue = CType("",String)
            Me.columnoffice_SmtpSubject.DefaultValue = CType("",String)
            Me.columnoffice_SmtpTo.DefaultValue = CType("",String)
            Me.columnoffice_DefaultPrinterName.DefaultValue = CType("",String)
            Me.columnoffice_DefaultPrinterTray.DefaultValue = CType("",String)
            Me.columnoffice_BookkeepingCode.DefaultValue = CType("",String)
            Me.columnoffice_CanInsuranceFromReservation.DefaultValue = CType(false,Boolean)
            Me.columnoffice_CanCancellationInsurance.DefaultValue = CType(false,Boolean)
            Me.columnoffice_AtlasCode.DefaultValue = CType("",String)
            Me.columnoffice_EuromondialCode.DefaultValue = CType("",String)
            Me.columnoffice_InvoiceCode.DefaultValue = CType("",String)
            Me.columnoffice_UnionCode.DefaultValue = CType("",String)
            Me.columnoffice_AmadeusCode.DefaultValue = CType("",String)
            Me.columnoffice_BCCEmail.DefaultValue = CType("",String)
            Me.columnoffice_BCCEmailAsSender.DefaultValue = CType(false,Boolean)
        End Sub
        
        ''' <summary>
        ''' Returns a detached row with the defaults and a new key already applied. It is not in
        ''' Rows until passed to AddistOfficeRow(row), and the key it drew is used up either way.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewistOfficeRow() As istOfficeRow
            Return CType(Me.NewRow,istOfficeRow)
        End Function
        
        ''' <summary>
        ''' The base DataTable calls this for each row it builds, including those made by NewRow.
        ''' That is what makes every row of this table an istOfficeRow and keeps the casts in this
        ''' class valid.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New istOfficeRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base table which row type to use when it allocates typed row arrays.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(istOfficeRow)
        End Function
        
        ''' <summary>
        ''' The base handler runs first, so plain DataTable.RowChanged subscribers are told before
        ''' istOfficeRowChanged subscribers. e.Action says which change occurred, such as Add or
        ''' Change.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent istOfficeRowChanged(Me, New istOfficeRowChangeEvent(CType(e.Row,istOfficeRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' This fires before the change takes effect. An exception thrown by a handler of either
        ''' the base event or the typed event propagates to the caller and stops the edit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent istOfficeRowChanging(Me, New istOfficeRowChangeEvent(CType(e.Row,istOfficeRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' For a row that had been loaded or accepted, the row is in the Deleted state when this
        ''' fires. Reading its current values then throws, so handlers must read
        ''' DataRowVersion.Original instead.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent istOfficeRowDeleted(Me, New istOfficeRowChangeEvent(CType(e.Row,istOfficeRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' This fires while the row still holds its current values, which makes it the last point
        ''' where they can be read normally before the delete.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent istOfficeRowDeleting(Me, New istOfficeRowChangeEvent(CType(e.Row,istOfficeRow), e.Action))
        End Sub
        
    End Class
    
End Class
