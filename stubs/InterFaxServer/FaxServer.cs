// Stand-in for the fax web service that the program's client Email_Director.interfax.InterFax calls
// (SOAP 1.1, document/literal, namespace http://www.interfax.cc). It listens on 127.0.0.1 only, keeps the
// faxes sent to it in memory and sends nothing anywhere: a fax stays queued until it is cancelled.
// The prepaid-card calls answer as an account without prepaid cards (unpaid).
// Start: InterFaxServer [port] [user:password[:sender,sender...]]...   (port 8765 by default)
using System;
using System.Collections.Generic;
using System.Linq;
using System.Net;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;
using System.Xml;
using System.Xml.Linq;

namespace InterFaxServer
{
    public class FaxServer : IDisposable
    {
        const string Ns = "http://www.interfax.cc", SoapNs = "http://schemas.xmlsoap.org/soap/envelope/";
        // Its own codes: fax status, and the result of a call (a send returns the new transaction ID or one of these).
        public const int Queued = 1, Cancelled = 2;
        public const int Ok = 0, LoginRefused = -1, NotFound = -2, NotAllowed = -3;

        class Fax { public int Id, Parent, Pages, Status; public string User, Number, Type, Sizes, Subject; public byte[] Data; public bool Hidden; }

        readonly HttpListener listener = new HttpListener();
        readonly Dictionary<string, string[]> accounts = new Dictionary<string, string[]>();
        readonly List<Fax> faxes = new List<Fax>();
        int lastId;

        public FaxServer(int port, IEnumerable<string> accounts)
        {
            foreach (var a in accounts.Select(s => s.Split(new[] { ':' }, 3)))
                this.accounts[a[0]] = new[] { a[1] }.Concat(a.Length > 2 ? a[2].Split(',') : new string[0]).ToArray();
            listener.Prefixes.Add("http://127.0.0.1:" + port + "/");
        }

        public void Start()
        {
            listener.Start();
            listener.BeginGetContext(Next, null);
        }

        public void Dispose() => listener.Close();

        static void Main(string[] args)
        {
            int port = args.Length > 0 && int.TryParse(args[0], out var p) ? p : 8765;
            using (var server = new FaxServer(port, args.Where(a => a.Contains(':'))))
            {
                server.Start();
                Console.WriteLine("Fax service stand-in on http://127.0.0.1:" + port + "/dfs.asmx");
                Thread.Sleep(Timeout.Infinite);
            }
        }

        void Next(IAsyncResult call)
        {
            try { var ctx = listener.EndGetContext(call); listener.BeginGetContext(Next, null); Answer(ctx); } catch (Exception) { }
        }

        void Answer(HttpListenerContext ctx)
        {
            XElement reply;
            try
            {
                var call = XDocument.Load(XmlReader.Create(ctx.Request.InputStream, new XmlReaderSettings { CheckCharacters = false })).Descendants(XName.Get("Body", SoapNs)).Elements().First();
                lock (faxes) reply = Call(call.Name.LocalName, call);
            }
            catch (Exception e)
            {
                ctx.Response.StatusCode = 500;
                reply = new XElement(XName.Get("Fault", SoapNs), new XElement("faultcode", "soap:Client"), new XElement("faultstring", e.Message));
            }
            ctx.Response.KeepAlive = false;
            ctx.Response.ContentType = "text/xml; charset=utf-8";
            using (var w = XmlWriter.Create(ctx.Response.OutputStream, new XmlWriterSettings { CheckCharacters = false }))
                new XElement(XName.Get("Envelope", SoapNs), new XAttribute(XNamespace.Xmlns + "soap", SoapNs), new XElement(XName.Get("Body", SoapNs), reply)).WriteTo(w);
            ctx.Response.Close();
        }

        static XName ServiceName(string name) => XName.Get(name, Ns);

