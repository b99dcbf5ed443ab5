// Stand-in for the insurer's SOAP web service (NuObtevioService.asmx) that the proxy in
// 001_CaltaVik/src/NuObtevioService/Reference.vb calls: ObtevioTeszt, ObtevioElozetes (a quote) and
// ObtevioKotvenyesit (issuing a policy), SOAP 1.1 document/literal wrapped, the operations and the
// response members in the namespace https://insurance.vendor.example, the request's TBemenet/TBiztositott
// members and the responses' own members in https://obtevio.caltavik.hu.
// It serves https on 127.0.0.1 only, with the certificate of the given PKCS#12 file, and works from its
// own data folder:
//   partners.txt  partner code;user;password;broker code        one partner a line
//   products.txt  product number;name;daily premium in Europe;daily premium outside Europe;percent of
//                 the insured sum                                 (decimal point; a person and a day each)
//   coupons.txt   coupon code;discount percent                   (optional)
//   policies.txt  the policies it has issued, one a line, written by the stand-in; their count numbers
//                 the next one
// A request is checked field by field; a refused quote answers with Hiba, a refused policy with a
// Kotvenyszam that starts with "HIBA", an unknown partner code with ObtevioProxyHiba. An issued policy
// comes with a small PDF of the policy and one of the cover.
// Start: mono Obtevio.exe <port> <datafolder> <certificate.pfx> [pfx password]; the proxy's URL setting
// is then http(s)://127.0.0.1:<port>/NuObtevioService.asmx (the client turns it into https).
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Security;
using System.Net.Sockets;
using System.Security.Authentication;
using System.Security.Cryptography.X509Certificates;
using System.Text;
using System.Threading;
using System.Xml.Linq;

namespace Obtevio
{
    internal class Product
    {
        public uint Number;
        public string Name;
        public decimal DailyEurope, DailyWorld, Percent;
    }

    internal class Refusal : Exception
    {
        public Refusal(string message) : base(message) { }
    }

    internal class Program
    {
        private static readonly XNamespace Soap = "http://schemas.xmlsoap.org/soap/envelope/";
        private static readonly XNamespace Ws = "https://insurance.vendor.example";
        private static readonly XNamespace Ob = "https://obtevio.caltavik.hu";
        private static readonly CultureInfo Inv = CultureInfo.InvariantCulture;
        private const string DateFormat = "yyyy.MM.dd.";
        private static readonly object issuing = new object();
        private static string data;
        private static X509Certificate2 certificate;

        private static int Main(string[] args)
        {
            if (args.Length < 3)
            {
                Console.Error.WriteLine("usage: Obtevio.exe <port> <datafolder> <certificate.pfx> [pfx password]");
                return 2;
            }
            int port = int.Parse(args[0], Inv);
            data = Path.GetFullPath(args[1]);
            certificate = new X509Certificate2(args[2], args.Length > 3 ? args[3] : "");
            var listener = new TcpListener(IPAddress.Loopback, port);
            listener.Start();
            Console.WriteLine("Obtevio stand-in listening on https://127.0.0.1:" + port + "/NuObtevioService.asmx data: " + data);
            while (true)
            {
                TcpClient client = listener.AcceptTcpClient();
                new Thread(() => Serve(client)) { IsBackground = true }.Start();
            }
        }

        // one TLS connection: requests one after the other until the client closes it
        private static void Serve(TcpClient client)
        {
            try
            {
                using (client)
                using (var tls = new SslStream(client.GetStream(), false))
                {
                    tls.AuthenticateAsServer(certificate, false, SslProtocols.Tls12 | SslProtocols.Tls11 | SslProtocols.Tls, false);
                    while (true)
                    {
                        Dictionary<string, string> headers;
                        byte[] body = ReadRequest(tls, out headers);
                        if (body == null) return;
                        int status;
                        byte[] answer = Encoding.UTF8.GetBytes(Answer(body, out status));
                        string head = "HTTP/1.1 " + status + (status == 200 ? " OK" : " Internal Server Error") + "\r\n" +
                                      "Content-Type: text/xml; charset=utf-8\r\nContent-Length: " + answer.Length + "\r\n\r\n";
                        byte[] h = Encoding.ASCII.GetBytes(head);
                        tls.Write(h, 0, h.Length);
                        tls.Write(answer, 0, answer.Length);
                        tls.Flush();
                    }
                }
            }
            catch (Exception ex)
            {
                Console.Error.WriteLine(ex.Message);
            }
        }

        private static string ReadLine(Stream s)
        {
            var line = new List<byte>();
            int b;
            while ((b = s.ReadByte()) >= 0)
            {
                if (b == '\n') return Encoding.ASCII.GetString(line.ToArray()).TrimEnd('\r');
                line.Add((byte)b);
            }
            return line.Count == 0 ? null : Encoding.ASCII.GetString(line.ToArray());
        }

