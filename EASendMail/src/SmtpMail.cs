// The public mail classes that MelneNix calls (SmtpMail, SmtpServer, SmtpClient, ...), written for
// MelneNix from its callers (frmClienti.Credenziali, frmPreventivi.StampaInvio, frmPreventivo.InvioEmail). They send for real
// over SMTP through System.Net.Mail.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;
using Net = System.Net.Mail;

namespace EASendMail
{
    public enum ServerProtocol { Smtp }

    // ConnectSSLAuto: STARTTLS when the server offers it, else a plain connection.
    public enum SmtpConnectType { ConnectSSLAuto }

    public class MailAddress
    {
        public MailAddress(string address)
        {
            var a = new Net.MailAddress(address.Trim());
            Address = a.Address;
            Name = a.DisplayName;
        }

        public string Address { get; }
        /// <summary>
        /// BuildMessage passes this back as the display name of each address.
        /// </summary>
        internal string Name { get; }
    }

    // A list of addresses; the constructor takes them separated by commas or semicolons.
    public class AddressCollection : List<MailAddress>
    {
        public AddressCollection() { }

        public AddressCollection(string addresses) : this()
        {
            foreach (var s in addresses.Split(',', ';'))
                if (s.Trim().Length > 0) Add(new MailAddress(s));
        }

        /// <summary>
        /// Shallow copy: a new list holding the same MailAddress objects, which have only getters.
        /// </summary>
        public AddressCollection Copy()
        {
            var c = new AddressCollection();
            c.AddRange(this);
            return c;
        }
    }

    public class SmtpMail
    {
        private readonly List<string> attachments = new List<string>();

        // The licence code is kept as given; nothing here checks it.
        public SmtpMail(string licenseCode)
        {
            LicenseCode = licenseCode;
            // Reset gives the initial state, so To, Cc and Bcc start as empty collections rather
            // than null.
            Reset();
        }

        internal string LicenseCode { get; }
        public MailAddress From { get; set; }
        public AddressCollection To { get; set; }
        public AddressCollection Cc { get; set; }
        public AddressCollection Bcc { get; set; }
        public string Subject { get; set; }
        public string TextBody { get; set; }
        internal IList<string> Attachments => attachments;

        /// <summary>
        /// Builds a new collection on each read, To then Cc then Bcc, keeping duplicates; adding to
        /// it leaves the mail unchanged, and a collection set to null makes the read throw.
        /// </summary>
        public AddressCollection Recipients
        {
            get
            {
                var r = new AddressCollection();
                r.AddRange(To.Concat(Cc).Concat(Bcc));
                return r;
            }
        }

        /// <summary>
        /// The attachment list is cleared in place because the field is readonly, so the
        /// Attachments view stays the same object.
        /// </summary>
        public void Reset()
        {
            From = null;
            To = new AddressCollection();
            Cc = new AddressCollection();
            Bcc = new AddressCollection();
            Subject = "";
            TextBody = "";
            attachments.Clear();
        }

        /// <summary>
        /// Existence is checked only now; SendMail reads the file again, so a file deleted in
        /// between makes sending throw.
        /// </summary>
        public void AddAttachment(string path)
        {
            if (!File.Exists(path)) throw new FileNotFoundException("Allegato non trovato: " + path, path);
            attachments.Add(path);
        }
    }

    public class SmtpServer
    {
        public SmtpServer(string server) { Server = server ?? ""; }

        public string Server { get; set; }
        public int Port { get; set; } = 25;
        /// <summary>
        /// An empty User means no credentials are set and OnAuthorized is not raised.
        /// </summary>
        public string User { get; set; } = "";
        public string Password { get; set; } = "";
        public ServerProtocol Protocol { get; set; }
        public SmtpConnectType ConnectType { get; set; }
    }

    public class SmtpServerException : Exception
    {
        public SmtpServerException(string errorMessage) : base(errorMessage) { ErrorMessage = errorMessage; }
        public string ErrorMessage { get; }
    }

    public class SmtpTerminatedException : Exception
    {
        public SmtpTerminatedException() : base("Invio annullato dall'utente.") { }
    }

