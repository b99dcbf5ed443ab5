// Stand-in for the web portal of the travel agency: the agent fetches the portal's reservation and
// cash-receipt documents from it, posts a returnmessage for each imported business case, and sends
// it the payments recorded in the back office. Plain HTTP on 127.0.0.1 only.
//
//   GET  /reservations[?lastid=N]  the reservations it holds (Web_Record_ID above N) as <Reservations>
//   POST /reservations             adds the BusinessCase elements of the body (a case with a held
//                                  Web_Record_ID replaces it: the booking was modified on the web)
//   GET  /cashreceipts             the cash receipts it holds as <CashReceipts>
//   POST /cashreceipts             adds cash-receipt BusinessCase elements (key Web_CashReceipt_ID)
//   POST /reservations/answer, /cashreceipts/answer   keeps the returnmessage posted
//   GET  /reservations/answer, /cashreceipts/answer   the kept returnmessages as <returnmessages>
//   POST /payments                 keeps each <payment> whose BusinessCaseID is a held reservation and
//                                  answers <ImportPaymentsResponse><PaymentsImported>n</…></…>
//   GET  /payments                 the payments kept, as <payments>
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Threading;
using System.Xml.Linq;

namespace WebPortal
{
    public class Portal : IDisposable
    {
        private readonly HttpListener listener = new HttpListener();
        private readonly object sync = new object();
        private readonly List<XElement> reservations = new List<XElement>();
        private readonly List<XElement> cashReceipts = new List<XElement>();
        private readonly List<XElement> payments = new List<XElement>();
        private readonly Dictionary<string, List<XElement>> answers = new Dictionary<string, List<XElement>>();
        private Thread thread;

        public string BaseUrl { get; private set; }

        public Portal(int port)
        {
            BaseUrl = "http://127.0.0.1:" + port + "/";
            listener.Prefixes.Add(BaseUrl);
        }

        public void Start()
        {
            listener.Start();
            thread = new Thread(Serve) { IsBackground = true };
            thread.Start();
        }

        /// <summary>Loads every .xml file of a folder as if it had been posted to /reservations or /cashreceipts.</summary>
        public void LoadFolder(string folder)
        {
            foreach (string file in Directory.GetFiles(folder, "*.xml").OrderBy(f => f))
            {
                XElement root = XElement.Load(file);
                if (root.Name.LocalName == "CashReceipts")
                    AddCases(cashReceipts, root, "Web_CashReceipt_ID");
                else
                    AddCases(reservations, root, "Web_Record_ID");
            }
        }

        private void Serve()
        {
            while (listener.IsListening)
            {
                HttpListenerContext ctx;
                try { ctx = listener.GetContext(); }
                catch (HttpListenerException) { return; }
                catch (ObjectDisposedException) { return; }
                try
                {
                    string body;
                    using (var reader = new StreamReader(ctx.Request.InputStream, Encoding.UTF8))
                        body = reader.ReadToEnd();
                    Reply(ctx, 200, Handle(ctx.Request.HttpMethod, ctx.Request.Url.AbsolutePath.TrimEnd('/').ToLowerInvariant(), ctx.Request.QueryString["lastid"], body));
                }
                catch (Exception ex)
                {
                    Reply(ctx, ex is KeyNotFoundException ? 404 : 400, ex.Message);
                }
            }
        }

        public string Handle(string method, string path, string lastid, string body)
        {
            lock (sync)
            {
                if (method == "GET" && path == "/reservations")
                {
                    int after = string.IsNullOrEmpty(lastid) ? int.MinValue : int.Parse(lastid);
                    return Document("Reservations", reservations.Where(c => RecordId(c) > after));
                }
                if (method == "GET" && path == "/cashreceipts")
                    return Document("CashReceipts", cashReceipts);
                if (method == "GET" && path == "/payments")
                    return Document("payments", payments);
                if (method == "GET" && path.EndsWith("/answer"))
                    return Document("returnmessages", Answers(path));
                if (method != "POST")
                    throw new KeyNotFoundException(method + " " + path);

                XElement posted = XElement.Parse(body);
                switch (path)
                {
                    case "/reservations":
                        return AddCases(reservations, posted, "Web_Record_ID").ToString();
                    case "/cashreceipts":
                        return AddCases(cashReceipts, posted, "Web_CashReceipt_ID").ToString();
                    case "/reservations/answer":
                    case "/cashreceipts/answer":
                        if (posted.Name.LocalName != "returnmessage")
                            throw new InvalidDataException("returnmessage expected");
                        Answers(path).Add(posted);
                        return "";
                    case "/payments":
                        int imported = 0;
                        foreach (XElement payment in posted.DescendantsAndSelf("payment"))
                        {
                            string caseId = (string)payment.Element("BusinessCaseID") ?? "";
                            if (reservations.Any(c => (string)c.Element("Web_Record_ID") == caseId))
                            {
                                payments.Add(new XElement(payment));
                                imported++;
                            }
                        }
                        return new XElement("ImportPaymentsResponse", new XElement("PaymentsImported", imported)).ToString(SaveOptions.DisableFormatting);
                }
                throw new KeyNotFoundException(method + " " + path);
            }
        }

        private List<XElement> Answers(string path)
        {
            List<XElement> list;
            if (!answers.TryGetValue(path, out list))
                answers[path] = list = new List<XElement>();
            return list;
        }

        private static int RecordId(XElement businessCase)
        {
            int id;
            return int.TryParse((string)businessCase.Element("Web_Record_ID"), out id) ? id : int.MinValue;
        }

        private static int AddCases(List<XElement> store, XElement posted, string key)
        {
            int count = 0;
            foreach (XElement bc in posted.DescendantsAndSelf("BusinessCase").ToList())
            {
                string id = (string)bc.Element(key) ?? "";
                store.RemoveAll(c => (string)c.Element(key) == id);
                store.Add(new XElement(bc));
                count++;
            }
            return count;
        }

        private static string Document(string root, IEnumerable<XElement> items)
        {
            return "<?xml version=\"1.0\" encoding=\"utf-8\"?>" + new XElement(root, items.Select(i => new XElement(i))).ToString(SaveOptions.DisableFormatting);
        }

        private static void Reply(HttpListenerContext ctx, int status, string text)
        {
            byte[] bytes = Encoding.UTF8.GetBytes(text ?? "");
            ctx.Response.StatusCode = status;
            ctx.Response.ContentType = "text/xml; charset=utf-8";
            ctx.Response.ContentLength64 = bytes.Length;
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length);
            ctx.Response.OutputStream.Close();
        }

        public void Dispose()
        {
            listener.Close();
        }

        /// <summary>WebPortal.exe PORT [FOLDER]: serves until Ctrl+C.</summary>
        public static void Main(string[] args)
        {
            var portal = new Portal(args.Length > 0 ? int.Parse(args[0]) : 8089);
            if (args.Length > 1)
                portal.LoadFolder(args[1]);
            portal.Start();
            Console.WriteLine("WebPortal listening on " + portal.BaseUrl);
            var done = new ManualResetEvent(false);
            Console.CancelKeyPress += (s, e) => { e.Cancel = true; done.Set(); };
            done.WaitOne();
            portal.Dispose();
        }
    }
}