        private static byte[] ReadExactly(Stream s, int count)
        {
            byte[] buffer = new byte[count];
            int read = 0;
            while (read < count)
            {
                int n = s.Read(buffer, read, count - read);
                if (n <= 0) throw new IOException("connection closed in the body");
                read += n;
            }
            return buffer;
        }

        // the body of the next request (Content-Length or chunked), or null when the client has closed
        private static byte[] ReadRequest(Stream s, out Dictionary<string, string> headers)
        {
            headers = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
            string requestLine = ReadLine(s);
            if (string.IsNullOrEmpty(requestLine)) return null;
            string line;
            while (!string.IsNullOrEmpty(line = ReadLine(s)))
            {
                int colon = line.IndexOf(':');
                if (colon > 0) headers[line.Substring(0, colon).Trim()] = line.Substring(colon + 1).Trim();
            }
            string value;
            if (headers.TryGetValue("Transfer-Encoding", out value) && value.IndexOf("chunked", StringComparison.OrdinalIgnoreCase) >= 0)
            {
                var body = new MemoryStream();
                while (true)
                {
                    int size = int.Parse(ReadLine(s).Split(';')[0].Trim(), NumberStyles.HexNumber, Inv);
                    if (size == 0) { while (!string.IsNullOrEmpty(ReadLine(s))) { } return body.ToArray(); }
                    body.Write(ReadExactly(s, size), 0, size);
                    ReadLine(s);
                }
            }
            return headers.TryGetValue("Content-Length", out value) ? ReadExactly(s, int.Parse(value, Inv)) : new byte[0];
        }

        private static string Answer(byte[] body, out int status)
        {
            status = 200;
            XElement result;
            string operation;
            try
            {
                XElement call = XDocument.Parse(Encoding.UTF8.GetString(body)).Root.Element(Soap + "Body").Elements().First();
                if (call.Name.Namespace != Ws) throw new InvalidOperationException("Unknown namespace: " + call.Name.NamespaceName);
                operation = call.Name.LocalName;
                bool istest = (bool)call.Element(Ws + "istest");
                switch (operation)
                {
                    case "ObtevioTeszt":
                        result = Teszt((string)call.Element(Ws + "partnerkod"));
                        break;
                    case "ObtevioElozetes":
                        result = Elozetes(Element(call, Ws + "bemenet"));
                        break;
                    case "ObtevioKotvenyesit":
                        result = Kotvenyesit(Element(call, Ws + "bemenet"), istest);
                        break;
                    default:
                        throw new InvalidOperationException("Unknown operation: " + operation);
                }
            }
            catch (Exception ex)
            {
                status = 500;
                return Envelope(new XElement(Soap + "Fault", new XElement("faultcode", "soap:Client"), new XElement("faultstring", ex.Message)));
            }
            return Envelope(new XElement(Ws + (operation + "Response"), new XElement(Ws + (operation + "Result"), result.Elements())));
        }

        private static string Envelope(XElement content)
        {
            return "<?xml version=\"1.0\" encoding=\"utf-8\"?>" + new XElement(Soap + "Envelope",
                new XAttribute(XNamespace.Xmlns + "soap", Soap.NamespaceName), new XElement(Soap + "Body", content)).ToString(SaveOptions.DisableFormatting);
        }

        private static XElement Element(XElement parent, XName name)
        {
            XElement e = parent.Element(name);
            if (e == null) throw new InvalidOperationException("Missing element: " + name.LocalName);
            return e;
        }

        private static IEnumerable<string[]> Lines(string file)
        {
            string path = Path.Combine(data, file);
            if (!File.Exists(path)) return Enumerable.Empty<string[]>();
            return File.ReadAllLines(path, Encoding.UTF8).Where(l => l.Trim().Length > 0 && !l.StartsWith("#"))
                       .Select(l => l.Split(';').Select(f => f.Trim()).ToArray()).ToList();
        }

        private static string[] Partner(string code)
        {
            return Lines("partners.txt").FirstOrDefault(p => p[0] == (code ?? ""));
        }

        private static XElement Response(string proxyError, params object[] members)
        {
            return new XElement("r", new XElement(Ws + "ObtevioProxyHiba", proxyError), members);
        }

        private static XElement Teszt(string partnerkod)
        {
            if (Partner(partnerkod) == null) return Response("Ismeretlen partnerkód: " + partnerkod);
            return Response("", new XElement(Ws + "ObtevioTesztResponse", "OK!"));
        }

        private static string Text(XElement e, string name)
        {
            return ((string)e.Element(Ob + name) ?? "").Trim();
        }

