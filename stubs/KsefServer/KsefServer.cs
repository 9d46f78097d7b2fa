// Stand-in for the KSeF API v1 server (the national e-invoice system, which can't be reached here).
// It listens on 127.0.0.1 only and does the work of the calls the program makes: the authorisation
// challenge, the token session (the token comes RSA-encrypted with the public key this server writes
// at start), the invoice query by issue date and subject, and the invoice download. Every answer is
// computed from the FA (2) files of one folder and the request; errors come in KSeF's error body.
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net;
using System.Security.Cryptography;
using System.Text;
using System.Text.Json;
using System.Threading;
using System.Xml.Linq;
using Org.BouncyCastle.Crypto;
using Org.BouncyCastle.Crypto.Encodings;
using Org.BouncyCastle.Crypto.Engines;
using Org.BouncyCastle.Crypto.Generators;
using Org.BouncyCastle.OpenSsl;
using Org.BouncyCastle.Security;

namespace KsefServer;

/// <summary>
/// All state lives in memory: the invoices are read once by the constructor, the key pair is
/// generated on each run, and two concurrent maps are filled by request threads. A restart
/// therefore forgets every challenge and session, and tokens encrypted with an earlier key no
/// longer decrypt.
/// </summary>
public sealed class KsefStubServer : IDisposable
{
    /// <summary>
    /// This is the namespace every element lookup in StubInvoice uses. An XML file whose elements
    /// are in another namespace finds none of them and fails when it is loaded.
    /// </summary>
    private static readonly XNamespace Fa = "http://crd.gov.pl/wzor/2023/06/29/12648/";

    private readonly string _nip;
    private readonly string _token;
    private readonly List<StubInvoice> _invoices;
    private readonly AsymmetricCipherKeyPair _keys;
    private readonly HttpListener _listener = new();
    /// <summary>
    /// Maps each challenge string to the NIP it was issued for and its issue time in Unix
    /// milliseconds. InitToken checks the token's time against these milliseconds.
    /// </summary>
    private readonly ConcurrentDictionary<string, (string Nip, long Millis)> _challenges = new();
    /// <summary>
    /// Maps each session token to the NIP that opened it. Nothing removes entries, so a session
    /// lasts as long as the process.
    /// </summary>
    private readonly ConcurrentDictionary<string, string> _sessions = new();

    /// <summary>
    /// Reads the invoices of the folder and writes the public key as env_test, env_demo and
    /// env_prod_publicKey.pem into the certificates folder.
    /// </summary>
    public KsefStubServer(int port, string nip, string token, string invoicesFolder, string certificatesFolder)
    {
        _nip = nip;
        _token = token;
        // Every *.xml file is parsed here. A file lacking Naglowek/DataWytworzeniaFa, Fa, P_1, P_2
        // or KodWaluty throws inside StubInvoice, and the server is not created.
        _invoices = Directory.GetFiles(invoicesFolder, "*.xml").Select(f => new StubInvoice(File.ReadAllBytes(f))).ToList();

        var generator = new RsaKeyPairGenerator();
        // A fresh 2048-bit key is made at each start. Clients must read the PEM files written
        // below again before encrypting a token for this run.
        generator.Init(new KeyGenerationParameters(new SecureRandom(), 2048));
        _keys = generator.GenerateKeyPair();
        Directory.CreateDirectory(certificatesFolder);
        using var pem = new StringWriter();
        new PemWriter(pem).WriteObject(_keys.Public);
        // The same public key goes into all three environment files, so the client encrypts for
        // this server whichever environment it is set to.
        foreach (var environment in new[] { "test", "demo", "prod" })
            File.WriteAllText(Path.Combine(certificatesFolder, $"env_{environment}_publicKey.pem"), pem.ToString());

        _listener.Prefixes.Add($"http://127.0.0.1:{port}/");
    }

    /// <summary>KsefServer &lt;port&gt; &lt;NIP&gt; &lt;token&gt; &lt;invoices folder&gt; &lt;certificates folder&gt;</summary>
    public static void Main(string[] args)
    {
        // Exactly five arguments are required; any other count prints the usage line and exits.
        if (args.Length != 5)
        {
            Console.WriteLine("KsefServer <port> <NIP> <token> <invoices folder> <certificates folder>");
            return;
        }
        // A non-numeric port makes int.Parse throw before anything listens.
        using var server = new KsefStubServer(int.Parse(args[0], CultureInfo.InvariantCulture), args[1], args[2], args[3], args[4]);
        server.Start();
        Console.WriteLine($"KSeF stand-in on http://127.0.0.1:{args[0]}/api for NIP {args[1]}: {server._invoices.Count} invoices");
        // The accept loop runs on a background thread, which does not keep the process alive, so
        // the main thread blocks forever. The using block is never left.
        Thread.Sleep(Timeout.Infinite);
    }

