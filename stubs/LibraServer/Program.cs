// Stand-in for the Libra bookkeeping server, the SOAP interface that 004's LibraSender reaches
// through its four proxies (Base_WebService, Kozos_WebService, Ugyfel_WebService and
// Szamla_WebService). It answers RPC-encoded SOAP at the four endpoints
// /L3sInterfaceSOAPServer[_Kozos|_Ugyfel|_Szamla]/soap/IL3sInterfaceSOAPServer[_…] on 127.0.0.1,
// always with a utf-8 Content-Type (the Base and Ugyfel wrappers refuse any other reply).
// It keeps the sessions, and for each database opened with InitPldDB the clients with their
// addresses and bank accounts and the documents it is sent. The accounting periods come from
// periods.txt in its data folder. It answers with a SOAP fault where the server refuses: an unknown
// session, a database not opened for the session, a closed or unknown period, an unknown client,
// address, bank account or document, a document cancelled twice.
//
// Usage: LibraServer [--port 8089] [--data <folder>]
//   periods.txt      one period a line: ID|name|first day|last day|open (1 or 0), days as yyyy-MM-dd;
//                    read on every use. Missing at start: the months of this year, all open.
//   libra-state.xml  the databases with their clients and documents; rewritten after every change
//                    and read at start.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Xml;
using System.Xml.Linq;

/// <summary>
/// Requests are served one at a time by this loop: Libra.Handle parses the envelope into a Call,
/// routes it by endpoint and operation, and writes either a reply or a SOAP fault. Only a Fault or
/// malformed XML becomes a fault reply; any other exception reaches the catch here, which aborts
/// the connection. Sessions live only in memory, while each database's clients and documents sit in
/// one XDocument that is saved to disk after changes.
/// </summary>
static class Program
{
    static int Main(string[] args)
    {
        int port = 8089;
        string data = Directory.GetCurrentDirectory();
        for (int i = 0; i + 1 < args.Length; i += 2)
        {
            if (args[i] == "--port") port = int.Parse(args[i + 1]);
            else if (args[i] == "--data") data = args[i + 1];
        }
        Directory.CreateDirectory(data);
        var libra = new Libra(data);
        var listener = new HttpListener();
        listener.Prefixes.Add("http://127.0.0.1:" + port + "/");
        listener.Start();
        Console.WriteLine("LibraServer listening on http://127.0.0.1:" + port + "/");
        while (true)
        {
            HttpListenerContext ctx = listener.GetContext();
            try { libra.Handle(ctx); }
            catch (Exception ex)
            {
                Console.Error.WriteLine(ex);
                try { ctx.Response.Abort(); } catch { }
            }
        }
    }
}

class Fault : Exception
{
    public Fault(string message) : base(message) { }
}

// A value of the reply: a record of a SOAP type (fields are strings, records or arrays) ...
class Rec
{
    public readonly string Ns, Type;
    public readonly List<KeyValuePair<string, object>> Fields = new List<KeyValuePair<string, object>>();
    public Rec(string ns, string type) { Ns = ns; Type = type; }
    public Rec Add(string name, object value) { Fields.Add(new KeyValuePair<string, object>(name, value)); return this; }
}

// ... or a SOAP-encoded array of records.
class Arr
{
    public readonly string Ns, Type;
    public readonly List<Rec> Items;
    public Arr(string ns, string type, IEnumerable<Rec> items) { Ns = ns; Type = type; Items = items.ToList(); }
}

// One RPC-encoded call: the operation element and the multi-ref elements its parameters point to.
class Call
{
    static readonly XNamespace Xsi = "http://www.w3.org/2001/XMLSchema-instance";
    readonly XElement op;
    readonly Dictionary<string, XElement> ids = new Dictionary<string, XElement>();
    public readonly string Operation, Namespace;