        private static DateTime? Date(XElement e, string name, string what, bool required)
        {
            string text = Text(e, name);
            if (text.Length == 0)
            {
                if (required) throw new Refusal(what + " hiányzik");
                return null;
            }
            DateTime date;
            if (!DateTime.TryParseExact(text, DateFormat, Inv, DateTimeStyles.None, out date))
                throw new Refusal(what + " hibás dátum: " + text);
            return date;
        }

        private static void Required(XElement e, string what, params string[] names)
        {
            foreach (string name in names)
                if (Text(e, name).Length == 0) throw new Refusal(what + ": " + name + " hiányzik");
        }

        // the checked request and its premium; throws Refusal with the insurer's reason
        private class Priced
        {
            public Product Product;
            public DateTime From, To;
            public List<XElement> Insured;
            public decimal Premium;
            public List<string> Discounts = new List<string>();
        }

        private static Priced Check(XElement b, string[] partner)
        {
            if (Text(b, "Felhasz") != partner[1] || Text(b, "Jelszo") != partner[2] || Text(b, "AlkuszKod") != partner[3])
                throw new Refusal("Hibás felhasználónév, jelszó vagy alkuszkód");
            Required(b, "Szerződő", "Nev", "VezNev", "KerNev", "CimOrszag", "CimVaros", "CimIrszam", "CimUtca");
            string type = Text(b, "SzerzTip");
            if (type != "T" && type != "J") throw new Refusal("Ismeretlen szerződéstípus: " + type);
            if (type == "J" && Text(b, "AdoSzam").Length == 0) throw new Refusal("Jogi személy szerződő adószám nélkül");
            Date(b, "SzulDatum", "Szerződő születési dátuma", false);

            var p = new Priced();
            p.From = Date(b, "KockVisKezd", "Kockázatviselés kezdete", true).Value;
            p.To = Date(b, "KockVisVeg", "Kockázatviselés vége", true).Value;
            if (p.To < p.From) throw new Refusal("A kockázatviselés vége megelőzi a kezdetét");

            XElement list = b.Element(Ob + "Biztositott");
            p.Insured = list == null ? new List<XElement>() : list.Elements(Ob + "TBiztositott").ToList();
            uint count;
            if (!uint.TryParse(Text(b, "BiztSzam"), NumberStyles.None, Inv, out count) || count == 0 || count != p.Insured.Count)
                throw new Refusal("A biztosítottak száma (" + Text(b, "BiztSzam") + ") nem egyezik a listával (" + p.Insured.Count + ")");
            int i = 0;
            foreach (XElement person in p.Insured)
            {
                i++;
                Required(person, i + ". biztosított", "VezNev", "KerNev");
                Date(person, "SzulDatum", i + ". biztosított születési dátuma", false);
            }

            string number = Text(b, "ModozatSorszam");
            p.Product = Lines("products.txt").Select(l => new Product
            {
                Number = uint.Parse(l[0], Inv), Name = l[1],
                DailyEurope = decimal.Parse(l[2], Inv), DailyWorld = decimal.Parse(l[3], Inv), Percent = decimal.Parse(l[4], Inv)
            }).FirstOrDefault(pr => pr.Number.ToString(Inv) == number);
            if (p.Product == null) throw new Refusal("Ismeretlen módozat: " + number);

            int days = (p.To - p.From).Days + 1;
            bool europe = Text(b, "Europa") == "true" && (Text(b, "Vilag") == "" || Text(b, "Vilag") == "0");
            decimal premium = count * days * (europe ? p.Product.DailyEurope : p.Product.DailyWorld);
            if (p.Product.Percent > 0)
            {
                decimal sum;
                if (!decimal.TryParse(Text(b, "BiztOssz"), NumberStyles.Number, Inv, out sum) || sum <= 0)
                    throw new Refusal("Biztosítási összeg hiányzik vagy hibás: " + Text(b, "BiztOssz"));
                premium += sum * p.Product.Percent / 100m;
            }
            string coupon = Text(b, "KuponKod");
            if (coupon.Length > 0)
            {
                string[] c = Lines("coupons.txt").FirstOrDefault(l => l[0] == coupon);
                if (c == null) throw new Refusal("Érvénytelen kuponkód: " + coupon);
                decimal percent = decimal.Parse(c[1], Inv);
                premium -= premium * percent / 100m;
                p.Discounts.Add("Kupon " + coupon + ": -" + percent.ToString(Inv) + "%");
            }
            p.Premium = Math.Round(premium, 0, MidpointRounding.AwayFromZero);
            return p;
        }

