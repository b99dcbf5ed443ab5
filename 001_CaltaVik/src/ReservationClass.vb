Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' Foglalás adatok kezelésére szolgáló osztály
''' </summary>
Public Class ReservationClass
  Inherits AbstractDataClass
  'Foglalás kliens adatai
  Private _ClientTable As System.Data.DataTable
  'Foglalás utasai
  Private _PassengerTable As System.Data.DataTable
  'Foglalás részletezése
  Private _ResDetailTable As System.Data.DataTable
  'Foglalás típusa
  Private _ReservationType As Short
  'Leírja, ha a fizetés felül van volva
  Private _ReservationOppressable As Boolean

#Region "Public Properties"
  Public ReadOnly Property PassengerTable() As System.Data.DataTable
    Get
      Return _PassengerTable
    End Get
  End Property

  'Foglalás technikai azonosítója
  Public ReadOnly Property ResTechId() As Integer
    Get
      Return MyID
    End Get
  End Property

  'Foglalás kezdő dátuma
  Public ReadOnly Property ResDateFrom() As Date
    Get
      ' Like the other row-based properties, this reads row 0 of MyDataTable, so the reservation
      ' must be loaded and active or the access throws. .Date drops the time, leaving only the
      ' calendar day.
      Return CType(MyDataTable.Rows(0).Item("res_DateFrom"), Date).Date
    End Get
  End Property

  'Foglalás vég dátuma
  Public ReadOnly Property ResDateTo() As Date
    Get
      Return CType(MyDataTable.Rows(0).Item("res_DateTo"), Date).Date
    End Get
  End Property

  'Foglalás sorszám
  Public ReadOnly Property ResNumber() As String
    Get
      ' Joins number and sub-number with a slash, for example "1024" and "3" give "1024/3".
      Return (MyDataTable.Rows(0).Item("res_Number") + "/" + MyDataTable.Rows(0).Item("res_SubNumber"))
    End Get
  End Property

  'Foglalás pozíciószámának adatai
  Public ReadOnly Property PositionNumber() As String
    Get
      Return (MyDataTable.Rows(0).Item("res_PositionNumber"))
    End Get
  End Property

  'Foglalás pénznemének azonosítója
  Public ReadOnly Property CurrencyUniId() As Integer
    Get
      Return MyDataTable.Rows(0).Item("res_curr_UniId")
    End Get
  End Property

  'Foglalás ára
  Public ReadOnly Property ResPrice() As Decimal
    Get
      Return MyDataTable.Rows(0).Item("res_Price")
    End Get
  End Property

  'Turista közvetítő közvetítői jutaléka
  Public ReadOnly Property ResBrokerage() As Decimal
    Get
      Return MyDataTable.Rows(0).Item("res_Brokerage")
    End Get
  End Property

  'Foglalás kliens nevének adatai
  Public ReadOnly Property ClientName() As String
    Get
      Return MyDataTable.Rows(0).Item("res_ClientName")
    End Get
  End Property

  'Foglalás kliens postai irányítószámának adatai
  Public ReadOnly Property ClientPostCode() As String
    Get
      Return MyDataTable.Rows(0).Item("res_ClientPostCode")
    End Get
  End Property

  'Foglalás kliens városának adatai
  Public ReadOnly Property ClientCity() As String
    Get
      Return MyDataTable.Rows(0).Item("res_ClientCity")
    End Get
  End Property

  'Foglalás kliensének lakcíme
  Public ReadOnly Property ClientAddress() As String
    Get
      Return MyDataTable.Rows(0).Item("res_ClientAddress")
    End Get
  End Property

  'Foglalás kliensének országának azonosítója
  Public ReadOnly Property ClientCountryUniId() As Integer
    Get
      Return MyDataTable.Rows(0).Item("res_ClientCountry_UniId")
    End Get
  End Property

  'Foglalás típusa
  Public ReadOnly Property ReservationType() As Short
    Get
      Return _ReservationType
    End Get
  End Property

  'Foglalás kliense - tur.oper.
  Public ReadOnly Property ClientTourOperatorTechId() As Integer
    Get
      Return MyDataTable.Rows(0).Item("res_client_TechId_TourOperator")
    End Get
  End Property

  'Foglalás kliense - sales
  Public ReadOnly Property ClientSalesTechId() As Integer
    Get
      Return MyDataTable.Rows(0).Item("res_client_TechId_Sales")
    End Get
  End Property

  'Foglalás kliense - tur.oper. trag.azon.
  Public ReadOnly Property ClientTourOpertatorTragUniId() As Integer
    Get
      ' Looks the client up only among the rows RefreshFromDatabase loaded (the active tour
      ' operator and sales clients); if none matches, Select returns an empty array and (0)
      ' throws.
      Return _ClientTable.Select("client_TechId=" + ClientTourOperatorTechId.ToString())(0).Item("client_trag_UniId")
    End Get
  End Property

  'Foglalás kliense - sales trag.azon.
  Public ReadOnly Property ClientSalesTragUniId() As Integer
    Get
      Return _ClientTable.Select("client_TechId=" + ClientSalesTechId.ToString())(0).Item("client_trag_UniId")
    End Get
  End Property

  'Foglalás viszonteladója - ügynök
  Public ReadOnly Property ResellerAgent() As Boolean
    Get
      Return MyDataTable.Rows(0).Item("res_ResellerAgent")
    End Get
  End Property

  'Foglalás viszonteladója - letéti lebonyolító
  Public ReadOnly Property ResellerConsignee() As Boolean
    Get
      Return MyDataTable.Rows(0).Item("res_ResellerConsignee")
    End Get
  End Property

  'Visszaadja a foglalás részletezés sorát neve alapján
  Default Public ReadOnly Property DetailByName(ByVal name As String) As DataRow()
    Get
      ' Returns every detail row with that name, or an empty array when none matches.
      Return _ResDetailTable.Select("resdet_Name='" + name + "'")
    End Get
  End Property

  'Foglalás kedvezménye
  Public ReadOnly Property ResDiscount() As Decimal
    Get
      Return MyDataTable.Rows(0).Item("res_Discount")
    End Get
  End Property

  'Foglalás lekötésének dátuma
  Public ReadOnly Property BookingDate() As Date
    Get
      Return MyDataTable.Rows(0).Item("res_BookingDate")
    End Get
  End Property

  'Foglalás státusza
  Public ReadOnly Property Status() As Integer
    Get
      Return MyDataTable.Rows(0).Item("res_resstat_UniId")
    End Get
  End Property

  'Foglalás fizetésének felülvezetettségére rámutat
  Public ReadOnly Property IsOppressable() As Boolean
    Get
      Return _ReservationOppressable
    End Get
  End Property

  Public ReadOnly Property res_Number() As String
    Get
      Return MyDataTable.Rows(0).Item("res_Number")
    End Get
  End Property

  Public ReadOnly Property res_SubNumber() As String
    Get
      Return MyDataTable.Rows(0).Item("res_SubNumber")
    End Get
  End Property

  Public ReadOnly Property res_ClientName() As String
    Get
      Return MyDataTable.Rows(0).Item("res_ClientName")
    End Get
  End Property
  Public ReadOnly Property res_ClientSalesName() As String
    Get
      ' Uses the same lookup as ClientSalesTragUniId, so it throws when the sales client is not
      ' among the loaded active rows.
      Return _ClientTable.Select("client_TechId=" + ClientSalesTechId.ToString())(0).Item("client_Name")
    End Get
  End Property

  Public ReadOnly Property ResClientTechId() As Integer
    Get
      Return MyDataTable.Rows(0).Item("res_client_TechId")
    End Get
  End Property

  Public ReadOnly Property res_NumberSales() As String
    Get
      Return MyDataTable.Rows(0).Item("res_NumberSales")
    End Get
  End Property
  Public ReadOnly Property res_Accomodation() As String
    Get
      Return MyDataTable.Rows(0).Item("res_Accomodation")
    End Get
  End Property

  Public ReadOnly Property ClientTaxNumber() As String
    Get
      Return MyDataTable.Rows(0).Item("res_ClientTaxNumber")
    End Get
  End Property
  Public ReadOnly Property ClientMothername() As String
    Get
      Return MyDataTable.Rows(0).Item("res_ClientMothername")
    End Get
  End Property
  ''' <summary>
  ''' Declared without a type, so it returns Object and a database null comes back as DBNull.Value
  ''' rather than failing a conversion.
  ''' </summary>
  Public ReadOnly Property ClientDateOfBirth()
    Get
      Return MyDataTable.Rows(0).Item("res_ClientDateOfBirth")
    End Get
  End Property
  Public ReadOnly Property ClientMail() As String
    Get
      Return MyDataTable.Rows(0).Item("res_ClientMail")
    End Get
  End Property


#End Region

  Public Sub New(ByVal id As Integer, ByVal sql_conn As SqlClient.SqlConnection)
    MyBase.New(id, sql_conn)
  End Sub


  ''' <summary>
  ''' Foglalás adatok frissítése az adatbázisból
  ''' </summary>
  Public Overrides Sub RefreshFromDatabase()
    'A foglalás rekord lekérdezése
    MyDataTable = ExecuteReader("SELECT * FROM istReservation WHERE res_SysActive=1 AND res_TechId=" + ResTechId.ToString())

    'A foglalás utasainak meghatározása
    _PassengerTable = ExecuteReader("SELECT * FROM istReservationPassenger WHERE respass_SysActive=1 AND respass_res_TechId=" + ResTechId.ToString())

    'A foglalás klienseinek meghatározása
    _ClientTable = ExecuteReader("SELECT * FROM istClient WHERE client_SysActive=1 AND (client_TechId=" + ClientTourOperatorTechId.ToString() + " OR client_TechId=" + ClientSalesTechId.ToString() + ")", SqlConn)

    'A foglalás részletezésének lekérdezése
    _ResDetailTable = ExecuteReader("SELECT * FROM istReservationDetail WHERE resdet_SysActive=1 AND resdet_res_TechId=" + MyID.ToString(), SqlConn)

    'A foglalás típusának beállítása
    _ReservationType = ExecuteScalar("SELECT [dbo].[GetReservationType](" + ResTechId.ToString() + ")", SqlConn)

    'A foglalás fizetésének felülvezetettség vizsgálata
    _ReservationOppressable = ExecuteScalar("SELECT [dbo].[IsReservationOppressable](" + ResTechId.ToString() + ")", SqlConn)
  End Sub

  ''' <summary>
  ''' Kifizetett ill. befizetett összeget lekérdező sql
  ''' </summary>
  ''' <param name="_in">Befizetett összeg sql eredménye ezen változóba kerül visszaadásra</param>
  ''' <param name="_out">Kifizetett összeg sql eredménye ezen változóba kerül visszaadásra</param>
  Public Overrides Sub GetPayedSumInOutSql(ByRef _in As String, ByRef _out As String)
    ' Income for this reservation: active, non-storno receipts in registers with InOut=1 that
    ' carry no supplier id. Premium invoices and suppliers are excluded. ISNULL turns an empty
    ' sum into 0.
    _in = "SELECT ISNULL(SUM(cashrec_PriceBase), 0) "
    ' istCashRegister is joined through the WHERE condition cashrec_cashreg_UniId=cashreg_UniId,
    ' and the ON clauses below bind only to istCashReceipt, so they can reference only receipt,
    ' invoice and supplier columns.
    _in &= " FROM istCashRegister, istCashReceipt "
    ' Outer joins keep receipts with no invoice or supplier; their premium columns are NULL,
    ' which the IS NULL tests accept.
    _in &= "    LEFT OUTER JOIN istInvoice ON cashrec_inv_UniId=inv_UniId "
    _in &= "    LEFT OUTER JOIN istSupplier ON cashrec_supp_UniId=supp_UniId "
    _in &= " WHERE cashrec_SysActive=1 AND "
    _in &= "    cashrec_Storno=0 AND "
    _in &= "    cashreg_InOut=1 AND "
    _in &= "    cashrec_cashreg_UniId=cashreg_UniId AND "
    _in &= "    cashrec_res_TechId=" + MyID.ToString() + " AND "
    _in &= "    (inv_Premium IS NULL OR inv_Premium=0) AND "
    _in &= "    (supp_Premium IS NULL OR supp_Premium=0) AND cashrec_supp_UniId=0 "

    ' Same filters as _in, except that registers with InOut=0 count as outgoing.
    _out = "SELECT ISNULL(SUM(cashrec_PriceBase), 0) "
    _out &= " FROM istCashRegister, istCashReceipt "
    _out &= "   LEFT OUTER JOIN istInvoice ON cashrec_inv_UniId=inv_UniId "
    _out &= "   LEFT OUTER JOIN istSupplier ON cashrec_supp_UniId=supp_UniId "
    _out &= " WHERE cashrec_supp_UniId=0 AND cashrec_SysActive = 1 "
    _out &= "And cashrec_Storno = 0 And cashreg_InOut = 0 And "
    _out &= "cashrec_cashreg_UniId = cashreg_UniId And cashrec_res_TechId = " + MyID.ToString() & " AND "
    _out &= "   (inv_Premium IS NULL OR inv_Premium=0) AND "
    _out &= "   (supp_Premium IS NULL OR supp_Premium=0) AND cashrec_supp_UniId=0 "

  End Sub

  ''' <summary>
  ''' Lekérdezi a a foglaláshoz tartozó számlasort, de csak azon számlák összegét
  ''' Amelyek nem sztornó számlák.
  ''' </summary>
  ''' <param name="inv_invtype_UniId">Számla típusának azonosítója</param>
  ''' <returns>Számla összege, decimal (virtual)</returns>
  Public Function InvoicedSum(ByVal inv_invtype_UniId As Integer) As Decimal
    ' Sums only invoices of the given type for this reservation whose inv_inv_UniId_Storno is 0.
    ' Returns 0 when there are none.
    Dim sql As String
    sql = "SELECT ISNULL(SUM(inv_Price),0)"
    sql = sql + " FROM istInvoice"
    sql = sql + " WHERE inv_inv_UniId_Storno = 0 AND inv_invtype_UniId = " & inv_invtype_UniId.ToString() & " AND inv_res_TechId = " & MyID.ToString()
    Return ExecuteScalar(sql)
  End Function

  ''' <summary>
  ''' Számlázható összeg kezelése
  ''' </summary>
  ''' <param name="inv_type">Számla tétel típusa; lehetséges értékek: 1 - üzleti számla; 2 - promóciós számla; 3 - jóváírás számla; 4 - sztornó számla</param>
  ''' <returns>[Ár] mezőben visszaadot érték</returns>
  Public Function InvoiceableSum(ByVal inv_type As Integer) As Decimal

    ' Credit (3) and storno (4) amounts come from the loaded row. For price 1000, brokerage 100
    ' and discount 50, a type 2 reservation gives 850 and any other type gives 950.
    Select Case inv_type
      Case 3, 4
        ' Jóváírás, ill Sztornó típusú számla számlázható értéke
        If (ReservationType = 2) Then
          ' Konténeres foglalás
          Return (ResPrice - ResBrokerage) - ResDiscount
        Else
          ' Egyéb foglalás
          Return ResPrice - ResDiscount
        End If
      ' All other invoice types take their amount from the database function, which runs on
      ' every call.
      Case Else
        ' Egyébb esetben a GetInvoiceableSum() fv() által meghatározottak
        Return ExecuteScalar("SELECT [dbo].[GetInvoiceableSum](" + ResTechId.ToString() + ")", SqlConn)
    End Select

  End Function

  ''' <summary>
  ''' A metódus visszaadja az adott azonosítójú foglalás típusát
  ''' </summary>
  ''' <param name="res_techid">Foglalás technikai azonosítója</param>
  ''' <param name="conn">Db kapcsolat</param>
  ''' <returns>Foglalás típusának azonosítója</returns>
  Public Shared Function ReservationTypeByTechId(ByVal res_techid As Integer, ByVal conn As SqlConnection) As Short
    ' Shared, so the type can be read without loading a reservation object.
    Return ExecuteScalar("SELECT [dbo].[GetReservationType](" + res_techid.ToString() + ")", conn)
  End Function

  ''' <summary>
  ''' A függvény létrehozza a biztosításhoz tartozó foglalás objektumot, ha létezik ilyen.
  ''' </summary>
  ''' <param name="ins_UniId">Biztosítás egyedi azonosítója</param>
  ''' <param name="conn">Db kapcsolat</param>
  ''' <returns>Létrehozta foglalás objektum</returns>
  Public Shared Function CreateFromInsurance(ByVal ins_UniId As Integer, ByVal conn As SqlConnection) As ReservationClass
    Dim res_techid As Integer

    res_techid = ExecuteScalar("SELECT respass_res_TechId FROM istReservationPassenger, istInsuranceDetail WHERE insdet_UniId=respass_insdet_UniId AND respass_SysActive=1 AND insdet_ins_UniId=" & ins_UniId.ToString(), conn)
    ' Only a positive id yields an object, so callers must check for Nothing.
    If (res_techid > 0) Then
      Return New ReservationClass(res_techid, conn)
    Else
      Return Nothing
    End If
  End Function

End Class
