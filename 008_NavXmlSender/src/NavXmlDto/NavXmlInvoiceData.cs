using System;

namespace NavXmlSender.NavXmlDto
{
  /// <summary>
	/// Adatátviteli nyugta feldolgozásakor a számla információinak összesítése
	/// </summary>
	public class NavXmlInvoiceData
	{
		/// <summary>
		/// Számla feldolgozásának eredménye
		/// </summary>
		public NavXmlInvoiceDataType Type { get; set; }

		/// <summary>
		/// Számla Id az adatbázisban
		/// </summary>
		public int UniId { get; set; }

		/// <summary>
		/// Az elkészült invoiceData XML.
		/// </summary>
		public string InvoiceXml { get; set; }

		/// <summary>
		/// Index of the invoice within the submission; zero until one is assigned.
		/// </summary>
		public int NavIndex { get; set; }

		/// <summary>
		/// Van már érvényes storno
		/// </summary>
		public bool IsStorno { get; set; }

		/// <summary>
		/// NAV adatátvételi XML check-ből érkezett hibaüzenet
		/// </summary>
		public string ErrorMessage { get; set; }

		/// <summary>
		/// Starts every field at a neutral value, so a freshly built result reads as an OK state
		/// with empty strings rather than nulls, and callers can read InvoiceXml and ErrorMessage
		/// without null checks.
		/// </summary>
		public NavXmlInvoiceData()
		{
			Type = NavXmlInvoiceDataType.OK;
			UniId = 0;
			InvoiceXml = "";
			NavIndex = 0;
			IsStorno = false;
			ErrorMessage = "";
		}
	}
}