    public void Start()
    {
        _listener.Start();
        // A single thread accepts connections and hands each request to the thread pool, so
        // handlers run concurrently. That is why challenges and sessions are kept in concurrent
        // dictionaries.
        new Thread(() =>
        {
            while (_listener.IsListening)
            {
                HttpListenerContext context;
                // Once Dispose closes the listener, GetContext throws one of these two exceptions,
                // and the loop ends quietly.
                try { context = _listener.GetContext(); }
                catch (HttpListenerException) { return; }
                catch (ObjectDisposedException) { return; }
                ThreadPool.QueueUserWorkItem(_ => Handle(context));
            }
        }) { IsBackground = true }.Start();
    }

    public void Dispose() => _listener.Close();

    private void Handle(HttpListenerContext context)
    {
        var request = context.Request;
        var path = request.Url.AbsolutePath;
        // Only the part from /online/ onward is matched, so any prefix is ignored:
        // "/api/online/Session/InitToken" becomes "/online/Session/InitToken". A path without
        // /online/ stays whole and reaches the 404 branch.
        var call = path.Contains("/online/") ? path.Substring(path.IndexOf("/online/", StringComparison.Ordinal)) : path;
        Console.WriteLine($"{DateTime.Now:HH:mm:ss} {request.HttpMethod} {call}");
        try
        {
            string body;
            // The body is read for every request, GETs included, before routing.
            using (var reader = new StreamReader(request.InputStream, Encoding.UTF8))
                body = reader.ReadToEnd();
            if (call == "/online/Session/AuthorisationChallenge" && request.HttpMethod == "POST")
                Challenge(context.Response, body);
            else if (call == "/online/Session/InitToken" && request.HttpMethod == "POST")
                InitToken(context.Response, body);
            else if (call == "/online/Query/Invoice/Sync" && request.HttpMethod == "POST")
                Query(context, body);
            else if (call.StartsWith("/online/Invoice/Get/", StringComparison.Ordinal) && request.HttpMethod == "GET")
                GetInvoice(context, call.Substring("/online/Invoice/Get/".Length));
            else
                Error(context.Response, 404, "online", 21001, "Nieznana usługa: " + request.HttpMethod + " " + call);
        }
        catch (Exception ex) when (ex is JsonException || ex is System.Xml.XmlException || ex is FormatException || ex is InvalidOperationException || ex is KeyNotFoundException)
        {
            // Malformed JSON or XML, a missing JSON property (GetProperty throws
            // KeyNotFoundException), a value of the wrong JSON kind, a First with no match, or an
            // unparsable number or date all become validation error 21405 with status 400.
            Error(context.Response, 400, "online", 21405, "Błąd walidacji danych wejściowych: " + ex.Message);
        }
        catch (Exception ex) when (ex is HttpListenerException || ex is IOException)
        {
            // A disconnected client makes writing fail. Nothing can be sent back, so the failure
            // is only logged.
            Console.WriteLine("The client went away: " + ex.Message);
        }
    }

    private void Challenge(HttpListenerResponse response, string body)
    {
        // Only contextIdentifier.identifier is read; its type is not checked. That identifier is
        // the NIP this challenge belongs to.
        var identifier = JsonDocument.Parse(body).RootElement.GetProperty("contextIdentifier").GetProperty("identifier").GetString()!;
        var now = DateTimeOffset.UtcNow;
        // Challenge layout: the UTC date as yyyyMMdd, "-CR-", two 10-character random hex groups
        // and one 2-character group, joined by dashes.
        var challenge = $"{now:yyyyMMdd}-CR-{RandomHex(10)}-{RandomHex(10)}-{RandomHex(2)}";
        // The stored time is whole milliseconds, and the timestamp sent back is rebuilt from the
        // same milliseconds. A client that converts the returned timestamp to Unix milliseconds
        // therefore gets exactly the value InitToken demands after the "|".
        _challenges[challenge] = (identifier, now.ToUnixTimeMilliseconds());
        Json(response, 201, new Dictionary<string, object>
        {
            ["timestamp"] = DateTimeOffset.FromUnixTimeMilliseconds(now.ToUnixTimeMilliseconds()).ToString("yyyy-MM-dd'T'HH:mm:ss.fff'Z'", CultureInfo.InvariantCulture),
            ["challenge"] = challenge
        });
    }

