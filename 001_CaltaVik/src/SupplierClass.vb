Imports System.Data
Imports System.Data.SqlClient
Imports System.Windows.Forms

''' <summary>
''' Supplier record with its supplier type row and, when one is linked, its reservation.
''' </summary>
Public Class SupplierClass
  Inherits AbstractDataClass

  Private _SupplierTypeTable As DataTable
  'A szállítóhoz kapcsolódó foglalás objektum
  Private _Reservation As ReservationClass

#Region "Public Properties"
  'Szállító tpusát tartalmaz adattábla
  Public ReadOnly Property SupplierTypeTable() As DataTable
    Get
      Return _SupplierTypeTable
    End Get
  End Property
  'Szállítóhoz kapcsolódo foglalás objektum
  Public ReadOnly Property Reservation() As ReservationClass
    Get
      ' Nothing unless RefreshFromDatabase found a positive supp_res_TechId.
      Return _Reservation
    End Get
  End Property

  'Szállító egyedi azonosítója
  Public ReadOnly Property SuppUniId() As Integer
    Get
      Return MyID
    End Get
  End Property

  'Szállító pénznemének azonosítója
  Public ReadOnly Property CurrencyUniId() As Integer
    Get
      Return MyDataTable.Rows(0).Item("supp_curr_UniId")
    End Get
  End Property

  'Szállító ára
  Public ReadOnly Property SuppPrice() As Decimal
    Get
      Return MyDataTable.Rows(0).Item("supp_Price")
    End Get
  End Property

  'Szállítók pozíciószáma
  Public ReadOnly Property SuppPositionNumber() As String
    Get
      Return MyDataTable.Rows(0).Item("supp_PositionNumber")
    End Get
  End Property

  'Szállítók száma
  Public ReadOnly Property SuppNumber() As String
    Get
      Return MyDataTable.Rows(0).Item("supp_Number")
    End Get
  End Property

  'Szállítók neve
  Public ReadOnly Property SuppName() As String
    Get
      Return MyDataTable.Rows(0).Item("supp_Name")
    End Get
  End Property

  'Szállító típusának neve
  Public ReadOnly Property SuppTypeName() As String
    Get
      ' Requires the supplier type row to exist; otherwise Rows(0) throws.
      Return _SupplierTypeTable.Rows(0).Item("supptype_Name")
    End Get
  End Property

  'Szállító foglalásának technikai azonosítója
  Public ReadOnly Property SuppResTechId() As Integer
    Get
      Return MyDataTable.Rows(0).Item("supp_res_TechId")
    End Get
  End Property

  'A fizetési módot tartalmazó mező azonosítója
  Public ReadOnly Property SuppPaymodeUniId() As Integer
    Get
      Return MyDataTable.Rows(0).Item("supp_paymode_UniId")
    End Get
  End Property
#End Region

  ''' <summary>
  ''' Osztálykonstruktor
  ''' </summary>
  ''' <param name="id">A szállítót azonosító érték</param>
  ''' <param name="sql_conn">Adatbázis kapcsolat</param>
  Public Sub New(ByVal id As Integer, ByVal sql_conn As SqlClient.SqlConnection)
    MyBase.New(id, sql_conn)
  End Sub

  ''' <summary>
  ''' A kifizetett ill. a befizetett összegeket lekérdező SQL kifejezések előállítása. 
  ''' </summary>
  ''' <param name="_in">Befizetett értéket lekérdező SQL szöveg (referencia)</param>
  ''' <param name="_out">Kifizetett összeget lekérdező SQL szöveg (referencia)</param>
  Public Overrides Sub GetPayedSumInOutSql(ByRef _in As String, ByRef _out As String)
    ' Direction is the reverse of the reservation sums: InOut=1 counts as paid out and InOut=0
    ' as paid in, for receipts carrying this supplier's id only.
    _out = "SELECT ISNULL(SUM(cashrec_PriceBase), 0) FROM istCashReceipt, istCashRegister WHERE cashrec_SysActive=1 AND cashreg_InOut=1 AND cashrec_cashreg_UniId=cashreg_UniId AND cashrec_storno=0 AND cashrec_supp_UniId=" + MyID.ToString
    _in = "SELECT ISNULL(SUM(cashrec_PriceBase), 0) FROM istCashReceipt, istCashRegister WHERE cashrec_SysActive=1 AND cashreg_InOut=0 AND cashrec_cashreg_UniId=cashreg_UniId AND cashrec_storno=0 AND cashrec_supp_UniId=" + MyID.ToString
  End Sub

  ''' <summary>
  ''' A szállítóhoz kapcsolódó adatok frissítése az adatbázisból
  ''' </summary>
  Public Overrides Sub RefreshFromDatabase()
    ' The two steps below read row 0, so a missing supplier row throws here before the type or
    ' reservation is loaded.
    MyDataTable = ExecuteReader("SELECT * FROM istSupplier WHERE supp_UniId=" + MyID.ToString)

    'A szállító típusára vonatkozó adatok lekérdezése
    _SupplierTypeTable = ExecuteReader("SELECT * FROM istSupplierType WHERE supptype_UniId=" + MyDataTable.Rows(0).Item("supp_supptype_UniId").ToString)

    'A szállítóhoz kapcsolódó foglalás objektum előállítása, ha létezik foglalás
    If MyDataTable.Rows(0).Item("supp_res_TechId") > 0 Then
      ' Shares this object's connection. When the id is not positive, the field is set to
      ' Nothing.
      _Reservation = New ReservationClass(MyDataTable.Rows(0).Item("supp_res_TechId"), SqlConn)
    Else
      _Reservation = Nothing
    End If
  End Sub
End Class
