namespace ReservationInterface
{
	/// <summary>
	/// Event types of the web reservation and cash-receipt interface; the values are the
	/// istEventLog event type ids written by ResLogger and CashRecLogger.
	/// </summary>
	public enum ReservationInterfaceEventType
	{
		ReservationAddSuccess = 143,
		ReservationModifySuccess = 144,
		ReservationError = 145,
		CashReceiptImportSuccess = 146,
		CashReceiptImportError = 147,
		CashReceiptExportSuccess = 148,
		cashRecWebSendError = 149,

		ReservationAdd = ReservationAddSuccess,
		ReservationModify = ReservationModifySuccess,
		cashRecWebSend = CashReceiptExportSuccess,
		cashRecWebReceiptImportError = CashReceiptImportError
	}
}
