// Stand-in for the tax authority's online-invoice REST API v3.0 (tokenExchange, manageInvoice,
// queryTransactionStatus, queryInvoiceData under /invoiceService/v3/), for 008_NavXmlSender.
// It listens on 127.0.0.1 only and works from its own data folder:
//   users.txt        one technical user a line: login <TAB> password <TAB> taxNumber(8) <TAB> signKey <TAB> changeKey(16)
//   transactions/    one file per accepted manageInvoice request, named by its transaction id
// Every request is checked: the user and the SHA-512 password hash against users.txt
// (INVALID_SECURITY_USER), the SHA3-512 request signature (INVALID_REQUEST_SIGNATURE).
// Exchange tokens are AES-128 ECB encrypted under the user's change key and are good for one
// manageInvoice within five minutes (INVALID_EXCHANGE_TOKEN).
// Start: mono NavOnlineInvoice.exe <port> <datafolder>; the client's NavXmlUrl setting is then
// http://127.0.0.1:<port>.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Security.Cryptography;
using System.Text;
using System.Xml.Linq;
using Org.BouncyCastle.Crypto.Digests;

namespace NavOnlineInvoice
{
    internal class ApiError : Exception
    {
        public int HttpStatus;
        public string ErrorCode;

        public ApiError(int httpstatus, string errorcode, string message) : base(message)
        {
            HttpStatus = httpstatus;
            ErrorCode = errorcode;
        }
    }

    internal class User
    {
        public string Login, Password, TaxNumber, SignKey, ChangeKey;
    }

    internal class Program
    {
        private static readonly XNamespace Api = "http://schemas.nav.gov.hu/OSA/3.0/api";
        private static readonly XNamespace Common = "http://schemas.nav.gov.hu/NTCA/1.0/common";
        private static readonly XNamespace Data = "http://schemas.nav.gov.hu/OSA/3.0/data";

        private static string datafolder;
        private static readonly object storelock = new object();
        // exchange token -> (login, valid until, UTC)
        private static readonly Dictionary<string, Tuple<string, DateTime>> tokens = new Dictionary<string, Tuple<string, DateTime>>();

        private static int Main(string[] args)
        {
            if (args.Length < 2)
            {
                Console.Error.WriteLine("usage: NavOnlineInvoice.exe <port> <datafolder>");
                return 2;
            }
            int port = int.Parse(args[0], CultureInfo.InvariantCulture);
            datafolder = Path.GetFullPath(args[1]);
            Directory.CreateDirectory(Path.Combine(datafolder, "transactions"));

            HttpListener listener = new HttpListener();
            listener.Prefixes.Add("http://127.0.0.1:" + port + "/");
            listener.Start();
            Console.WriteLine("NavOnlineInvoice listening on http://127.0.0.1:" + port + "/ data: " + datafolder);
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
            string body;
            using (StreamReader reader = new StreamReader(context.Request.InputStream, Encoding.UTF8))
            {
                body = reader.ReadToEnd();
            }

            int status = 200;
            XDocument response;
            string operation = context.Request.Url.AbsolutePath.TrimEnd('/');
            XElement request = null;
            try
            {
                const string prefix = "/invoiceService/v3/";
                if (context.Request.HttpMethod != "POST" || !operation.StartsWith(prefix))
                {
                    throw new ApiError(404, "INVALID_OPERATION", "Unknown operation: " + context.Request.Url.AbsolutePath);
                }
                operation = operation.Substring(prefix.Length);
                try
                {
                    request = XDocument.Parse(body).Root;
                }
                catch (Exception ex)
                {
                    throw new ApiError(400, "INVALID_REQUEST", "The request is not well-formed XML: " + ex.Message);
                }
                if (request.Name != Api + (char.ToUpper(operation[0]) + operation.Substring(1) + "Request"))
                {
                    throw new ApiError(400, "INVALID_REQUEST", "Root element " + request.Name.LocalName + " does not fit operation " + operation);
                }

                User user = Authenticate(request, operation);
                switch (operation)
                {
                    case "tokenExchange":
                        response = TokenExchange(request, user);
                        break;
                    case "manageInvoice":
                        response = ManageInvoice(request, user);
                        break;
                    case "queryTransactionStatus":
                        response = QueryTransactionStatus(request, user);
                        break;
                    case "queryInvoiceData":
                        response = QueryInvoiceData(request, user);
                        break;
                    default:
                        throw new ApiError(404, "INVALID_OPERATION", "Unknown operation: " + operation);
                }
            }
            catch (ApiError err)
            {
                status = err.HttpStatus;
                response = GeneralError(request, err.ErrorCode, err.Message);
            }
            catch (Exception ex)
            {
                status = 500;
                response = new XDocument(new XElement(Common + "GeneralExceptionResponse",
                    new XElement(Common + "funcCode", "ERROR"),
                    new XElement(Common + "errorCode", "OPERATION_FAILED"),
                    new XElement(Common + "message", ex.Message)));
            }

            Console.WriteLine(DateTime.UtcNow.ToString("s") + " " + operation + " -> " + status);
            byte[] bytes = Encoding.UTF8.GetBytes(response.Declaration + response.ToString(SaveOptions.DisableFormatting));
            context.Response.StatusCode = status;
            context.Response.ContentType = "application/xml;charset=UTF-8";
            context.Response.ContentLength64 = bytes.Length;
            context.Response.OutputStream.Write(bytes, 0, bytes.Length);
            context.Response.OutputStream.Close();
        }

