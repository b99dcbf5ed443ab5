// Stand-in for the Nutra central server: its SOAP web service NutraService.asmx (SOAP 1.1, document/literal,
// wrapped parameters, namespace http://nutra.example/nutra/NutraService), as the proxy
// 001_CaltaVik/src/hu/caltavik/nutra/NutraService.svc.vb calls it from 001's NutraComm (the desktop's
// catalogue and reservation calls) and from 006's NutraController, AgentLogger and AgentUpdater (the
// agent's login, table sync, updates, upload and logging). It listens on 127.0.0.1 only; each request and
// reply element is (de)serialized with XmlSerializer from the operation's own signature in Operations.cs,
// as the proxy does on its side. A login (ClientLogin, RegisterOnliner) starts a session kept in the cookie
// NutraSession; without one the operations answer as the server does to an expired session: no data set,
// 0 or False, and the callers log in again.
// Its store is a data folder (NutraStore.cs lists the files): the centres that may log in, its catalogue,
// the tables it serves for sync, the update files it offers, and under received/ what it is sent.
// Start: mono Nutra.exe <port> <datafolder>; the centre's center_NUraIP is then
// http://127.0.0.1:<port>/nutra/NutraService.asmx.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Reflection;
using System.Text;
using System.Threading;
using System.Xml;
using System.Xml.Serialization;

namespace Nutra
{
    public class NutraServer : IDisposable
    {
        public const string Namespace = "http://nutra.example/nutra/NutraService";
        private const string SoapNs = "http://schemas.xmlsoap.org/soap/envelope/";
        private const string SessionCookie = "NutraSession";

        private readonly HttpListener listener = new HttpListener();
        private readonly object sync = new object();
        private readonly Dictionary<string, Session> sessions = new Dictionary<string, Session>();
        private readonly Dictionary<string, XmlSerializer[]> serializers = new Dictionary<string, XmlSerializer[]>();
        private Thread thread;

        public NutraStore Store { get; private set; }
        public string Url { get; private set; }

        public NutraServer(int port, string dataFolder)
        {
            Store = new NutraStore(dataFolder);
            Url = "http://127.0.0.1:" + port + "/nutra/NutraService.asmx";
            listener.Prefixes.Add("http://127.0.0.1:" + port + "/");
        }

        public void Start()
        {
            listener.Start();
            thread = new Thread(Serve) { IsBackground = true };
            thread.Start();
        }

        public void Dispose()
        {
            listener.Close();
        }

        private static int Main(string[] args)
        {
            if (args.Length < 2)
            {
                Console.Error.WriteLine("usage: Nutra.exe <port> <datafolder>");
                return 2;
            }
            var server = new NutraServer(int.Parse(args[0], CultureInfo.InvariantCulture), Path.GetFullPath(args[1]));
            server.Start();
            Console.WriteLine("Nutra stand-in listening on " + server.Url + " data: " + server.Store.Folder);
            Thread.Sleep(Timeout.Infinite);
            return 0;
        }

        private void Serve()
        {
            while (listener.IsListening)
            {
                HttpListenerContext context;
                try
                {
                    context = listener.GetContext();
                }
                catch (Exception)
                {
                    return;
                }
                try
                {
                    lock (sync)
                        Handle(context);
                }
                catch (Exception ex)
                {
                    Console.Error.WriteLine(ex);
                }
            }
        }