    /// <summary>
    /// The token must decrypt to "token|challenge time in ms" for a challenge this server gave to the
    /// same NIP; only the token and NIP the server was started with open a session.
    /// </summary>
    private void InitToken(HttpListenerResponse response, string body)
    {
        var document = XDocument.Parse(body);
        // Element takes the first leaf element with that local name anywhere in the body, ignoring
        // namespaces. If none exists, First throws InvalidOperationException and Handle answers
        // 400.
        string Element(string name) => document.Descendants().First(e => e.Name.LocalName == name && !e.HasElements).Value;
        var challenge = Element("Challenge");
        // The NIP is read from an Identifier element whose parent is also named Identifier. A body
        // with only an unnested Identifier throws InvalidOperationException.
        var nip = document.Descendants().First(e => e.Name.LocalName == "Identifier" && e.Parent?.Name.LocalName == "Identifier").Value;

        // Decryption uses RSA with PKCS#1 v1.5 padding and the private key; false selects
        // decryption.
        var cipher = new Pkcs1Encoding(new RsaEngine());
        cipher.Init(false, _keys.Private);
        string plain;
        try
        {
            // Bad base64, bad padding or an oversized block are caught below and answered with 401
            // code 21111, not the generic 400 in Handle.
            var encrypted = Convert.FromBase64String(Element("Token"));
            plain = Encoding.UTF8.GetString(cipher.ProcessBlock(encrypted, 0, encrypted.Length));
        }
        catch (Exception ex) when (ex is FormatException || ex is InvalidCipherTextException || ex is DataLengthException)
        {
            Error(response, 401, "online.session.session.token.init", 21111, "Nie można odszyfrować tokena: " + ex.Message);
            return;
        }

        // Example: "abc|1700000000123" splits into two parts. A token that itself contains "|"
        // yields more than two parts and is rejected with 21113.
        var parts = plain.Split('|');
        // Checks run in this order: a known challenge issued to this NIP (21112), then a matching
        // challenge time (21113), then the configured NIP and token (21301). A request failing
        // several checks reports only the first.
        if (!_challenges.TryGetValue(challenge, out var issued) || issued.Nip != nip)
            Error(response, 401, "online.session.session.token.init", 21112, "Nieznane wyzwanie autoryzacyjne dla podmiotu " + nip);
        else if (parts.Length != 2 || parts[1] != issued.Millis.ToString(CultureInfo.InvariantCulture))
            Error(response, 401, "online.session.session.token.init", 21113, "Czas wyzwania w tokenie nie zgadza się z wyzwaniem");
        else if (nip != _nip || parts[0] != _token)
            Error(response, 401, "online.session.session.token.init", 21301, "Brak autoryzacji: nieprawidłowy token dla podmiotu " + nip);
        else
        {
            // The challenge is removed only when a session opens, so after a failed attempt the
            // same challenge can be used again.
            _challenges.TryRemove(challenge, out _);
            // The session token is 64 random hex characters. Query and GetInvoice expect it back
            // in the SessionToken header.
            var token = RandomHex(64);
            _sessions[token] = nip;
            Json(response, 201, new Dictionary<string, object>
            {
                ["timestamp"] = DateTime.UtcNow,
                ["referenceNumber"] = $"{DateTime.UtcNow:yyyyMMdd}-SE-{RandomHex(10)}-{RandomHex(10)}-{RandomHex(2)}",
                ["sessionToken"] = new Dictionary<string, object>
                {
                    ["token"] = token,
                    ["context"] = new Dictionary<string, object>
                    {
                        ["contextIdentifier"] = new Dictionary<string, object> { ["type"] = "onip", ["identifier"] = nip },
                        ["credentialsRoleList"] = new object[]
                        {
                            new Dictionary<string, object> { ["type"] = "token", ["roleType"] = "invoice_read", ["roleDescription"] = "Przeglądanie faktur", ["startTimestamp"] = DateTime.UtcNow }
                        }
                    }
                }
            });
        }
    }