        #region authentication

        private static User Authenticate(XElement request, string operation)
        {
            XElement header = request.Element(Common + "header");
            XElement userheader = request.Element(Common + "user");
            if (header == null || userheader == null)
            {
                throw new ApiError(400, "INVALID_REQUEST", "Missing header or user element");
            }
            string login = (string)userheader.Element(Common + "login") ?? "";
            string passwordhash = (string)userheader.Element(Common + "passwordHash") ?? "";
            string taxnumber = (string)userheader.Element(Common + "taxNumber") ?? "";

            User user = LoadUsers().FirstOrDefault(u => u.Login == login);
            if (user == null
                || !string.Equals(Hex(SHA512.Create().ComputeHash(Encoding.UTF8.GetBytes(user.Password))), passwordhash, StringComparison.OrdinalIgnoreCase)
                || user.TaxNumber != taxnumber)
            {
                throw new ApiError(401, "INVALID_SECURITY_USER", "Helytelen authentikációs adatok");
            }

            string requestid = (string)header.Element(Common + "requestId") ?? "";
            DateTime timestamp;
            if (!DateTime.TryParse((string)header.Element(Common + "timestamp"), CultureInfo.InvariantCulture,
                                   DateTimeStyles.AdjustToUniversal | DateTimeStyles.AssumeUniversal, out timestamp))
            {
                throw new ApiError(400, "INVALID_REQUEST", "Invalid header timestamp");
            }

            string partial = "";
            if (operation == "manageInvoice")
            {
                // one SHA3-512 a operation: operation name + base64 invoice data, in index order
                foreach (XElement op in request.Descendants(Api + "invoiceOperation").Where(e => e.HasElements)
                                               .OrderBy(e => (int)e.Element(Api + "index")))
                {
                    partial += Sha3((string)op.Element(Api + "invoiceOperation") + ((string)op.Element(Api + "invoiceData") ?? "").Trim());
                }
            }
            string expected = Sha3(requestid + timestamp.ToString("yyyyMMddHHmmss", CultureInfo.InvariantCulture) + user.SignKey + partial);
            string signature = (string)userheader.Element(Common + "requestSignature") ?? "";
            if (!string.Equals(expected, signature, StringComparison.OrdinalIgnoreCase))
            {
                throw new ApiError(401, "INVALID_REQUEST_SIGNATURE", "Helytelen kérés aláírás");
            }
            return user;
        }

