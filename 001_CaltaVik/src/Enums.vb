Namespace Enums

    ''' <summary>
    ''' Kind of a DataForm; MainForm sets the toolbar rules and FormBirth the opening rules from it.
    ''' </summary>
    Public Enum FormTypes
        DataFrom
        NormalForm
        FilterForm
        InsertForm
        SubForm
        SimpleForm
        ShowForm
        PrintForm
    End Enum

    ''' <summary>
    ''' State of a DataForm, mirrored by MainForm's toolbar (NavigatorState).
    ''' </summary>
    Public Enum FormStates
        Browse
        NoData
        AddNew
        Modify
        Delete
        Search
        SaveFailed
        ConnectionLost
        EditChildTable
    End Enum

    ''' <summary>
    ''' Group of a toolbar command; DataForm.NavigatorEvents dispatches on it.
    ''' </summary>
    Public Enum NavigatorEventTypes
        Move
        Edit
        Search
        Print
        Close
    End Enum

    ''' <summary>
    ''' One value for each toolbar button, sent by MainForm and handled by DataForm and isfPrintView.
    ''' </summary>
    Public Enum NavigatorButtons
        TopBTN
        UpBTN
        DownBTN
        BottomBTN
        AddNewBTN
        ModifyBTN
        DeleteBTN
        SaveBTN
        CancelSaveBTN
        SearchBTN
        SearchRunBTN
        CancelSearchBTN
        InsertBTN
        PrintToPrinterBTN
        PrintViewBTN
        PrintToFileBTN
        CloseBTN
    End Enum

    ''' <summary>
    ''' Zoom factors of the report viewer; isfPrintView hands the value straight to its Zoom: 1 is the
    ''' page width, 2 the whole page, any other value a percentage.
    ''' </summary>
    Public Enum ZoomFactors
        PageWith = 1
        WholePage = 2
        Percent25 = 25
        Percent50 = 50
        Percent75 = 75
        Percent100 = 100
        Percent150 = 150
        Percent200 = 200
        Percent300 = 300
        Percent400 = 400
    End Enum

    ''' <summary>
    ''' Where a DataForm positions after its first load; any other value starts at the last record.
    ''' </summary>
    Public Enum StartPositions
        First
    End Enum

    ''' <summary>
    ''' What the delete button does with the current row (DeleteEventArg.Operation).
    ''' </summary>
    Public Enum OperationTypes
        Delete
        EndCurrentEdit
    End Enum

    ''' <summary>
    ''' Table that receives the report rebuilt by isfPrintView after printing.
    ''' </summary>
    Public Enum ReportSaveType
        Invoice
        InsuranceInvoice
    End Enum

    ''' <summary>
    ''' Language of the client (lang_UniId).
    ''' </summary>
    Public Enum Langs
        Hungarian = 1
    End Enum

    Public Enum AlignmentType
        Left
        Right
    End Enum

    ''' <summary>
    ''' Parts of the position number; the values are posnumop_UniId of istPositionnumberOption.
    ''' </summary>
    Public Enum PositionNumberOptions
        Organizer = 1
        Program = 3
        ReservationDateFrom = 6
        ReservationDateTo = 7
        Catalog = 8
    End Enum

    ''' <summary>
    ''' Ticketing (CRS) systems whose files the agent imports, in the order of FlightTicket's
    ''' SupportedTickets.
    ''' </summary>
    Public Enum SupportedCRS
        Galileo
        Amadeus
    End Enum

    ''' <summary>
    ''' Type of a notification job of the agent.
    ''' </summary>
    Public Enum NutraNotifyMessageType
        Message
    End Enum

    Namespace Insurance

        ''' <summary>
        ''' Insurance companies; the values are insco_TechId of istInsuranceCompany (Obtevio's is the 46
        ''' that ObtevioPolicyBuilder reads its products by).
        ''' </summary>
        Public Enum Company
            OBTEVIO = 46
        End Enum

        ''' <summary>
        ''' Additions of an Obtevio policy; the values are insadd_UniId of the insurance additions.
        ''' </summary>
        Public Enum ObtevioAddition
            Europankivul = 1
            Sport = 2
            Vilag1 = 3
            Vilag2 = 4
        End Enum

    End Namespace

End Namespace

''' <summary>
''' Insurance products of the 2013 insurer contract (insprod_UniId).
''' </summary>
Public Enum Klasztor_Tarsasag2013
    Biztositas_Balesetbiztositas = 1
    Biztositas_Betegsegbiztositas = 2
End Enum

''' <summary>
''' Request sent to the Obtevio service: a quote (Elozetes) or a policy (Kotvenyesit).
''' </summary>
Public Enum ObtevioSendingType
    Elozetes = 0
    Kotvenyesit = 1
End Enum

''' <summary>
''' Format of a Controls.TextBox.
''' </summary>
Public Enum TextBoxTypes
    Text
    [Integer]
    [Decimal]
    Money
End Enum

''' <summary>
''' Paging direction of AbstractModel.SetPosition.
''' </summary>
Public Enum EPosition
    FIRST
    PREV
    [NEXT]
    LAST
End Enum
