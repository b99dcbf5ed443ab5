' Builds a position number by joining one segment per cached option row, in posnumop_Number order:
' organizer UID, a catalog or country code, program code, and start and end dates as yyMMdd. Each
' segment is appended with a trailing hyphen. Repeated hyphens are then collapsed and the outer
' ones removed, so options whose value is empty leave no gap. The option table is filled once in
' the constructor, and Generate only reads that cached copy.
Option Strict Off
Option Explicit On 

Public Class PositionNumber

    Private Const SQL_SELECTPOSITIONNUMBEROPTION = "SELECT * FROM istPositionnumberOption WHERE posnumop_Value = 1 AND posnumop_SysActive = 1 ORDER BY posnumop_Number"
    Private istPositionNumberOption As DataTable


    Public Sub New(ByVal conn As SqlClient.SqlConnection)
        'must initialize
        istPositionNumberOption = ExecuteReader(SQL_SELECTPOSITIONNUMBEROPTION, conn, Nothing, False, Nothing, -1)
    End Sub

    Public Function Generate(ByVal trag_UID As String, ByVal catalog_Code As String, ByVal center_IndividualCatalogCode As String, ByVal prog_Code As String, ByVal res_DateFrom As Date, ByVal res_DateTo As Date, ByVal catalog_UniId As Integer, ByVal country_Code As String) As String
        ' PNBuilder starts empty; with no option rows loaded the result is an empty string.
        Dim PNBuilder As String = ""
        Dim sep As String = "-"

        ' Select with an empty filter returns every cached row, re-sorted by posnumop_Number so
        ' that the segment order follows the configured numbering.
        Dim PositionNumberOptions() As DataRow = istPositionNumberOption.Select("", "posnumop_Number") '' sort by number - removed WHERE posnumop_Value = true
        Dim PositionNumberOption As DataRow

        Dim tempCatLen As Integer

        For Each PositionNumberOption In PositionNumberOptions
            ' A row whose posnumop_UniId matches none of the five enum cases adds nothing to the
            ' result.
            Select Case PositionNumberOption.Item("posnumop_UniId")
                Case CaltaVik.Enums.PositionNumberOptions.Organizer
                    PNBuilder = PNBuilder & trag_UID & sep
                ' With no country code, a nonzero catalog_UniId selects catalog_Code and zero
                ' selects the center's individual catalog code; a non-empty country code replaces
                ' both.
                Case CaltaVik.Enums.PositionNumberOptions.Catalog
                    '2016-03-16 Sprachsteuerung durchwahl Center
                    If country_Code = "" Then
                        PNBuilder = PNBuilder & IIf(catalog_UniId <> 0, catalog_Code, center_IndividualCatalogCode) + sep
                    Else
                        PNBuilder = PNBuilder & country_Code & sep
                    End If
                Case CaltaVik.Enums.PositionNumberOptions.Program
                    PNBuilder = PNBuilder & prog_Code & sep
                Case CaltaVik.Enums.PositionNumberOptions.ReservationDateFrom
                    ' Takes the last two digits of a four-digit year and zero-pads the month and
                    ' day, so 5 March 2024 gives 240305.
                    PNBuilder = PNBuilder & res_DateFrom.Year.ToString.Substring(2, 2) & IIf(res_DateFrom.Month.ToString.Length = 1, "0", "") & res_DateFrom.Month.ToString & IIf(res_DateFrom.Day.ToString.Length = 1, "0", "") & res_DateFrom.Day.ToString & sep
                Case CaltaVik.Enums.PositionNumberOptions.ReservationDateTo
                    PNBuilder = PNBuilder & res_DateTo.Year.ToString.Substring(2, 2) & IIf(res_DateTo.Month.ToString.Length = 1, "0", "") & res_DateTo.Month.ToString & IIf(res_DateTo.Day.ToString.Length = 1, "0", "") & res_DateTo.Day.ToString & sep
            End Select
        Next

        '''''replace All double sep 
        Do While PNBuilder.Contains(sep & sep)
            ' Example with options ordered organizer, program, date from: organizer A, an empty
            ' program and date 240305 build A--240305-, which collapses to A-240305- and trims to
            ' A-240305. Hyphens inside the values themselves are merged the same way.
            PNBuilder = PNBuilder.Replace(sep & sep, sep)
        Loop

        Return PNBuilder.Trim(sep)
    End Function

    Public Function Generate(ByVal trag_UID As String, ByVal catalog_Code As String, ByVal center_IndividualCatalogCode As String, ByVal prog_Code As String, ByVal res_DateFrom As Date, ByVal res_DateTo As Date, ByVal catalog_UniId As Integer) As String
        ' Passing an empty country code means the catalog segment always comes from catalog_Code
        ' or the center code.
        Return Generate(trag_UID, catalog_Code, center_IndividualCatalogCode, prog_Code, res_DateFrom, res_DateTo, catalog_UniId, "")
    End Function
End Class
