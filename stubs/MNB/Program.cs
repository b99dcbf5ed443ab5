// Stand-in for the MNB (Hungarian National Bank) exchange-rate SOAP web service (arfolyamok.asmx),
// for the proxy in 001_CaltaVik/src/MNBWebService/Reference.vb: its operations GetInfo,
// GetCurrentExchangeRates and GetExchangeRates (SOAP 1.1, document/literal, namespace
// http://www.mnb.hu/webservices/). It listens on 127.0.0.1 only and answers from its own rates file,
// read anew on every request, one rate a line:
//   date;currency;unit;rate        e.g. 2027-01-15;EUR;1;391,25   (decimal comma, as the bank writes it)
// The current rates are those of the latest date in the file.
// Start: mono MNB.exe <port> <ratesfile>; the client's MNBArfolyamService URL setting is then
// http://127.0.0.1:<port>/arfolyamok.asmx.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Xml.Linq;

namespace MNB
{
    /// <summary>
    /// Each request is handled in turn by the loop in Main: Handle parses the SOAP body, reads the
    /// rates file, chooses the operation by the name of the body's first element, and returns that
    /// operation's XML as escaped text inside its Result element; any error becomes a soap:Client
    /// fault with status 500.
    /// </summary>
    internal class RateLine
    {
        public DateTime Date;
        public string Curr;
        public int Unit;
        public string Rate;
    }

    internal class Program
    {
        private static readonly XNamespace Soap = "http://schemas.xmlsoap.org/soap/envelope/";
        private static readonly XNamespace Ws = "http://www.mnb.hu/webservices/";
        private static string ratesfile;

        private static int Main(string[] args)
        {
            if (args.Length < 2)
            {
                Console.Error.WriteLine("usage: MNB.exe <port> <ratesfile>");
                return 2;
            }
            int port = int.Parse(args[0], CultureInfo.InvariantCulture);
            ratesfile = Path.GetFullPath(args[1]);

            HttpListener listener = new HttpListener();
            listener.Prefixes.Add("http://127.0.0.1:" + port + "/");
            listener.Start();
            Console.WriteLine("MNB stand-in listening on http://127.0.0.1:" + port + "/arfolyamok.asmx rates: " + ratesfile);
            while (true)
            {
                HttpListenerContext context = listener.GetContext();
                try
                {
                    Handle(context);
                }
                catch (Exception ex)
                {
                    Console.Error.WriteLine(ex);
                }
            }
        }

        private static void Handle(HttpListenerContext context)
        {
            int status = 200;
            XElement answer;
            try
            {
                XDocument request;
                using (var reader = new StreamReader(context.Request.InputStream, Encoding.UTF8))
                    request = XDocument.Parse(reader.ReadToEnd());
                XElement call = request.Root.Element(Soap + "Body").Elements().First();
                if (call.Name.Namespace != Ws)
                    throw new InvalidOperationException("Unknown namespace: " + call.Name.NamespaceName);
                string result;
                List<RateLine> rates = ReadRates();
                switch (call.Name.LocalName)
                {
                    case "GetInfo":
                        result = Info(rates);
                        break;
                    case "GetCurrentExchangeRates":
                        result = CurrentRates(rates);
                        break;
                    case "GetExchangeRates":
                        result = ExchangeRates(rates, (string)call.Element(Ws + "startDate"), (string)call.Element(Ws + "endDate"),
                            (string)call.Element(Ws + "currencyNames"));
                        break;
                    default:
                        throw new InvalidOperationException("Unknown operation: " + call.Name.LocalName);
                }
                answer = new XElement(Ws + (call.Name.LocalName + "Response"), new XElement(Ws + (call.Name.LocalName + "Result"), result));
            }
            catch (Exception ex)
            {
                status = 500;
                answer = new XElement(Soap + "Fault", new XElement("faultcode", "soap:Client"), new XElement("faultstring", ex.Message));
            }
            var envelope = new XDocument(new XElement(Soap + "Envelope", new XAttribute(XNamespace.Xmlns + "soap", Soap.NamespaceName),
                new XElement(Soap + "Body", answer)));
            byte[] body = Encoding.UTF8.GetBytes(envelope.ToString(SaveOptions.DisableFormatting));
            context.Response.StatusCode = status;
            context.Response.ContentType = "text/xml; charset=utf-8";
            context.Response.ContentLength64 = body.Length;
            context.Response.OutputStream.Write(body, 0, body.Length);
            context.Response.Close();
        }

        private static List<RateLine> ReadRates()
        {
            var list = new List<RateLine>();
            foreach (string line in File.ReadAllLines(ratesfile))
            {
                if (line.Trim().Length == 0 || line.StartsWith("#")) continue;
                string[] f = line.Split(';');
                list.Add(new RateLine
                {
                    Date = DateTime.ParseExact(f[0].Trim(), "yyyy-MM-dd", CultureInfo.InvariantCulture),
                    Curr = f[1].Trim().ToUpperInvariant(),
                    Unit = int.Parse(f[2].Trim(), CultureInfo.InvariantCulture),
                    Rate = f[3].Trim()
                });
            }
            return list;
        }

        private static string Day(DateTime date, IEnumerable<RateLine> rates)
        {
            return new XElement("Day", new XAttribute("date", date.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)),
                rates.OrderBy(r => r.Curr, StringComparer.Ordinal)
                     .Select(r => new XElement("Rate", new XAttribute("unit", r.Unit), new XAttribute("curr", r.Curr), r.Rate)))
                .ToString(SaveOptions.DisableFormatting);
        }

        private static string CurrentRates(List<RateLine> rates)
        {
            if (rates.Count == 0) return "<MNBCurrentExchangeRates />";
            DateTime last = rates.Max(r => r.Date);
            return "<MNBCurrentExchangeRates>" + Day(last, rates.Where(r => r.Date == last)) + "</MNBCurrentExchangeRates>";
        }

        private static string ExchangeRates(List<RateLine> rates, string start, string end, string names)
        {
            DateTime from = DateTime.ParseExact(start, "yyyy-MM-dd", CultureInfo.InvariantCulture);
            DateTime to = DateTime.ParseExact(end, "yyyy-MM-dd", CultureInfo.InvariantCulture);
            var wanted = new HashSet<string>((names ?? "").Split(new[] { ',' }, StringSplitOptions.RemoveEmptyEntries)
                .Select(n => n.Trim().ToUpperInvariant()));
            var days = rates.Where(r => r.Date >= from && r.Date <= to && wanted.Contains(r.Curr))
                .GroupBy(r => r.Date).OrderByDescending(g => g.Key);
            return "<MNBExchangeRates>" + string.Concat(days.Select(g => Day(g.Key, g))) + "</MNBExchangeRates>";
        }

        private static string Info(List<RateLine> rates)
        {
            var info = new XElement("MNBExchangeRatesQueryValues");
            if (rates.Count > 0)
            {
                info.Add(new XElement("FirstDate", rates.Min(r => r.Date).ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)));
                info.Add(new XElement("LastDate", rates.Max(r => r.Date).ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)));
            }
            info.Add(new XElement("Currencies", rates.Select(r => r.Curr).Distinct().OrderBy(c => c, StringComparer.Ordinal)
                .Select(c => new XElement("Curr", c))));
            return info.ToString(SaveOptions.DisableFormatting);
        }
    }
}