    /// <summary>
    /// A "range" query: invoices issued (P_1) between the two UTC times, where the session's NIP is
    /// the query's subject (seller, buyer, third party or authorised entity), in pages.
    /// </summary>
    private void Query(HttpListenerContext context, string body)
    {
        // The session is checked before the body is parsed, so a request without a valid session
        // gets 401 even if its body is malformed.
        if (!Session(context, "online.query.query.invoice", out var nip))
            return;
        var criteria = JsonDocument.Parse(body).RootElement.GetProperty("queryCriteria");
        if (criteria.GetProperty("type").GetString() != "range")
        {
            Error(context.Response, 400, "online.query.query.invoice", 21405, "Obsługiwane jest tylko zapytanie typu range");
            return;
        }
        // Both dates must match yyyy-MM-ddTHH:mm:ss exactly, with no fraction or offset, and are
        // taken as UTC. Anything else throws FormatException, which Handle answers with 400.
        DateTime Date(string name) => DateTime.ParseExact(criteria.GetProperty(name).GetString()!, "yyyy-MM-dd'T'HH:mm:ss",
            CultureInfo.InvariantCulture, DateTimeStyles.AssumeUniversal | DateTimeStyles.AdjustToUniversal);
        var from = Date("invoicingDateFrom");
        var to = Date("invoicingDateTo");
        var subject = criteria.GetProperty("subjectType").GetString();
        // PageSize defaults to 100 and PageOffset to 0. A non-numeric value throws FormatException
        // and becomes a 400.
        var pageSize = int.Parse(context.Request.QueryString["PageSize"] ?? "100", CultureInfo.InvariantCulture);
        var pageOffset = int.Parse(context.Request.QueryString["PageOffset"] ?? "0", CultureInfo.InvariantCulture);

        // IssueDate is midnight UTC of P_1, and both bounds are inclusive: a "to" of T00:00:00 on
        // the issue day still matches. Subjects runs only for invoices inside the date range. An
        // unknown subjectType therefore throws (400) only if such an invoice exists; otherwise the
        // result is simply empty.
        var found = _invoices
            .Where(i => i.IssueDate >= from && i.IssueDate <= to && i.Subjects(subject!).Contains(nip))
            .OrderBy(i => i.Acquisition)
            .ToList();
        // numberOfElements is the total before paging. PageOffset counts pages, not items: offset
        // 2 with size 10 skips 20 headers.
        Json(context.Response, 200, new Dictionary<string, object>
        {
            ["timestamp"] = DateTime.UtcNow,
            ["referenceNumber"] = $"{DateTime.UtcNow:yyyyMMdd}-QR-{RandomHex(10)}",
            ["numberOfElements"] = found.Count,
            ["pageSize"] = pageSize,
            ["pageOffset"] = pageOffset,
            ["invoiceHeaderList"] = found.Skip(pageOffset * pageSize).Take(pageSize).Select(i => i.Header()).ToList()
        });
    }

    private void GetInvoice(HttpListenerContext context, string ksefNumber)
    {
        if (!Session(context, "online.invoice.invoice.get", out var nip))
            return;
        // The invoice's number must match, and the session's NIP must fill one of the invoice's
        // roles. Otherwise the answer is the same 404 as for an unknown number.
        var invoice = _invoices.FirstOrDefault(i => i.KsefNumber == ksefNumber && i.AllSubjects.Contains(nip));
        if (invoice == null)
        {
            Error(context.Response, 404, "online.invoice.invoice.get", 21164, "Faktura o numerze " + ksefNumber + " nie istnieje");
            return;
        }
        context.Response.StatusCode = 200;
        context.Response.ContentType = "application/octet-stream";
        // The file's bytes are sent unchanged, so their SHA-256 and length match hashSHA and
        // fileSize in the query header.
        context.Response.OutputStream.Write(invoice.Xml, 0, invoice.Xml.Length);
        context.Response.Close();
    }

    private bool Session(HttpListenerContext context, string serviceName, out string nip)
    {
        var token = context.Request.Headers["SessionToken"];
        // The header is looked up case-insensitively by HttpListener. A missing header and an
        // unknown token both fall through to 401.
        if (token != null && _sessions.TryGetValue(token, out nip!))
            return true;
        // An out parameter must be assigned on every path, so the failure path sets it to empty.
        nip = "";
        Error(context.Response, 401, serviceName, 21301, "Brak autoryzacji: sesja nie istnieje lub wygasła");
        return false;
    }

