' Byte-sized enums that classify tickets: the source system, the MIR record kind, the exchange,
' AIR and passenger kinds, and the form of payment. Most start at Unknown as zero.
Namespace TicketEnums
Public Enum ExchangeType As Byte
    Unknown
    AddCollect
    Refund
    EvenExchange
End Enum

Public Enum SupportedTickets As Byte
    ''' <summary>
    ''' Galileo is 0 and Amadeus is 1; TicketFileNames picks file extensions by this value.
    ''' </summary>
    Galileo
    Amadeus
End Enum

Public Enum MIRType As Byte
    Unknown
    RegularMir
    Refund
    [Void]
    Spoiled
    NonAccountingMir
    Exchange
    DualMir
    Unvoid
    CancelledRefund
    EMD
    CancelledExchange
End Enum

Public Enum TypeOfAir As Byte
    Unknown
    TicketingOption
    PtaCreation
End Enum

Public Enum PassangerType As Byte
    Unknown
    Adult
    Child
    Infant
End Enum

Public Enum FormOfPayment As Byte
    ''' <summary>
    ''' Counting starts at 1 here, so Unknown is 11, ATM 12, and so on up to Visa at 19.
    ''' </summary>
    Cash = 1
    BankTransfer
    MoneyOrder
    CreditCard
    CreditCardCRS
    Cheque
    Barter
    NoPaymentRequired
    CreditCardDisc
    Manual
    Unknown
    ''' <summary>
    ''' The payment modes of the ticket's payment rows (istFlightTicketPayment), a card by its issuer.
    ''' </summary>
    ATM
    AmericanExpress
    CCACCESS
    DIRECTBILL
    DiscoverCard
    EuroCard
    MasterCard
    Visa
End Enum
End Namespace