    public Call(XDocument doc)
    {
        XElement body = doc.Root.Elements().FirstOrDefault(e => e.Name.LocalName == "Body");
        if (body == null) throw new Fault("No SOAP Body");
        foreach (XElement e in body.Descendants())
        {
            var id = (string)e.Attribute("id");
            if (id != null) ids[id] = e;
        }
        op = body.Elements().FirstOrDefault(e => e.Attribute("id") == null);
        if (op == null) throw new Fault("No operation in the SOAP Body");
        Operation = op.Name.LocalName;
        Namespace = op.Name.NamespaceName;
    }

    XElement Resolve(XElement e)
    {
        while (e != null)
        {
            var href = (string)e.Attribute("href");
            if (href == null || !href.StartsWith("#")) return e;
            if (!ids.TryGetValue(href.Substring(1), out e)) throw new Fault("Unresolved reference " + href);
        }
        return null;
    }

    public XElement Child(XElement parent, string name) =>
        Resolve(parent.Elements().FirstOrDefault(c => c.Name.LocalName == name));

    public XElement Param(string name) => Child(op, name);

    static string Value(XElement e)
    {
        if (e == null) return null;
        var nil = (string)e.Attribute(Xsi + "nil");
        if (nil == "true" || nil == "1") return null;
        return e.Value;
    }

    public string Text(string name) => Value(Param(name));

    // The string members of a record, by name; nested records and arrays are left to Child/Items.
    public Dictionary<string, string> Fields(XElement record)
    {
        var d = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
        if (record == null) return d;
        foreach (XElement c in record.Elements())
        {
            XElement v = Resolve(c);
            if (!v.HasElements) d[c.Name.LocalName] = Value(v);
        }
        return d;
    }

    public List<XElement> Items(XElement array) =>
        array == null ? new List<XElement>() : array.Elements().Select(Resolve).ToList();
}

class Session
{
    public string User, PldAlias;
}

class Libra
{
    const string Soap = "http://schemas.xmlsoap.org/soap/envelope/";
    const string Enc = "http://schemas.xmlsoap.org/soap/encoding/";
    const string Xsi = "http://www.w3.org/2001/XMLSchema-instance";
    const string Xsd = "http://www.w3.org/2001/XMLSchema";
    const string Common = "urn:L3sInterfaceSOAPServer_Common";
    const string Kozos = "urn:Remotable_Kozos";
    const string Ugyfel = "urn:Remotable_Ugyfel";
    const string Szamla = "urn:Remotable_Szamla";
    static readonly Dictionary<string, string> Prefixes = new Dictionary<string, string>
    {
        { Common, "com" }, { Kozos, "koz" }, { Ugyfel, "ugy" }, { Szamla, "szla" }
    };

    static readonly string[] ClientFields = { "ID", "Kod", "Megn", "Nemz", "Adoszam", "EU_Adoszam", "Jelleg", "Kulso_Kod" };
    static readonly string[] AddressFields = { "Ugyf_ID", "Gysor", "Cimtip_Kod", "Nev", "Orszagkod", "Irsz", "Varos", "Utca", "Utca_Interface" };
    static readonly string[] BankFields = { "Ugyf_ID", "Gysor", "PFJSZ", "Bank_ID", "Swift" };

    readonly string periodsPath, statePath;
    readonly XDocument state;
    readonly Dictionary<string, Session> sessions = new Dictionary<string, Session>();
    int lastSession;

    public Libra(string folder)
    {
        periodsPath = Path.Combine(folder, "periods.txt");
        statePath = Path.Combine(folder, "libra-state.xml");
        if (!File.Exists(periodsPath))
        {
            int year = DateTime.Today.Year;
            File.WriteAllLines(periodsPath, Enumerable.Range(1, 12).Select(m =>
                $"{year}{m:00}|{year}.{m:00}|{new DateTime(year, m, 1):yyyy-MM-dd}|{new DateTime(year, m, DateTime.DaysInMonth(year, m)):yyyy-MM-dd}|1"));
        }
        state = File.Exists(statePath) ? XDocument.Load(statePath) : new XDocument(new XElement("libra"));
    }

