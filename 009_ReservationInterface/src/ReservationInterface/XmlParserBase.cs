/*
 * Holds shared date format strings and an exact, invariant-culture parser that throws
 * FormatException on mismatch. The escaped slashes write a literal '/'.
 */
using System;
using System.Globalization;

namespace ReservationInterface
{
	public class XmlParserBase
	{
		public static string XMLDATEFORMAT_READ = "MM/dd/yyyy";
		public static string XMLDATETIMEFORMAT_READ = "MM/dd/yyyy H:mm:ss";
		public static string XMLDATETIMEFORMAT_WRITE = "yyyy-MM-dd H:mm:ss";
		public static string XMLDATETIMEFORMATCASHRECEXPORT_WRITE = "MM\\/dd\\/yyyy H:mm:ss";

		public XmlParserBase()
		{}

		public static DateTime GetDateFromString(string datestr, string format)
		{
			return DateTime.ParseExact(datestr, format, CultureInfo.InvariantCulture);
		}
	}
}