    /// <summary>
    /// Every error uses the same body: one exceptionDetailList entry holding the code and the text,
    /// plus a random serviceCode.
    /// </summary>
    private static void Error(HttpListenerResponse response, int status, string serviceName, int code, string description) =>
        Json(response, status, new Dictionary<string, object>
        {
            ["exception"] = new Dictionary<string, object>
            {
                ["serviceCtx"] = "srvKSEF",
                ["serviceCode"] = $"{DateTime.UtcNow:yyyyMMdd}-EX-{RandomHex(10)}",
                ["serviceName"] = serviceName,
                ["timestamp"] = DateTime.UtcNow,
                ["exceptionDetailList"] = new object[]
                {
                    new Dictionary<string, object> { ["exceptionCode"] = code, ["exceptionDescription"] = description }
                }
            }
        });

    private static void Json(HttpListenerResponse response, int status, object content)
    {
        // Dictionary keys are written as given, and DateTime values come out in ISO 8601.
        var bytes = JsonSerializer.SerializeToUtf8Bytes(content);
        response.StatusCode = status;
        response.ContentType = "application/json";
        response.OutputStream.Write(bytes, 0, bytes.Length);
        // Close ends the response; nothing may be written to it afterwards.
        response.Close();
    }

    private static string RandomHex(int length)
    {
        // (length + 1) / 2 bytes always give at least length hex characters. For example, length 3
        // takes 2 bytes, which give 4 characters, and the result is cut to 3.
        var bytes = new byte[(length + 1) / 2];
        using (var random = RandomNumberGenerator.Create())
            random.GetBytes(bytes);
        return string.Concat(bytes.Select(b => b.ToString("X2", CultureInfo.InvariantCulture))).Substring(0, length);
    }

    /// <summary>One FA (2) file and what KSeF knows of it.</summary>
    private sealed class StubInvoice
    {
        public StubInvoice(byte[] xml)
        {
            Xml = xml;
            var root = XDocument.Load(new MemoryStream(xml)).Root!;
            var fa = root.Element(Fa + "Fa")!;
            // Sum adds every direct child of Fa whose local name passes the test. With no such
            // child the sum is 0; a non-numeric value throws FormatException while the server
            // starts.
            decimal Sum(Func<string, bool> name) => fa.Elements().Where(e => name(e.Name.LocalName)).Sum(e => decimal.Parse(e.Value, CultureInfo.InvariantCulture));
            // A missing subject, identification block or NIP gives an empty string, as does a
            // missing name in Name.
            string Nip(XElement? subject) => subject?.Element(Fa + "DaneIdentyfikacyjne")?.Element(Fa + "NIP")?.Value ?? "";
            string Name(XElement? subject) => subject?.Element(Fa + "DaneIdentyfikacyjne")?.Element(Fa + "Nazwa")?.Value ?? "";

            Seller = Nip(root.Element(Fa + "Podmiot1"));
            Buyer = Nip(root.Element(Fa + "Podmiot2"));
            // Each Podmiot3 contributes its NIP, or an empty string if it has none.
            ThirdParties = root.Elements(Fa + "Podmiot3").Select(Nip).ToArray();
            Authorized = Nip(root.Element(Fa + "PodmiotUpowazniony"));
            SellerName = Name(root.Element(Fa + "Podmiot1"));
            BuyerName = Name(root.Element(Fa + "Podmiot2"));
            Number = fa.Element(Fa + "P_2")!.Value;
            Currency = fa.Element(Fa + "KodWaluty")!.Value;
            // Only the date part of P_1 is used, stored as midnight with Kind Utc so that it
            // compares directly with the query's UTC bounds.
            IssueDate = DateTime.SpecifyKind(DateTime.ParseExact(fa.Element(Fa + "P_1")!.Value, "yyyy-MM-dd", CultureInfo.InvariantCulture), DateTimeKind.Utc);
            // A timestamp with an offset or Z is converted to UTC. Its UTC date is what goes into
            // the KSeF number below.
            Acquisition = DateTime.Parse(root.Element(Fa + "Naglowek")!.Element(Fa + "DataWytworzeniaFa")!.Value, CultureInfo.InvariantCulture,
                DateTimeStyles.AdjustToUniversal);
            // For example, P_13_1 = 100.00 and P_13_2 = 50.00 give Net 150.00.
            Net = Sum(n => n.StartsWith("P_13_", StringComparison.Ordinal));
            // Children such as P_14_1W end in W and are left out of Vat.
            Vat = Sum(n => n.StartsWith("P_14_", StringComparison.Ordinal) && !n.EndsWith("W", StringComparison.Ordinal));
            Gross = Sum(n => n == "P_15");

            using var sha = SHA256.Create();
            var hash = sha.ComputeHash(xml);
            Hash = Convert.ToBase64String(hash);
            // The prefix is the seller NIP, the acquisition date as yyyyMMdd and the first 6 bytes
            // of the SHA-256 as 12 upper-case hex characters. The number is deterministic, so a
            // file keeps its number across restarts, and two identical files share one (GetInvoice
            // returns the first).
            var prefix = $"{Seller}-{Acquisition:yyyyMMdd}-{string.Concat(hash.Take(6).Select(b => b.ToString("X2", CultureInfo.InvariantCulture)))}";
            KsefNumber = $"{prefix}-{Crc8(Encoding.ASCII.GetBytes(prefix)):X2}";
        }

