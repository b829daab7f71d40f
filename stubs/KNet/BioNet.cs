// Stand-in for the Kimaldi KNet "BioNet" reader-controller library (BioMax2 turnstile controller),
// with only the members and events that 002_BrameVo and 003_Comunicacion use.
// The controller is reached over TCP (the reader simulator stubs/lector plays it) with a text line protocol,
// one line per call or event, UTF-8, lines ending in "\n":
//   program -> reader (one line per call)
//     SETUP <n>              SetUpBiomax2(n)
//     TESTNODELINK           TestNodeLink()
//     RELAY <relay> <time>   ActivateRelay(relay, time)
//     DISPLAY <text>         WriteDisplay(text)        (line breaks in text become spaces)
//     FP <ins> <data>        OutputFP(ins, data)       ("FP <ins>" when data is empty)
//     CLOSE                  ClosePort()
//   reader -> program (each line raises its event on the reading thread)
//     TRACK <track>          OnTrack(track)
//     KEY <key>              OnKey(key)
//     FP <ins> <data>        AnsInputFP(ins, data)
//     UART <n> <ins> <data>  AnsInputUART(n, ins, data)
//     LINK                   AnsTestNodeLink()
//     CLOSE                  TCPClose() and the connection ends
//     ERROR <n> <text>       TCPError(n, text)
//     TIMEOUT                NodeTimeOut()
//   Lines that match none of these are ignored. When the connection is lost, TCPClose is raised.
// Return codes: 0 = done; 7 = the IP address cannot be read; 8 = no network to the controller
// (nothing answers at ip:port, or the port is not open).
using System;
using System.IO;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace KNet
{
    public class BioNet
    {
        private const byte ErrorIp = 7;
        private const byte ErrorSinRed = 8;
        private const int ConnectTimeoutMs = 1500;

        private readonly object sync = new object();
        private TcpClient client;
        private StreamWriter writer;

        public event Action<string> OnTrack;
        public event Action<string> OnKey;
        public event Action<string, string> AnsInputFP;
        public event Action<byte, string, string> AnsInputUART;
        public event Action AnsTestNodeLink;
        public event Action TCPClose;
        public event Action<int, string> TCPError;
        public event Action NodeTimeOut;

        public byte OpenPortTCP(string ip, int port, int x)
        {
            ClosePort();
            IPAddress address;
            if (!IPAddress.TryParse(ip, out address)) return ErrorIp;

            var tcp = new TcpClient(address.AddressFamily);
            try
            {
                var connecting = tcp.BeginConnect(address, port, null, null);
                if (!connecting.AsyncWaitHandle.WaitOne(ConnectTimeoutMs))
                {
                    tcp.Close();
                    return ErrorSinRed;
                }
                tcp.EndConnect(connecting);
            }
            catch (Exception)
            {
                tcp.Close();
                return ErrorSinRed;
            }

            var stream = tcp.GetStream();
            var reader = new StreamReader(stream, new UTF8Encoding(false));
            lock (sync)
            {
                client = tcp;
                writer = new StreamWriter(stream, new UTF8Encoding(false)) { NewLine = "\n" };
            }
            var reading = new Thread(() => Read(tcp, reader));
            reading.IsBackground = true;
            reading.Name = "BioNet " + ip;
            reading.Start();
            return 0;
        }

        public void ClosePort()
        {
            lock (sync)
            {
                if (client == null) return;
                try
                {
                    writer.WriteLine("CLOSE");
                    writer.Flush();
                }
                catch (Exception)
                {
                }
                client.Close();
                client = null;
                writer = null;
            }
        }

        public byte SetUpBiomax2(byte n) => Send("SETUP " + n);

        public byte TestNodeLink() => Send("TESTNODELINK");

        public byte ActivateRelay(byte relay, int time) => Send("RELAY " + relay + " " + time);

        public byte WriteDisplay(string text) => Send("DISPLAY " + OneLine(text));

        public byte OutputFP(string ins, string data)
        {
            data = OneLine(data);
            return Send(data.Length == 0 ? "FP " + OneLine(ins) : "FP " + OneLine(ins) + " " + data);
        }

        private static string OneLine(string text) => (text ?? "").Replace("\r", " ").Replace("\n", " ");

        private byte Send(string line)
        {
            lock (sync)
            {
                if (client == null) return ErrorSinRed;
                try
                {
                    writer.WriteLine(line);
                    writer.Flush();
                    return 0;
                }
                catch (Exception)
                {
                    return ErrorSinRed;
                }
            }
        }

        // Reading thread of one connection: each line from the reader raises its event.
        private void Read(TcpClient tcp, StreamReader reader)
        {
            try
            {
                string line;
                while ((line = reader.ReadLine()) != null)
                {
                    if (line.Trim() == "CLOSE") break;
                    Dispatch(line);
                }
            }
            catch (Exception)
            {
            }

            bool lost;
            lock (sync)
            {
                // A port closed by ClosePort (or replaced by a new OpenPortTCP) raises nothing.
                lost = client == tcp;
                if (lost)
                {
                    client.Close();
                    client = null;
                    writer = null;
                }
            }
            if (lost) Raise(() => TCPClose?.Invoke());
        }

        private void Dispatch(string line)
        {
            string[] words = line.Split(new[] { ' ' }, 2);
            string rest = words.Length > 1 ? words[1] : "";
            switch (words[0])
            {
                case "TRACK":
                    Raise(() => OnTrack?.Invoke(rest));
                    break;
                case "KEY":
                    Raise(() => OnKey?.Invoke(rest));
                    break;
                case "FP":
                    {
                        string[] p = rest.Split(new[] { ' ' }, 2);
                        if (p[0].Length == 0) break;
                        Raise(() => AnsInputFP?.Invoke(p[0], p.Length > 1 ? p[1] : ""));
                        break;
                    }
                case "UART":
                    {
                        string[] p = rest.Split(new[] { ' ' }, 3);
                        byte n;
                        if (p.Length < 2 || !byte.TryParse(p[0], out n)) break;
                        Raise(() => AnsInputUART?.Invoke(n, p[1], p.Length > 2 ? p[2] : ""));
                        break;
                    }
                case "LINK":
                    Raise(() => AnsTestNodeLink?.Invoke());
                    break;
                case "ERROR":
                    {
                        string[] p = rest.Split(new[] { ' ' }, 2);
                        int n;
                        if (!int.TryParse(p[0], out n)) break;
                        Raise(() => TCPError?.Invoke(n, p.Length > 1 ? p[1] : ""));
                        break;
                    }
                case "TIMEOUT":
                    Raise(() => NodeTimeOut?.Invoke());
                    break;
            }
        }

        // As behind the library's COM event boundary, an exception thrown by a handler does not stop the
        // reading thread; it is written to standard error.
        private static void Raise(Action raise)
        {
            try
            {
                raise();
            }
            catch (Exception ex)
            {
                Console.Error.WriteLine("BioNet: event handler failed: " + ex);
            }
        }
    }
}