        private static XElement Elozetes(XElement b)
        {
            string[] partner = Partner(Text(b, "PartnerKod"));
            if (partner == null) return Response("Ismeretlen partnerkód: " + Text(b, "PartnerKod"));
            try
            {
                Priced p = Check(b, partner);
                return Response("", new XElement(Ob + "BiztDij", p.Premium.ToString(Inv)),
                    new XElement(Ob + "Kedvezmeny", p.Discounts.Select(d => new XElement(Ob + "string", d))),
                    new XElement(Ob + "Hiba", ""));
            }
            catch (Refusal r)
            {
                return Response("", new XElement(Ob + "BiztDij", "0"), new XElement(Ob + "Hiba", r.Message));
            }
        }

        private static XElement Kotvenyesit(XElement b, bool istest)
        {
            string[] partner = Partner(Text(b, "PartnerKod"));
            if (partner == null) return Response("Ismeretlen partnerkód: " + Text(b, "PartnerKod"));
            Priced p;
            try
            {
                p = Check(b, partner);
            }
            catch (Refusal r)
            {
                return Response("", new XElement(Ob + "Kotvenyszam", "HIBA: " + r.Message));
            }
            string number;
            lock (issuing)
            {
                string file = Path.Combine(data, "policies.txt");
                int issued = File.Exists(file) ? File.ReadAllLines(file).Count(l => l.Trim().Length > 0) : 0;
                number = (istest ? "TESZT-" : "") + "OBT" + p.From.Year.ToString(Inv) + "-" + (issued + 1).ToString("000000", Inv);
                File.AppendAllText(file, string.Join(";", number, partner[0], p.Product.Number.ToString(Inv), Text(b, "Nev"),
                    p.From.ToString(DateFormat, Inv), p.To.ToString(DateFormat, Inv), p.Insured.Count.ToString(Inv),
                    p.Premium.ToString(Inv)) + "\n", Encoding.UTF8);
            }
            var policy = new List<string>
            {
                "Kotveny " + number, p.Product.Name, "Szerzodo: " + Text(b, "Nev") + ", " + Text(b, "CimIrszam") + " " + Text(b, "CimVaros"),
                "Kockazatviseles: " + p.From.ToString(DateFormat, Inv) + " - " + p.To.ToString(DateFormat, Inv),
                "Biztositasi dij: " + p.Premium.ToString(Inv) + " Ft"
            };
            var cover = new List<string> { "Fedezetigazolas a(z) " + number + " kotvenyhez",
                "Ervenyes: " + p.From.ToString(DateFormat, Inv) + " - " + p.To.ToString(DateFormat, Inv) };
            cover.AddRange(p.Insured.Select(x => "Biztositott: " + Text(x, "VezNev") + " " + Text(x, "KerNev") + " " + Text(x, "SzulDatum")));
            return Response("", new XElement(Ob + "Kotvenyszam", number),
                new XElement(Ob + "KotvenyPdf", Convert.ToBase64String(Pdf(policy))),
                new XElement(Ob + "FedezetPdf", Convert.ToBase64String(Pdf(cover))));
        }

        // a one-page PDF of the given lines (Helvetica, ASCII letters)
        private static byte[] Pdf(List<string> lines)
        {
            var text = new StringBuilder("BT /F1 12 Tf 50 800 Td 16 TL\n");
            foreach (string line in lines)
            {
                string ascii = new string(line.Normalize(NormalizationForm.FormD).Where(ch => ch < 128).ToArray());
                text.Append("(" + ascii.Replace("\\", "\\\\").Replace("(", "\\(").Replace(")", "\\)") + ") Tj T*\n");
            }
            text.Append("ET");
            string[] objects =
            {
                "<< /Type /Catalog /Pages 2 0 R >>",
                "<< /Type /Pages /Kids [3 0 R] /Count 1 >>",
                "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 4 0 R >> >> /Contents 5 0 R >>",
                "<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>",
                "<< /Length " + text.Length + " >>\nstream\n" + text + "\nendstream"
            };
            var pdf = new StringBuilder("%PDF-1.4\n");
            var offsets = new List<int>();
            for (int i = 0; i < objects.Length; i++)
            {
                offsets.Add(pdf.Length);
                pdf.Append((i + 1) + " 0 obj\n" + objects[i] + "\nendobj\n");
            }
            int xref = pdf.Length;
            pdf.Append("xref\n0 " + (objects.Length + 1) + "\n0000000000 65535 f \n");
            foreach (int offset in offsets) pdf.Append(offset.ToString("0000000000", Inv) + " 00000 n \n");
            pdf.Append("trailer\n<< /Size " + (objects.Length + 1) + " /Root 1 0 R >>\nstartxref\n" + xref + "\n%%EOF\n");
            return Encoding.ASCII.GetBytes(pdf.ToString());
        }
    }
}