        private static List<User> LoadUsers()
        {
            string path = Path.Combine(datafolder, "users.txt");
            if (!File.Exists(path))
            {
                return new List<User>();
            }
            return File.ReadAllLines(path, Encoding.UTF8)
                       .Where(l => l.Trim().Length > 0 && !l.StartsWith("#"))
                       .Select(l => l.Split('\t'))
                       .Where(f => f.Length >= 5)
                       .Select(f => new User { Login = f[0], Password = f[1], TaxNumber = f[2], SignKey = f[3], ChangeKey = f[4] })
                       .ToList();
        }

        private static string Sha3(string text)
        {
            byte[] message = Encoding.UTF8.GetBytes(text);
            Sha3Digest digest = new Sha3Digest(512);
            digest.BlockUpdate(message, 0, message.Length);
            byte[] result = new byte[digest.GetDigestSize()];
            digest.DoFinal(result, 0);
            return Hex(result);
        }

        private static string Hex(byte[] bytes)
        {
            return string.Concat(bytes.Select(b => b.ToString("X2")));
        }

        #endregion

        #region operations

        private static XDocument TokenExchange(XElement request, User user)
        {
            string token = Guid.NewGuid().ToString("N").ToUpperInvariant() + Guid.NewGuid().ToString("N").Substring(0, 16).ToUpperInvariant();
            DateTime from = DateTime.UtcNow;
            DateTime to = from.AddMinutes(5);
            lock (tokens)
            {
                tokens[token] = Tuple.Create(user.Login, to);
            }

            byte[] encrypted;
            using (Aes aes = Aes.Create())
            {
                aes.Key = Encoding.UTF8.GetBytes(user.ChangeKey);
                aes.Mode = CipherMode.ECB;
                aes.Padding = PaddingMode.PKCS7;
                byte[] plain = Encoding.UTF8.GetBytes(token);
                using (ICryptoTransform encryptor = aes.CreateEncryptor())
                {
                    encrypted = encryptor.TransformFinalBlock(plain, 0, plain.Length);
                }
            }

            return Response("TokenExchangeResponse", request,
                new XElement(Api + "encodedExchangeToken", Convert.ToBase64String(encrypted)),
                new XElement(Api + "tokenValidityFrom", from.ToString("yyyy-MM-ddTHH:mm:ss.fffZ")),
                new XElement(Api + "tokenValidityTo", to.ToString("yyyy-MM-ddTHH:mm:ss.fffZ")));
        }

        private static XDocument ManageInvoice(XElement request, User user)
        {
            string token = (string)request.Element(Api + "exchangeToken") ?? "";
            lock (tokens)
            {
                Tuple<string, DateTime> t;
                if (!tokens.TryGetValue(token, out t) || t.Item1 != user.Login || t.Item2 < DateTime.UtcNow)
                {
                    throw new ApiError(400, "INVALID_EXCHANGE_TOKEN", "Érvénytelen vagy lejárt exchange token");
                }
                tokens.Remove(token);
            }

            List<XElement> operations = request.Element(Api + "invoiceOperations")?.Elements(Api + "invoiceOperation").ToList()
                                        ?? new List<XElement>();
            if (operations.Count == 0 || operations.Count > 100)
            {
                throw new ApiError(400, "INVALID_REQUEST", "A request holds 1 to 100 invoice operations");
            }

            string transactionid;
            lock (storelock)
            {
                do
                {
                    transactionid = Guid.NewGuid().ToString("N").Substring(0, 16).ToUpperInvariant();
                } while (File.Exists(TransactionPath(transactionid)));

                XElement transaction = new XElement("transaction",
                    new XAttribute("id", transactionid),
                    new XAttribute("taxNumber", user.TaxNumber),
                    new XAttribute("login", user.Login),
                    new XAttribute("received", DateTime.UtcNow.ToString("o")),
                    operations.Select(op => new XElement("operation",
                        new XAttribute("index", (int)op.Element(Api + "index")),
                        new XAttribute("type", (string)op.Element(Api + "invoiceOperation")),
                        ((string)op.Element(Api + "invoiceData") ?? "").Trim())));
                transaction.Save(TransactionPath(transactionid));
            }

            return Response("ManageInvoiceResponse", request, new XElement(Api + "transactionId", transactionid));
        }