        private void Handle(HttpListenerContext context)
        {
            HttpListenerResponse response = context.Response;
            byte[] answer;
            try
            {
                if (context.Request.HttpMethod != "POST")
                    throw new InvalidOperationException("Only SOAP POST requests are served.");
                Cookie cookie = context.Request.Cookies[SessionCookie];
                Session session = null;
                if (cookie != null)
                    sessions.TryGetValue(cookie.Value, out session);

                var ops = new Operations(Store, session);
                object result;
                MethodInfo method;
                using (XmlReader reader = XmlReader.Create(context.Request.InputStream, new XmlReaderSettings { IgnoreWhitespace = true }))
                {
                    reader.MoveToContent();
                    reader.ReadStartElement("Envelope", SoapNs);
                    reader.MoveToContent();
                    if (reader.LocalName == "Header" && reader.NamespaceURI == SoapNs)
                        reader.Skip();
                    reader.MoveToContent();
                    reader.ReadStartElement("Body", SoapNs);
                    reader.MoveToContent();
                    if (reader.NamespaceURI != Namespace)
                        throw new InvalidOperationException("Unknown namespace: " + reader.NamespaceURI);
                    method = typeof(Operations).GetMethod(reader.LocalName, BindingFlags.Public | BindingFlags.Instance | BindingFlags.DeclaredOnly);
                    if (method == null)
                        throw new InvalidOperationException("Unknown operation: " + reader.LocalName);
                    object[] parameters = (object[])Serializers(method)[0].Deserialize(reader);
                    try
                    {
                        result = method.Invoke(ops, parameters);
                    }
                    catch (TargetInvocationException ex)
                    {
                        throw ex.InnerException;
                    }
                }

                if (ops.Started != null)
                {
                    string id = Guid.NewGuid().ToString("N");
                    sessions[id] = ops.Started;
                    response.AppendHeader("Set-Cookie", SessionCookie + "=" + id + "; path=/");
                }
                if (ops.Ended && cookie != null)
                    sessions.Remove(cookie.Value);
                answer = Envelope(w => Serializers(method)[1].Serialize(w, method.ReturnType == typeof(void) ? new object[0] : new[] { result }));
                response.StatusCode = 200;
            }
            catch (Exception ex)
            {
                Console.Error.WriteLine(ex);
                answer = Envelope(w =>
                {
                    w.WriteStartElement("soap", "Fault", SoapNs);
                    w.WriteElementString("faultcode", "soap:Server");
                    w.WriteElementString("faultstring", ex.Message);
                    w.WriteEndElement();
                });
                response.StatusCode = 500;
            }
            response.ContentType = "text/xml; charset=utf-8";
            response.ContentLength64 = answer.Length;
            response.OutputStream.Write(answer, 0, answer.Length);
            response.OutputStream.Close();
        }

        private static byte[] Envelope(Action<XmlWriter> body)
        {
            var ms = new MemoryStream();
            using (XmlWriter w = XmlWriter.Create(ms, new XmlWriterSettings { Encoding = new UTF8Encoding(false) }))
            {
                w.WriteStartDocument();
                w.WriteStartElement("soap", "Envelope", SoapNs);
                w.WriteAttributeString("xmlns", "xsi", null, "http://www.w3.org/2001/XMLSchema-instance");
                w.WriteAttributeString("xmlns", "xsd", null, "http://www.w3.org/2001/XMLSchema");
                w.WriteStartElement("soap", "Body", SoapNs);
                body(w);
                w.WriteEndElement();
                w.WriteEndElement();
            }
            return ms.ToArray();
        }

        // The request element is named after the operation and holds one element per parameter; the reply
        // element <op>Response holds <op>Result (document/literal, wrapped), all in the service's namespace.
        private XmlSerializer[] Serializers(MethodInfo method)
        {
            XmlSerializer[] pair;
            if (!serializers.TryGetValue(method.Name, out pair))
            {
                var importer = new XmlReflectionImporter();
                XmlReflectionMember[] ins = method.GetParameters()
                    .Select(p => new XmlReflectionMember { MemberName = p.Name, MemberType = p.ParameterType }).ToArray();
                XmlReflectionMember[] outs = method.ReturnType == typeof(void) ? new XmlReflectionMember[0]
                    : new[] { new XmlReflectionMember { MemberName = method.Name + "Result", MemberType = method.ReturnType } };
                // one mapping a call: a type on both sides (DataSet) may stand in one set of mappings only once
                pair = new[]
                {
                    XmlSerializer.FromMappings(new XmlMapping[] { importer.ImportMembersMapping(method.Name, Namespace, ins, true) })[0],
                    XmlSerializer.FromMappings(new XmlMapping[] { importer.ImportMembersMapping(method.Name + "Response", Namespace, outs, true) })[0]
                };
                serializers[method.Name] = pair;
            }
            return pair;
        }
    }

    /// <summary>A logged-in client: the desktop (ClientLogin) or a centre's agent (RegisterOnliner).</summary>
    public class Session
    {
        public int CenterId;
        public string Machine;
        public bool Agent;
        /// <summary>The newest timestamp of each table a SyncTableStart sent, kept by a successful SyncTableEnd.</summary>
        public readonly Dictionary<string, decimal> Pending = new Dictionary<string, decimal>(StringComparer.OrdinalIgnoreCase);
    }
}