    public class SmtpClient
    {
        /// <summary>
        /// Each handler gets cancel by reference; once it is true, the next Stop check in SendMail
        /// throws SmtpTerminatedException.
        /// </summary>
        public delegate void OnIdleEventHandler(object sender, ref bool cancel);
        public delegate void OnConnectedEventHandler(object sender, ref bool cancel);
        public delegate void OnSecuringEventHandler(object sender, ref bool cancel);
        public delegate void OnAuthorizedEventHandler(object sender, ref bool cancel);
        public delegate void OnSendingDataStreamEventHandler(object sender, int sent, int total, ref bool cancel);

        public event OnIdleEventHandler OnIdle;
        public event OnConnectedEventHandler OnConnected;
        public event OnSecuringEventHandler OnSecuring;
        public event OnAuthorizedEventHandler OnAuthorized;
        public event OnSendingDataStreamEventHandler OnSendingDataStream;

        public SmtpServer CurrentSmtpServer { get; private set; }

        /// <summary>
        /// Order: validate, probe for STARTTLS on its own connection, raise OnConnected and
        /// OnSecuring, report 0 progress, send on a pool thread while polling, then release
        /// attachments, check cancellation, translate errors and raise the final events, where a
        /// cancel no longer has effect.
        /// </summary>
        public void SendMail(SmtpServer server, SmtpMail mail)
        {
            CurrentSmtpServer = server;
            if (server.Server.Trim().Length == 0) throw new SmtpServerException("Nessun server SMTP indicato.");
            if (mail.From == null) throw new SmtpServerException("Nessun mittente indicato.");
            if (mail.Recipients.Count == 0) throw new SmtpServerException("Nessun destinatario indicato.");

            // The probe's answer sets EnableSsl for the real send; the probe connection is already
            // closed when OnConnected fires, and OnSecuring runs even if OnConnected set cancel,
            // since Stop checks only after both.
            bool tls = OffersStartTls(server.Server, server.Port), cancel = false;
            OnConnected?.Invoke(this, ref cancel);
            if (tls) OnSecuring?.Invoke(this, ref cancel);
            Stop(cancel);

            using (var msg = BuildMessage(mail))
            using (var client = new Net.SmtpClient(server.Server, server.Port) { EnableSsl = tls })
            {
                if (server.User.Length > 0) client.Credentials = new NetworkCredential(server.User, server.Password);
                // Progress total is the UTF-8 size of the body plus the attachment file sizes,
                // held between 1 and int.MaxValue: a 4-byte body and a 1000-byte file give 1004,
                // an empty mail gives 1. Headers and transfer encoding are not counted.
                int total = (int)Math.Min(int.MaxValue, Math.Max(1, Encoding.UTF8.GetByteCount(mail.TextBody)
                    + mail.Attachments.Sum(a => new FileInfo(a).Length)));
                OnSendingDataStream?.Invoke(this, 0, total, ref cancel);
                Stop(cancel);

                Exception error = null;
                bool cancelled = false;
                // Signalled either by SendCompleted or when SendAsync throws at once on the pool
                // thread, so the wait below ends in both cases.
                var done = new ManualResetEvent(false);
                client.SendCompleted += (s, e) => { error = e.Error; cancelled = e.Cancelled; done.Set(); };
                // Started from a pool thread, so that the completion does not wait for the caller's message loop.
                ThreadPool.QueueUserWorkItem(_ =>
                {
                    try { client.SendAsync(msg, null); }
                    catch (Exception ex) { error = ex; done.Set(); }
                });
                // Polls every 50 ms, raising OnIdle on the caller's thread; after a cancel it asks
                // the client to stop and then waits with no timeout for completion.
                while (!done.WaitOne(50))
                {
                    OnIdle?.Invoke(this, ref cancel);
                    if (cancel)
                    {
                        client.SendAsyncCancel();
                        done.WaitOne();
                    }
                }
                foreach (var a in msg.Attachments) a.Dispose(); // Mono's MailMessage.Dispose leaves the attached files open
                Stop(cancelled || cancel); // Mono's SmtpClient reports a cancelled send as done
                // A cancelled send has already thrown at the Stop above, so an error that comes
                // with the cancellation is not reported.
                if (error != null) throw Translate(error);
                if (server.User.Length > 0) OnAuthorized?.Invoke(this, ref cancel);
                OnSendingDataStream?.Invoke(this, total, total, ref cancel);
            }
        }