        private static XDocument QueryTransactionStatus(XElement request, User user)
        {
            string transactionid = (string)request.Element(Api + "transactionId") ?? "";
            XElement transaction = LoadTransactions(user).FirstOrDefault(t => (string)t.Attribute("id") == transactionid);
            if (transaction == null)
            {
                return Response("QueryTransactionStatusResponse", request);
            }

            return Response("QueryTransactionStatusResponse", request,
                new XElement(Api + "processingResults",
                    transaction.Elements("operation").Select(op => ProcessingResult(op, user)),
                    new XElement(Api + "originalRequestVersion", "3.0")));
        }

        /// <summary>
        /// An invoice is DONE when its data is invoice XML of the taxpayer and, for a storno with a
        /// master, its original invoice was accepted before; otherwise ABORTED with the reason.
        /// </summary>
        private static XElement ProcessingResult(XElement operation, User user)
        {
            XElement result = new XElement(Api + "processingResult",
                new XElement(Api + "index", (string)operation.Attribute("index")));
            XElement invoicedata = ReadInvoiceData(operation);
            // Every query decides DONE or ABORTED from the stored data alone, and never reports an
            // intermediate status. The NAV Online Invoice service processes a submission
            // asynchronously and may first report statuses such as RECEIVED or PROCESSING.
            string status = "DONE";
            XElement message = null;
            // Only the root element name is tested here. The NAV service also validates the
            // invoice data against its XSD schema and many more business rules, so data that
            // reaches DONE here can still be rejected there.
            if (invoicedata == null || invoicedata.Name != Data + "InvoiceData")
            {
                status = "ABORTED";
                message = new XElement(Api + "technicalValidationMessages",
                    new XElement(Common + "validationResultCode", "ERROR"),
                    new XElement(Common + "validationErrorCode", "SCHEMA_VIOLATION"),
                    new XElement(Common + "message", "The invoice data is not an InvoiceData document"));
            }
            else if ((string)invoicedata.Descendants(Data + "supplierTaxNumber").Elements().FirstOrDefault() != user.TaxNumber)
            {
                status = "ABORTED";
                message = BusinessMessage("INVALID_SUPPLIER_TAX_NUMBER", "The supplier is not the taxpayer of the user");
            }
            else
            {
                XElement reference = invoicedata.Descendants(Data + "invoiceReference").FirstOrDefault();
                if (reference != null && !(bool)reference.Element(Data + "modifyWithoutMaster"))
                {
                    string original = (string)reference.Element(Data + "originalInvoiceNumber");
                    if (FindInvoice(user, original, (string)operation.Parent.Attribute("received")) == null)
                    {
                        status = "ABORTED";
                        message = BusinessMessage("INVOICE_NUMBER_NOT_FOUND", "The original invoice " + original + " is unknown");
                    }
                }
            }
            result.Add(new XElement(Api + "invoiceStatus", status));
            result.Add(message);
            result.Add(new XElement(Api + "compressedContentIndicator", "false"));
            return result;
        }

        private static XElement BusinessMessage(string code, string text)
        {
            return new XElement(Api + "businessValidationMessages",
                new XElement(Api + "validationResultCode", "ERROR"),
                new XElement(Api + "validationErrorCode", code),
                new XElement(Api + "message", text));
        }