    public void Handle(HttpListenerContext ctx)
    {
        string path = ctx.Request.Url.AbsolutePath;
        string service = path.EndsWith("/soap/IL3sInterfaceSOAPServer") ? "" :
                         path.EndsWith("/soap/IL3sInterfaceSOAPServer_Kozos") ? "_Kozos" :
                         path.EndsWith("/soap/IL3sInterfaceSOAPServer_Ugyfel") ? "_Ugyfel" :
                         path.EndsWith("/soap/IL3sInterfaceSOAPServer_Szamla") ? "_Szamla" : null;
        if (service == null || ctx.Request.HttpMethod != "POST")
        {
            ctx.Response.StatusCode = 404;
            ctx.Response.Close();
            return;
        }
        string reply;
        int status = 200;
        try
        {
            XDocument doc;
            using (var reader = new StreamReader(ctx.Request.InputStream, Encoding.UTF8))
                doc = XDocument.Parse(reader.ReadToEnd());
            var call = new Call(doc);
            if (call.Namespace != "urn:SOAPInterface" + service + "-IL3sInterfaceSOAPServer" + service)
                throw new Fault("Operation " + call.Operation + " is not on this endpoint");
            Rec result = Dispatch(service, call);
            reply = Envelope(w =>
            {
                w.WriteStartElement("ns1", call.Operation + "Response", call.Namespace);
                Write(w, "return", result);
                w.WriteEndElement();
            });
        }
        catch (Exception ex) when (ex is Fault || ex is XmlException)
        {
            status = 500;
            reply = Envelope(w =>
            {
                w.WriteStartElement("soap", "Fault", Soap);
                w.WriteElementString("faultcode", "soap:Server");
                w.WriteElementString("faultstring", ex.Message);
                w.WriteElementString("detail", "");
                w.WriteEndElement();
            });
        }
        byte[] bytes = new UTF8Encoding(false).GetBytes(reply);
        ctx.Response.StatusCode = status;
        ctx.Response.ContentType = "text/xml; charset=utf-8";
        ctx.Response.ContentLength64 = bytes.Length;
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length);
        ctx.Response.Close();
    }

    Rec Dispatch(string service, Call c)
    {
        switch (service + ":" + c.Operation)
        {
            case ":StartSession": return StartSession(c);
            case ":InitPldDB": return InitPldDB(c);
            case ":CloseSession": return CloseSession(c);
            case "_Kozos:GetIdoszakok": return GetIdoszakok(c);
            case "_Ugyfel:GetUgyfelek": return GetUgyfelek(c);
            case "_Ugyfel:GetUgyfel": return GetUgyfel(c);
            case "_Ugyfel:InsertUgyfel": return InsertUgyfel(c);
            case "_Ugyfel:InsertUgyfelCim2": return InsertUgyfelDetail(c, "address", AddressFields);
            case "_Ugyfel:InsertUgyfelBank2": return InsertUgyfelDetail(c, "bank", BankFields);
            case "_Szamla:InsertBizonylat": return InsertBizonylat(c);
            case "_Szamla:BizonylatSztorno": return BizonylatSztorno(c);
        }
        throw new Fault("Operation " + c.Operation + " is not served by this stand-in");
    }

    // ---- Base: sessions

    Rec StartSession(Call c)
    {
        var conn = c.Fields(c.Param("L3sConn"));
        if (string.IsNullOrEmpty(Get(conn, "DBUser")) || string.IsNullOrEmpty(Get(conn, "DBAlias")))
            throw new Fault("Login failed: user and database are required");
        string id = "S" + (++lastSession) + "-" + Guid.NewGuid().ToString("N").Substring(0, 8);
        sessions[id] = new Session { User = Get(conn, "DBUser") };
        return new Rec(Common, "TSessionResponse").Add("Data", new Rec(Common, "TSessionRemotable").Add("SessionID", id));
    }

    Rec InitPldDB(Call c)
    {
        Session s = SessionOf(c.Text("SessionID"));
        string alias = Get(c.Fields(c.Param("ConnPld")), "DBAlias");
        if (string.IsNullOrEmpty(alias)) throw new Fault("No database given");
        s.PldAlias = alias;
        Database(alias);
        return new Rec(Common, "TTestConnectResponse");
    }

    Rec CloseSession(Call c)
    {
        string id = c.Text("SessionID");
        SessionOf(id);
        sessions.Remove(id);
        return new Rec(Common, "TSessionResponse");
    }

    Session SessionOf(string id)
    {
        if (id == null || !sessions.TryGetValue(id, out Session s)) throw new Fault("Invalid session: " + id);
        return s;
    }

    // The session must exist and have the Conn's database opened by InitPldDB.
    XElement Open(Call c)
    {
        Session s = SessionOf(c.Text("SessionID"));
        string alias = Get(c.Fields(c.Param("Conn")), "DBAlias");
        if (s.PldAlias == null || !string.Equals(alias, s.PldAlias, StringComparison.OrdinalIgnoreCase))
            throw new Fault("Database " + alias + " is not opened for this session");
        return Database(s.PldAlias);
    }

    XElement Database(string alias)
    {
        XElement db = state.Root.Elements("database").FirstOrDefault(d => string.Equals((string)d.Attribute("alias"), alias, StringComparison.OrdinalIgnoreCase));
        if (db == null)
        {
            // Client 0 is the database's own company: the issuer of every document.
            db = new XElement("database", new XAttribute("alias", alias),
                new XElement("client", new XAttribute("ID", "0"), new XAttribute("Kod", "0"), new XAttribute("Megn", alias)));
            state.Root.Add(db);
            Save();
        }
        return db;
    }

    // ---- Kozos: periods

    class Period
    {
        public string ID, Name;
        public DateTime First, Last;
        public bool Open;
    }

    List<Period> Periods()
    {
        var list = new List<Period>();
        foreach (string line in File.ReadAllLines(periodsPath))
        {
            if (line.Trim() == "" || line.StartsWith("#")) continue;
            string[] f = line.Split('|');
            if (f.Length < 5) continue;
            list.Add(new Period
            {
                ID = f[0].Trim(), Name = f[1].Trim(),
                First = ParseDate(f[2]), Last = ParseDate(f[3]),
                Open = f[4].Trim() == "1"
            });
        }
        return list;
    }

    Rec GetIdoszakok(Call c)
    {
        Open(c);
        string field = c.Text("Mezo") ?? "", value = c.Text("Ertek");
        IEnumerable<Period> found;
        if (field.Equals("datum", StringComparison.OrdinalIgnoreCase))
        {
            DateTime day = ParseDate(value);
            found = Periods().Where(p => p.First <= day && day <= p.Last);
        }
        else if (field.Equals("ID", StringComparison.OrdinalIgnoreCase))
            found = Periods().Where(p => p.ID == value);
        else
            throw new Fault("Unknown field for GetIdoszakok: " + field);
        return new Rec(Kozos, "TGetIdoszakokResponse").Add("Data", new Arr(Kozos, "TIdoszakRemotable", found.Select(p =>
            new Rec(Kozos, "TIdoszakRemotable").Add("ID", p.ID).Add("IdNev", p.Name)
                .Add("Kezdet", p.First.ToString("yyyy.MM.dd")).Add("Veg", p.Last.ToString("yyyy.MM.dd"))
                .Add("Nyitva", p.Open ? "1" : "0"))));
    }

    // ---- Ugyfel: clients, addresses, bank accounts

    Rec GetUgyfelek(Call c)
    {
        XElement db = Open(c);
        string field = c.Text("Mezo") ?? "", value = c.Text("Ertek") ?? "";
        if (!ClientFields.Contains(field, StringComparer.OrdinalIgnoreCase))
            throw new Fault("Unknown field for GetUgyfelek: " + field);
        var found = db.Elements("client").Where(cl => (string)cl.Attributes().FirstOrDefault(a =>
            a.Name.LocalName.Equals(field, StringComparison.OrdinalIgnoreCase)) == value);
        return new Rec(Ugyfel, "TGetUgyfelekResponse").Add("Data", new Arr(Ugyfel, "TUgyfelRemotable", found.Select(ClientRec)));
    }

    Rec GetUgyfel(Call c)
    {
        XElement db = Open(c);
        return new Rec(Ugyfel, "TGetUgyfelResponse").Add("Data", ClientRec(Client(db, c.Text("ID"))));
    }

    XElement Client(XElement db, string id)
    {
        XElement client = db.Elements("client").FirstOrDefault(cl => (string)cl.Attribute("ID") == id);
        if (client == null) throw new Fault("Unknown client: " + id);
        return client;
    }

    Rec ClientRec(XElement client)
    {
        var r = Copy(new Rec(Ugyfel, "TUgyfelRemotable"), client, ClientFields);
        r.Add("Cimek", new Arr(Ugyfel, "TUgyfelCimRemotable", client.Elements("address").Select(a => Copy(new Rec(Ugyfel, "TUgyfelCimRemotable"), a, AddressFields))));
        r.Add("Bankok", new Arr(Ugyfel, "TUgyfelBankRemotable", client.Elements("bank").Select(b => Copy(new Rec(Ugyfel, "TUgyfelBankRemotable"), b, BankFields))));
        return r;
    }

    Rec InsertUgyfel(Call c)
    {
        XElement db = Open(c);
        var added = new List<XElement>();
        foreach (XElement item in c.Items(c.Param("Adatok")))
        {
            var f = c.Fields(item);
            if (string.IsNullOrEmpty(Get(f, "Megn"))) throw new Fault("Client name (Megn) is required");
            var client = new XElement("client", new XAttribute("ID", NextId(db.Elements("client"))));
            foreach (string name in ClientFields.Skip(1))
                if (Get(f, name) != null) client.SetAttributeValue(name, Get(f, name));
            db.Add(client);
            added.Add(client);
        }
        Save();
        return new Rec(Common, "TIDkResponse").Add("Data", new Arr(Common, "TIDRemotable",
            added.Select(cl => new Rec(Common, "TIDRemotable").Add("ID", (string)cl.Attribute("ID")))));
    }

    // InsertUgyfelCim2 and InsertUgyfelBank2: a new address or bank account under an existing client,
    // numbered per client (Gysor) and across the database (ID).
    Rec InsertUgyfelDetail(Call c, string kind, string[] fields)
    {
        XElement db = Open(c);
        var items = c.Items(c.Param("Adatok")).Select(i => c.Fields(i)).ToList();
        foreach (var f in items)
        {
            Client(db, Get(f, "Ugyf_ID"));
            if (kind == "bank" && string.IsNullOrEmpty(Get(f, "PFJSZ"))) throw new Fault("Account number (PFJSZ) is required");
        }
        var result = new List<Rec>();
        foreach (var f in items)
        {
            XElement client = Client(db, Get(f, "Ugyf_ID"));
            var detail = new XElement(kind,
                new XAttribute("ID", NextId(db.Elements("client").Elements(kind))),
                new XAttribute("Gysor", NextId(client.Elements(kind), "Gysor")));
            foreach (string name in fields)
                if (name != "Gysor" && Get(f, name) != null) detail.SetAttributeValue(name, Get(f, name));
            client.Add(detail);
            result.Add(new Rec(Ugyfel, "TUgyf_IDGySorIDRemotable").Add("Ugyf_ID", (string)client.Attribute("ID"))
                .Add("GySor", (string)detail.Attribute("Gysor")).Add("ID", (string)detail.Attribute("ID")));
        }
        Save();
        return new Rec(Ugyfel, "TUgyf_IDGySorIDkResponse").Add("Data", new Arr(Ugyfel, "TUgyf_IDGySorIDRemotable", result));
    }

    // ---- Szamla: documents

    Rec InsertBizonylat(Call c)
    {
        XElement db = Open(c);
        var docs = new List<XElement>();
        foreach (XElement item in c.Items(c.Param("Adatok")))
        {
            var f = c.Fields(item);
            OpenPeriod(Periods().FirstOrDefault(p => p.ID == Get(f, "FKISZ_ID")), "period " + Get(f, "FKISZ_ID"));
            XElement client = Client(db, Get(f, "Ugyf_ID"));
            XElement own = Client(db, "0");
            Detail(own, "address", Get(f, "SCim_Gysor"));
            Detail(own, "bank", Get(f, "SBank_Gysor"));
            Detail(client, "address", Get(f, "UCim_Gysor"));
            Detail(client, "bank", Get(f, "UBank_Gysor"));
            var lines = c.Items(c.Child(item, "Tetelek"));
            if (lines.Count == 0) throw new Fault("Document " + Get(f, "Bizszam") + " has no items");
            var doc = new XElement("document", new XAttribute("kind", "invoice"));
            foreach (var kv in f) doc.SetAttributeValue(kv.Key, kv.Value);
            foreach (XElement line in lines) doc.Add(Element("item", c.Fields(line)));
            foreach (XElement entry in c.Items(c.Child(item, "Fokonyv"))) doc.Add(Element("ledger", c.Fields(entry)));
            docs.Add(doc);
        }
        return new Rec(Szamla, "TInsertBizonylatResponse").Add("Data", new Arr(Szamla, "TBizonylatIDRemotable", docs.Select(d => Store(db, d))));
    }

    Rec BizonylatSztorno(Call c)
    {
        XElement db = Open(c);
        var docs = new List<XElement>();
        foreach (XElement item in c.Items(c.Param("Adatok")))
        {
            var f = c.Fields(item);
            string id = Get(f, "ID");
            XElement original = db.Elements("document").FirstOrDefault(d => (string)d.Attribute("ID") == id && (string)d.Attribute("kind") == "invoice");
            if (original == null) throw new Fault("Unknown document: " + id);
            if (original.Attribute("Storno_ID") != null || docs.Any(d => (string)d.Attribute("StornoOf") == id))
                throw new Fault("Document " + id + " is already cancelled");
            DateTime day = ParseDate(Get(f, "Telj"));
            Period period = OpenPeriod(Periods().FirstOrDefault(p => p.First <= day && day <= p.Last), "no period for " + Get(f, "Telj"));
            var doc = new XElement("document", new XAttribute("kind", "storno"), new XAttribute("StornoOf", id));
            foreach (XAttribute a in original.Attributes())
                if (a.Name != "kind" && a.Name != "ID") doc.SetAttributeValue(a.Name, a.Value);
            foreach (var kv in f)
                if (!kv.Key.Equals("ID", StringComparison.OrdinalIgnoreCase)) doc.SetAttributeValue(kv.Key, kv.Value);
            doc.SetAttributeValue("FKISZ_ID", period.ID);
            docs.Add(doc);
        }
        var result = docs.Select(d => Store(db, d)).ToList();
        foreach (XElement d in docs)
            db.Elements("document").First(o => (string)o.Attribute("ID") == (string)d.Attribute("StornoOf"))
              .SetAttributeValue("Storno_ID", (string)d.Attribute("ID"));
        Save();
        return new Rec(Szamla, "TBizonylatSztornoResponse").Add("Data", new Arr(Szamla, "TBizonylatIDRemotable", result));
    }

    static Period OpenPeriod(Period p, string what)
    {
        if (p == null) throw new Fault("Unknown accounting period (" + what + ")");
        if (!p.Open) throw new Fault("Accounting period " + p.ID + " (" + p.Name + ") is closed");
        return p;
    }

    static void Detail(XElement client, string kind, string gysor)
    {
        if (string.IsNullOrEmpty(gysor)) return;
        if (!client.Elements(kind).Any(d => (string)d.Attribute("Gysor") == gysor))
            throw new Fault("Client " + (string)client.Attribute("ID") + " has no " + kind + " " + gysor);
    }

    // Numbers and files a document; its filing number is the journal code and the document's ID.
    Rec Store(XElement db, XElement doc)
    {
        string id = NextId(db.Elements("document"));
        doc.SetAttributeValue("ID", id);
        doc.SetAttributeValue("Iktatoszam", ((string)doc.Attribute("Iktip_Kod") ?? "") + "/" + id);
        db.Add(doc);
        Save();
        var r = new Rec(Szamla, "TBizonylatIDRemotable").Add("ID", id);
        foreach (string name in new[] { "Fkisz_id", "Iktip_Kod", "Ikt_T_Kod", "Erv", "Iktatoszam", "Hivszam", "Bizszam", "Igaz" })
            r.Add(name, (string)doc.Attributes().FirstOrDefault(a => a.Name.LocalName.Equals(name, StringComparison.OrdinalIgnoreCase)));
        return r;
    }

    // ---- helpers

    static string Get(Dictionary<string, string> f, string name) => f.TryGetValue(name, out string v) ? v : null;

    static XElement Element(string name, Dictionary<string, string> fields)
    {
        var e = new XElement(name);
        foreach (var kv in fields) e.SetAttributeValue(kv.Key, kv.Value);
        return e;
    }

    static Rec Copy(Rec r, XElement from, string[] fields)
    {
        foreach (string name in fields)
            if (from.Attribute(name) != null) r.Add(name, (string)from.Attribute(name));
        return r;
    }

    static string NextId(IEnumerable<XElement> existing, string attribute = "ID") =>
        (existing.Select(e => int.TryParse((string)e.Attribute(attribute), out int n) ? n : 0).DefaultIfEmpty(0).Max() + 1).ToString();

    static DateTime ParseDate(string s)
    {
        string t = (s ?? "").Trim().TrimEnd('.');
        string[] formats = { "yyyy-MM-dd", "yyyy.MM.dd", "yyyy/MM/dd", "yyyyMMdd", "yyyy-MM-ddTHH:mm:ss", "yyyy.MM.dd HH:mm:ss", "yyyy-MM-dd HH:mm:ss" };
        if (DateTime.TryParseExact(t, formats, CultureInfo.InvariantCulture, DateTimeStyles.None, out DateTime d)) return d.Date;
        if (DateTime.TryParse(t, CultureInfo.InvariantCulture, DateTimeStyles.None, out d)) return d.Date;
        throw new Fault("Invalid date: " + s);
    }

    void Save() => state.Save(statePath);

    static string Envelope(Action<XmlWriter> body)
    {
        var ms = new MemoryStream();
        using (XmlWriter w = XmlWriter.Create(ms, new XmlWriterSettings { Encoding = new UTF8Encoding(false) }))
        {
            w.WriteStartDocument();
            w.WriteStartElement("soap", "Envelope", Soap);
            w.WriteAttributeString("xmlns", "soapenc", null, Enc);
            w.WriteAttributeString("xmlns", "xsi", null, Xsi);
            w.WriteAttributeString("xmlns", "xsd", null, Xsd);
            foreach (var p in Prefixes) w.WriteAttributeString("xmlns", p.Value, null, p.Key);
            w.WriteStartElement("soap", "Body", Soap);
            w.WriteAttributeString("soap", "encodingStyle", Soap, Enc);
            body(w);
            w.WriteEndElement();
            w.WriteEndElement();
        }
        return Encoding.UTF8.GetString(ms.ToArray());
    }

    static void Write(XmlWriter w, string name, object value)
    {
        if (value == null) return;
        w.WriteStartElement(name);
        if (value is string s)
        {
            w.WriteAttributeString("xsi", "type", Xsi, "xsd:string");
            w.WriteString(s);
        }
        else if (value is Rec r)
        {
            w.WriteAttributeString("xsi", "type", Xsi, Prefixes[r.Ns] + ":" + r.Type);
            foreach (var f in r.Fields) Write(w, f.Key, f.Value);
        }
        else if (value is Arr a)
        {
            w.WriteAttributeString("xsi", "type", Xsi, "soapenc:Array");
            w.WriteAttributeString("soapenc", "arrayType", Enc, Prefixes[a.Ns] + ":" + a.Type + "[" + a.Items.Count + "]");
            foreach (Rec item in a.Items) Write(w, "item", item);
        }
        w.WriteEndElement();
    }
}