        public byte[] Xml { get; }
        public string KsefNumber { get; }
        public string Number { get; }
        public string Seller { get; }
        public string Buyer { get; }
        public string[] ThirdParties { get; }
        public string Authorized { get; }
        public string SellerName { get; }
        public string BuyerName { get; }
        public string Currency { get; }
        public string Hash { get; }
        public DateTime IssueDate { get; }
        public DateTime Acquisition { get; }
        public decimal Net { get; }
        public decimal Vat { get; }
        public decimal Gross { get; }

        /// <summary>
        /// Roles that the invoice lacks appear here as empty strings.
        /// </summary>
        public IEnumerable<string> AllSubjects => new[] { Seller, Buyer, Authorized }.Concat(ThirdParties);

        /// <summary>
        /// Each subjectType maps to the roles it queries; an unknown type throws FormatException,
        /// which Handle turns into a 400.
        /// </summary>
        public IEnumerable<string> Subjects(string subjectType) => subjectType switch
        {
            "subject1" => new[] { Seller },
            "subject2" => new[] { Buyer },
            "subject3" => ThirdParties,
            "subjectAuthorized" => new[] { Authorized },
            _ => throw new FormatException("Nieznany typ podmiotu: " + subjectType)
        };

        /// <summary>
        /// Amounts are sent as text with two decimals and a dot. The buyer's identifier carries
        /// only its type, not the NIP; the buyer appears by name.
        /// </summary>
        public Dictionary<string, object> Header() => new()
        {
            ["invoiceReferenceNumber"] = Number,
            ["ksefReferenceNumber"] = KsefNumber,
            ["invoiceHash"] = new Dictionary<string, object>
            {
                ["hashSHA"] = new Dictionary<string, object> { ["algorithm"] = "SHA-256", ["encoding"] = "Base64", ["value"] = Hash },
                ["fileSize"] = Xml.Length
            },
            ["invoicingDate"] = IssueDate.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture),
            ["acquisitionTimestamp"] = Acquisition,
            ["subjectBy"] = new Dictionary<string, object>
            {
                ["issuedByIdentifier"] = new Dictionary<string, object> { ["type"] = "onip", ["identifier"] = Seller },
                ["issuedByName"] = new Dictionary<string, object> { ["type"] = "fn", ["fullName"] = SellerName }
            },
            ["subjectTo"] = new Dictionary<string, object>
            {
                ["issuedToIdentifier"] = new Dictionary<string, object> { ["type"] = "onip" },
                ["issuedToName"] = new Dictionary<string, object> { ["type"] = "fn", ["fullName"] = BuyerName }
            },
            ["net"] = Net.ToString("0.00", CultureInfo.InvariantCulture),
            ["vat"] = Vat.ToString("0.00", CultureInfo.InvariantCulture),
            ["gross"] = Gross.ToString("0.00", CultureInfo.InvariantCulture),
            ["currency"] = Currency,
            ["faP17Annotation"] = false,
            ["invoiceType"] = "VAT",
            ["schemaVersion"] = "1-0E"
        };

        /// <summary>CRC-8 with polynomial 0x07, the check digits of a KSeF number.</summary>
        private static byte Crc8(byte[] data)
        {
            // The CRC starts at 0, processes each byte MSB-first and applies no final XOR. The
            // cast to byte drops the shifted-out bit. Trace for the single byte 0x01: seven plain
            // shifts reach 0x80, and the eighth gives 0x100 ^ 0x07, which becomes 0x07 after the
            // cast.
            byte crc = 0;
            foreach (var b in data)
            {
                crc ^= b;
                for (var bit = 0; bit < 8; bit++)
                    crc = (byte)((crc & 0x80) != 0 ? (crc << 1) ^ 0x07 : crc << 1);
            }
            return crc;
        }
    }
}