        private static XDocument QueryInvoiceData(XElement request, User user)
        {
            XElement query = request.Element(Api + "invoiceNumberQuery");
            string invoicenumber = (string)query?.Element(Api + "invoiceNumber") ?? "";
            string direction = (string)query?.Element(Api + "invoiceDirection") ?? "";
            // A query with direction INBOUND always gets an empty result here. The NAV service
            // also answers INBOUND queries with invoices issued to the taxpayer by others.
            if (direction != "OUTBOUND")
            {
                // only the taxpayer's own (outbound) invoices are held here
                return Response("QueryInvoiceDataResponse", request);
            }

            XElement operation = FindInvoice(user, invoicenumber, null);
            if (operation == null)
            {
                return Response("QueryInvoiceDataResponse", request);
            }
            return Response("QueryInvoiceDataResponse", request,
                new XElement(Api + "invoiceDataResult",
                    new XElement(Api + "invoiceData", operation.Value),
                    new XElement(Api + "auditData",
                        new XElement(Api + "insdate", (string)operation.Parent.Attribute("received")),
                        new XElement(Api + "insCusUser", (string)operation.Parent.Attribute("login")),
                        new XElement(Api + "source", "OSZ"),
                        new XElement(Api + "transactionId", (string)operation.Parent.Attribute("id")),
                        new XElement(Api + "index", (string)operation.Attribute("index"))),
                    new XElement(Api + "compressedContentIndicator", "false")));
        }

        /// <summary>
        /// The last accepted invoice of the user's taxpayer with that number, received before
        /// the given time (ISO 8601) when one is given.
        /// </summary>
        private static XElement FindInvoice(User user, string invoicenumber, string receivedbefore)
        {
            return LoadTransactions(user)
                .Where(t => receivedbefore == null || string.CompareOrdinal((string)t.Attribute("received"), receivedbefore) < 0)
                .OrderBy(t => (string)t.Attribute("received"))
                .SelectMany(t => t.Elements("operation"))
                .Where(op => (string)ReadInvoiceData(op)?.Element(Data + "invoiceNumber") == invoicenumber)
                .LastOrDefault();
        }

        private static List<XElement> LoadTransactions(User user)
        {
            lock (storelock)
            {
                return Directory.GetFiles(Path.Combine(datafolder, "transactions"), "*.xml")
                                .Select(f => XElement.Load(f))
                                .Where(t => (string)t.Attribute("taxNumber") == user.TaxNumber)
                                .ToList();
            }
        }

        private static XElement ReadInvoiceData(XElement operation)
        {
            try
            {
                return XDocument.Parse(Encoding.UTF8.GetString(Convert.FromBase64String(operation.Value))).Root;
            }
            catch (Exception)
            {
                return null;
            }
        }

        private static string TransactionPath(string transactionid)
        {
            return Path.Combine(datafolder, "transactions", transactionid + ".xml");
        }

        #endregion

        #region responses

        private static XDocument Response(string name, XElement request, params object[] content)
        {
            return new XDocument(new XDeclaration("1.0", "UTF-8", "yes"),
                new XElement(Api + name,
                    new XAttribute(XNamespace.Xmlns + "common", Common.NamespaceName),
                    ResponseHeader(request),
                    new XElement(Common + "result", new XElement(Common + "funcCode", "OK")),
                    Software(request),
                    content));
        }

        private static XDocument GeneralError(XElement request, string errorcode, string message)
        {
            return new XDocument(new XDeclaration("1.0", "UTF-8", "yes"),
                new XElement(Api + "GeneralErrorResponse",
                    new XAttribute(XNamespace.Xmlns + "common", Common.NamespaceName),
                    ResponseHeader(request),
                    new XElement(Common + "result",
                        new XElement(Common + "funcCode", "ERROR"),
                        new XElement(Common + "errorCode", errorcode),
                        new XElement(Common + "message", message)),
                    Software(request)));
        }

        private static XElement ResponseHeader(XElement request)
        {
            string requestid = (string)request?.Element(Common + "header")?.Element(Common + "requestId") ?? "";
            return new XElement(Common + "header",
                new XElement(Common + "requestId", requestid),
                new XElement(Common + "timestamp", DateTime.UtcNow.ToString("yyyy-MM-ddTHH:mm:ss.fffZ")),
                new XElement(Common + "requestVersion", "3.0"),
                new XElement(Common + "headerVersion", "1.0"));
        }

        private static XElement Software(XElement request)
        {
            XElement software = request?.Element(Api + "software");
            return software == null ? null : new XElement(software);
        }

        #endregion
    }
}
