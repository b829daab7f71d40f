// Stand-in for the centre's mail server (SMTP, port 25, which Mail.vb in 002 and 003 uses): accepts every message and
// saves it to a file in the mail folder ($GESPORT_MAIL_DIR) as "From:", "To:", "Subject:" lines, a blank line and the body,
// subject and body decoded (RFC 2047 words, base64 / quoted-printable, the part's charset).
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;

namespace GeSportApi
{
    static class SmtpServer
    {
        static string folder;
        static int count;

        public static void Start(int port, string mailDir)
        {
            folder = mailDir;
            Directory.CreateDirectory(folder);
            var listener = new TcpListener(IPAddress.Loopback, port);
            listener.Start();
            new Thread(() =>
            {
                while (true)
                {
                    var client = listener.AcceptTcpClient();
                    new Thread(() => Session(client)) { IsBackground = true }.Start();
                }
            }) { IsBackground = true }.Start();
        }

        static void Session(TcpClient client)
        {
            try
            {
                using (client)
                using (var stream = client.GetStream())
                {
                    var reader = new StreamReader(stream, Encoding.UTF8);
                    var writer = new StreamWriter(stream, new UTF8Encoding(false)) { NewLine = "\r\n", AutoFlush = true };
                    string from = "";
                    var to = new List<string>();
                    writer.WriteLine("220 127.0.0.1 GeSportApi SMTP");
                    string line;
                    while ((line = reader.ReadLine()) != null)
                    {
                        string cmd = (line.Length > 4 ? line.Substring(0, 4) : line).ToUpperInvariant();
                        if (cmd == "EHLO" || cmd == "HELO")
                            writer.WriteLine("250 127.0.0.1");
                        else if (cmd == "MAIL")
                        {
                            from = Address(line);
                            to.Clear();
                            writer.WriteLine("250 OK");
                        }
                        else if (cmd == "RCPT")
                        {
                            // A RCPT with no MAIL before it is still answered 250 here, and a DATA
                            // with no sender or recipient is accepted and saved. An SMTP server
                            // that keeps RFC 5321 must answer such a RCPT with 503 (bad sequence
                            // of commands).
                            to.Add(Address(line));
                            writer.WriteLine("250 OK");
                        }
                        else if (cmd == "DATA")
                        {
                            writer.WriteLine("354 End data with <CR><LF>.<CR><LF>");
                            var data = new StringBuilder();
                            while ((line = reader.ReadLine()) != null && line != ".")
                                data.Append(line.StartsWith(".") ? line.Substring(1) : line).Append("\r\n");
                            Save(from, to, data.ToString());
                            writer.WriteLine("250 OK");
                        }
                        else if (cmd == "RSET")
                        {
                            from = "";
                            to.Clear();
                            writer.WriteLine("250 OK");
                        }
                        else if (cmd == "NOOP")
                            writer.WriteLine("250 OK");
                        else if (cmd == "QUIT")
                        {
                            writer.WriteLine("221 Bye");
                            break;
                        }
                        else
                            writer.WriteLine("502 Command not implemented");
                    }
                }
            }
            catch (Exception)
            {
            }
        }

        static string Address(string line)
        {
            int open = line.IndexOf('<'), close = line.IndexOf('>');
            if (open >= 0 && close > open) return line.Substring(open + 1, close - open - 1);
            return line.Substring(line.IndexOf(':') + 1).Trim();
        }

        static void Save(string from, List<string> to, string data)
        {
            int split = data.IndexOf("\r\n\r\n", StringComparison.Ordinal);
            string head = split < 0 ? data : data.Substring(0, split);
            string body = split < 0 ? "" : data.Substring(split + 4);
            var headers = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
            foreach (string h in Regex.Replace(head, "\r\n[ \t]+", " ").Split(new[] { "\r\n" }, StringSplitOptions.RemoveEmptyEntries))
            {
                int colon = h.IndexOf(':');
                if (colon > 0 && !headers.ContainsKey(h.Substring(0, colon).Trim()))
                    headers[h.Substring(0, colon).Trim()] = h.Substring(colon + 1).Trim();
            }
            string value;
            string subject = headers.TryGetValue("Subject", out value) ? Words(value) : "";
            Encoding charset = Encoding.UTF8;
            if (headers.TryGetValue("Content-Type", out value))
            {
                var m = Regex.Match(value, "charset=\"?([^\";]+)\"?", RegexOptions.IgnoreCase);
                if (m.Success) charset = Encoding.GetEncoding(m.Groups[1].Value);
            }
            string transfer = headers.TryGetValue("Content-Transfer-Encoding", out value) ? value.ToLowerInvariant() : "";
            if (transfer == "base64")
                body = charset.GetString(Convert.FromBase64String(Regex.Replace(body, "\\s", "")));
            else if (transfer == "quoted-printable")
                body = charset.GetString(QuotedPrintable(body.Replace("=\r\n", ""), false));

            string text = "From: " + from + "\nTo: " + string.Join(", ", to) + "\nSubject: " + subject + "\n\n" + body;
            string name = DateTime.Now.ToString("yyyyMMdd-HHmmss-fff") + "-" + Interlocked.Increment(ref count).ToString("0000") + ".txt";
            string temp = Path.Combine(folder, "." + name + ".tmp");
            File.WriteAllText(temp, text, new UTF8Encoding(false));
            File.Move(temp, Path.Combine(folder, name));
        }

        // RFC 2047 encoded words (=?charset?B|Q?text?=); the white space between two of them is dropped.
        static string Words(string value)
        {
            value = Regex.Replace(value, "(\\?=)\\s+(=\\?)", "$1$2");
            return Regex.Replace(value, "=\\?([^?]+)\\?([BbQq])\\?([^?]*)\\?=", m =>
            {
                Encoding enc = Encoding.GetEncoding(m.Groups[1].Value);
                byte[] bytes = m.Groups[2].Value.ToUpperInvariant() == "B" ? Convert.FromBase64String(m.Groups[3].Value) : QuotedPrintable(m.Groups[3].Value, true);
                return enc.GetString(bytes);
            });
        }

        static byte[] QuotedPrintable(string s, bool underscoreIsSpace)
        {
            var bytes = new List<byte>();
            for (int i = 0; i < s.Length; i++)
            {
                if (s[i] == '=' && i + 2 < s.Length && Uri.IsHexDigit(s[i + 1]) && Uri.IsHexDigit(s[i + 2]))
                {
                    bytes.Add(Convert.ToByte(s.Substring(i + 1, 2), 16));
                    i += 2;
                }
                else if (underscoreIsSpace && s[i] == '_')
                    bytes.Add((byte)' ');
                else
                    bytes.AddRange(Encoding.UTF8.GetBytes(s[i].ToString()));
            }
            return bytes.ToArray();
        }
    }
}