        /// <summary>
        /// Central cancellation check, shared by every point where handlers may have set cancel.
        /// </summary>
        private static void Stop(bool cancel)
        {
            if (cancel) throw new SmtpTerminatedException();
        }

        /// <summary>
        /// Subject and body are UTF-8, the body without a byte order mark; each attachment is
        /// opened from its path, and the caller disposes the message.
        /// </summary>
        private static Net.MailMessage BuildMessage(SmtpMail mail)
        {
            var msg = new Net.MailMessage
            {
                From = new Net.MailAddress(mail.From.Address, mail.From.Name),
                Subject = mail.Subject,
                Body = mail.TextBody,
                SubjectEncoding = Encoding.UTF8,
                BodyEncoding = new UTF8Encoding(false)
            };
            foreach (var a in mail.To) msg.To.Add(new Net.MailAddress(a.Address, a.Name));
            foreach (var a in mail.Cc) msg.CC.Add(new Net.MailAddress(a.Address, a.Name));
            foreach (var a in mail.Bcc) msg.Bcc.Add(new Net.MailAddress(a.Address, a.Name));
            foreach (var path in mail.Attachments) msg.Attachments.Add(new Net.Attachment(path));
            return msg;
        }

        // Opens a connection, reads the greeting and the EHLO reply, and tells whether STARTTLS is offered.
        private static bool OffersStartTls(string host, int port)
        {
            // Connection failures here throw SocketException straight out of SendMail, since
            // Translate is not applied to the probe.
            using (var tcp = new TcpClient(host, port) { ReceiveTimeout = 30000, SendTimeout = 30000 })
            {
                var stream = tcp.GetStream();
                var reader = new StreamReader(stream, Encoding.ASCII);
                var writer = new StreamWriter(stream, Encoding.ASCII) { NewLine = "\r\n", AutoFlush = true };
                string greeting = ReadReply(reader);
                // The greeting must be a 2xx reply such as "220 ready"; otherwise its text becomes
                // the SmtpServerException message.
                if (!greeting.StartsWith("2")) throw new SmtpServerException(greeting.Trim());
                writer.WriteLine("EHLO " + Dns.GetHostName());
                string caps = ReadReply(reader);
                writer.WriteLine("QUIT");
                // QUIT's reply is not read; STARTTLS counts if it appears anywhere in a 2xx EHLO
                // reply, e.g. "250-host\r\n250-STARTTLS\r\n250 OK".
                return caps.StartsWith("2") && caps.IndexOf("STARTTLS", StringComparison.OrdinalIgnoreCase) >= 0;
            }
        }

        /// <summary>
        /// Collects a multi-line reply: a line whose fourth character is '-' (as in "250-SIZE")
        /// continues it, and any other line, including one of three characters or fewer, ends it.
        /// </summary>
        private static string ReadReply(StreamReader reader)
        {
            var reply = new StringBuilder();
            string line;
            do
            {
                line = reader.ReadLine() ?? throw new SmtpServerException("Connessione chiusa dal server.");
                reply.AppendLine(line);
            } while (line.Length > 3 && line[3] == '-');
            return reply.ToString();
        }

        /// <summary>
        /// The first SocketException in the InnerException chain is returned as is; otherwise an
        /// SmtpException, or any subclass of it, becomes SmtpServerException with the same message,
        /// and any other error is returned unchanged.
        /// </summary>
        private static Exception Translate(Exception error)
        {
            for (var e = error; e != null; e = e.InnerException)
                if (e is SocketException) return e;
            return error is Net.SmtpException ? new SmtpServerException(error.Message) : error;
        }
    }
}