        XElement Call(string method, XElement call)
        {
            string Arg(string path) => (string)path.Split('/').Aggregate(call, (e, n) => e?.Element(ServiceName(n)));
            int IntArg(string path) => int.TryParse(Arg(path), out var v) ? v : 0;
            XElement Reply(object result, params object[] outs) => new XElement(ServiceName(method + "Response"), new XElement(ServiceName(method + "Result"), result), outs);
            XElement Out(string name, object value) => new XElement(ServiceName(name), value);

            string user = Arg("Username") ?? Arg("primaryUsername");
            string[] account = null;
            bool login = user != null && accounts.TryGetValue(user, out account) && account[0] == (Arg("Password") ?? Arg("primaryUserPassword"));
            var mine = faxes.Where(f => login && f.User == user && !f.Hidden).ToList();
            var fax = mine.FirstOrDefault(f => f.Id == IntArg("TransactionID"));
            int code = !login ? LoginRefused : fax == null ? NotFound : Ok;
            switch (method)
            {
                case "SendCharFax":
                    return Reply(login ? Send(user, Arg("FaxNumber"), Encoding.UTF8.GetBytes(Arg("Data") ?? ""), Arg("FileType"), null, Arg("Subject")) : code);
                case "Sendfax":
                case "SendfaxEx":
                case "SendfaxEx_2":
                    return Reply(login ? Send(user, Arg("FaxNumber") ?? Arg("FaxNumbers"), Convert.FromBase64String(Arg("FileData") ?? Arg("FilesData") ?? ""),
                        Arg("FileType") ?? Arg("FileTypes"), Arg("FileSizes"), Arg("Subject")) : code);
                case "ReSendFax":
                    return Reply(code == Ok ? Send(user, string.IsNullOrEmpty(Arg("FaxNumber")) ? fax.Number : Arg("FaxNumber"), fax.Data, fax.Type, fax.Sizes, fax.Subject) : code);
                case "ResendBroadcastFax":
                    var batch = mine.Where(f => f.Parent == IntArg("ParentTransactionID") && (Arg("SendErrorsOnly") != "true" || f.Status != Queued)).ToList();
                    return Reply(!login ? code : batch.Count == 0 ? NotFound
                        : Send(user, string.Join(";", batch.Select(f => f.Number)), batch[0].Data, batch[0].Type, batch[0].Sizes, Arg("Subject")));
                case "FaxStatus":
                case "FaxStatusEx":
                case "FaxStatusXML":
                    var page = mine.Where(f => f.Id > IntArg("LastTransactionID")).Take(IntArg("MaxItems")).Select(f => Item(f, method == "FaxStatusEx")).ToList();
                    return Reply(method == "FaxStatusXML" ? new XElement("FaxItems", page).ToString() : (object)page,
                        Out("TotalCount", mine.Count), Out("ListSize", page.Count), Out("ResultCode", login ? Ok : code));
                case "FaxQuery":
                    var ids = (Arg("VerbData") ?? "").Split(',').Select(s => int.TryParse(s, out var v) ? v : 0).ToList();
                    Func<Fax, bool> verb = Arg("Verb") == "GT" ? f => f.Id > ids[0] : Arg("Verb") == "LT" ? f => f.Id < ids[0]
                        : Arg("Verb") == "EQ" || Arg("Verb") == "IN" ? f => ids.Contains(f.Id) : (Func<Fax, bool>)null;
                    return Reply(verb == null ? null : mine.Where(verb).Take(IntArg("MaxItems")).Select(f => Item(f, true)),
                        Out("ResultCode", !login ? code : verb == null ? NotAllowed : Ok));
                case "FaxQuery2":
                case "FaxQuery3":
                case "FaxQuery4":
                    var found = mine.Where(f => (string.IsNullOrEmpty(Arg("QueryForm/FaxNumber")) || f.Number == Arg("QueryForm/FaxNumber"))
                        && (IntArg("QueryForm/Status") == 0 || f.Status == IntArg("QueryForm/Status"))
                        && (f.Subject ?? "").Contains(Arg("QueryForm/Subject") ?? "")).ToList();
                    return Reply(new object[] { Out("FaxItems", found.Skip(IntArg("QueryControl/FirstResult")).Take(IntArg("QueryControl/NumOfResults")).Select(f => Item(f, true))),
                        Out("ResultCode", login ? Ok : code), Out("TotalCount", found.Count) });
                case "CancelFax":
                case "HideFax":
                    if (code == Ok && method == "HideFax") fax.Hidden = true;
                    else if (code == Ok && fax.Status != Queued) code = NotAllowed;
                    else if (code == Ok) fax.Status = Cancelled;
                    return Reply(code);
                case "CancelBatch":
                    var queued = mine.Where(f => f.Parent == IntArg("ParentTransactionID") && f.Status == Queued).ToList();
                    queued.ForEach(f => f.Status = Cancelled);
                    return Reply(!login ? code : queued.Count == 0 ? NotFound : Ok);
                case "GetFaxImage":
                    return Reply(code, code == Ok ? Out("Image", Convert.ToBase64String(fax.Data)) : null);
                case "ValidateAllowedSender":
                    return Reply(Out("ResultCode", !login ? code : account.Skip(1).Contains(Arg("emailToValidate"), StringComparer.OrdinalIgnoreCase) ? Ok : NotAllowed));
                case "GetListPP":
                case "GetPPCardDetails":
                case "GetPPCardTransactions":
                case "GetPPCardTransactions_2":
                case "GetPPCardTransactionsAsByteArray":
                    return Reply(Out("ResultCode", login ? NotFound : code)); // unpaid: the account has no prepaid card
                default:
                    throw new NotSupportedException("The stand-in does not answer " + method);
            }
        }

        // Queues one fax per number (numbers separated by ';'); all of them carry the first one's ID as their batch,
        // which is what the call returns.
        int Send(string user, string numbers, byte[] data, string types, string sizes, string subject)
        {
            int parent = NotAllowed;
            foreach (var number in (numbers ?? "").Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries))
            {
                var fax = new Fax { Id = ++lastId, User = user, Number = number.Trim(), Data = data, Type = types, Sizes = sizes, Subject = subject ?? "",
                    Pages = Pages(data, types, sizes), Status = Queued };
                fax.Parent = parent = parent > 0 ? parent : fax.Id;
                faxes.Add(fax);
            }
            return parent;
        }

        // Pages of the files in the data (types and sizes separated by ';'): a PDF's page objects, a text's form feeds + 1.
        static int Pages(byte[] data, string types, string sizes)
        {
            var size = (sizes ?? "").Split(';');
            int at = 0, pages = 0, i = 0;
            foreach (var type in (types ?? "").Split(';'))
            {
                int length = i < size.Length && int.TryParse(size[i++], out var n) ? n : data.Length - at;
                var text = Encoding.GetEncoding("ISO-8859-1").GetString(data, at, Math.Min(length, data.Length - at));
                pages += type.Trim().ToUpperInvariant() == "PDF" ? Regex.Matches(text, @"/Type\s*/Page(?![a-zA-Z])").Count : text.Split('\f').Length;
                at += length;
            }
            return pages;
        }

        static XElement Item(Fax f, bool ex) => new XElement(ServiceName(ex ? "FaxItemEx" : "FaxItem"), new XElement(ServiceName("TransactionID"), f.Id),
            new XElement(ServiceName("FaxNumber"), f.Number), new XElement(ServiceName("Pages"), f.Pages), new XElement(ServiceName("Status"), f.Status),
            ex ? new XElement(ServiceName("Subject"), f.Subject) : null);
    }
}
