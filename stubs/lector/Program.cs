// Stand-in for the readers themselves: the BioMax2 turnstile controllers that the programs reach through
// KNet.BioNet (line protocol: see stubs/KNet/BioNet.cs). A console TCP server on port 1001 of each reader
// address given as argument (default 127.0.0.1 ... 127.0.0.10).
//   - each line a program sends is printed on standard output as "<ip> <line>", but for TESTNODELINK:
//     a program's link test is answered with LINK at once and not printed;
//   - each line read from standard input, "<ip> <COMMAND ...>", goes to the program connected on that ip
//     (the latest connection): TRACK <track>, KEY <key>, FP <ins> <data>, UART <n> <ins> <data>, LINK,
//     CLOSE (also ends that connection), ERROR <n> <text>, TIMEOUT.
// "listo" is printed once every address listens; notices and mistakes go to standard error.
// When standard input ends, it keeps serving until it is killed.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Threading;

namespace Lector
{
    public static class Program
    {
        private const int Port = 1001;
        private static readonly object output = new object();
        private static readonly Dictionary<string, List<Connection>> connections = new Dictionary<string, List<Connection>>();

        private class Connection
        {
            public TcpClient Client;
            public StreamWriter Writer;
        }

        public static int Main(string[] args)
        {
            string[] ips = args.Length > 0 ? args : Enumerable.Range(1, 10).Select(i => "127.0.0." + i).ToArray();
            foreach (string ip in ips)
            {
                IPAddress address;
                if (!IPAddress.TryParse(ip, out address))
                {
                    Console.Error.WriteLine("not an IP address: " + ip);
                    return 1;
                }
                var listener = new TcpListener(address, Port);
                try
                {
                    listener.Start();
                }
                catch (SocketException ex)
                {
                    Console.Error.WriteLine(ip + ":" + Port + " cannot listen: " + ex.Message);
                    return 1;
                }
                lock (connections) connections[ip] = new List<Connection>();
                new Thread(() => Accept(ip, listener)) { IsBackground = true }.Start();
            }
            Print("listo");

            string line;
            while ((line = Console.ReadLine()) != null)
            {
                Command(line.Trim());
            }
            Thread.Sleep(Timeout.Infinite);
            return 0;
        }

        private static void Print(string line)
        {
            lock (output)
            {
                Console.Out.WriteLine(line);
                Console.Out.Flush();
            }
        }

        private static void Accept(string ip, TcpListener listener)
        {
            while (true)
            {
                TcpClient client = listener.AcceptTcpClient();
                var stream = client.GetStream();
                var connection = new Connection
                {
                    Client = client,
                    Writer = new StreamWriter(stream, new UTF8Encoding(false)) { NewLine = "\n", AutoFlush = true }
                };
                lock (connections) connections[ip].Add(connection);
                Console.Error.WriteLine(ip + ": program connected");
                new Thread(() => Serve(ip, connection, new StreamReader(stream, new UTF8Encoding(false)))) { IsBackground = true }.Start();
            }
        }

        // Prints what one program sends, but its link tests, which it answers.
        private static void Serve(string ip, Connection connection, StreamReader reader)
        {
            try
            {
                string line;
                while ((line = reader.ReadLine()) != null)
                {
                    if (line.Trim() == "TESTNODELINK") Send(connection, "LINK");
                    else Print(ip + " " + line);
                    if (line.Trim() == "CLOSE") break;
                }
            }
            catch (Exception)
            {
            }
            Drop(ip, connection);
        }

        private static void Drop(string ip, Connection connection)
        {
            bool dropped;
            lock (connections) dropped = connections[ip].Remove(connection);
            connection.Client.Close();
            if (dropped) Console.Error.WriteLine(ip + ": program disconnected");
        }

        private static bool Send(Connection connection, string line)
        {
            try
            {
                lock (connection) connection.Writer.WriteLine(line);
                return true;
            }
            catch (Exception)
            {
                return false;
            }
        }

        // "<ip> <COMMAND ...>" from standard input.
        private static void Command(string line)
        {
            if (line.Length == 0) return;
            string[] words = line.Split(new[] { ' ' }, StringSplitOptions.RemoveEmptyEntries);
            string ip = words[0];
            string name = words.Length > 1 ? words[1].ToUpperInvariant() : "";
            int needed;
            switch (name)
            {
                case "LINK":
                case "CLOSE":
                case "TIMEOUT":
                    needed = 0;
                    break;
                case "TRACK":
                case "KEY":
                case "FP":
                case "ERROR":
                    needed = 1;
                    break;
                case "UART":
                    needed = 2;
                    break;
                default:
                    Console.Error.WriteLine("usage: <ip> TRACK <track> | KEY <key> | FP <ins> <data> | UART <n> <ins> <data> | LINK | CLOSE | ERROR <n> <text> | TIMEOUT");
                    return;
            }
            if (words.Length - 2 < needed)
            {
                Console.Error.WriteLine(name + ": missing arguments");
                return;
            }
            // The command word, then the rest of the line as typed (texts and data keep their spaces).
            string rest = line.Substring(line.IndexOf(words[1], ip.Length, StringComparison.Ordinal) + words[1].Length).Trim();
            string message = rest.Length == 0 ? name : name + " " + rest;

            Connection target;
            lock (connections)
            {
                List<Connection> list;
                if (!connections.TryGetValue(ip, out list))
                {
                    Console.Error.WriteLine(ip + ": not a reader address of this simulator");
                    return;
                }
                target = list.LastOrDefault();
            }
            if (target == null)
            {
                Console.Error.WriteLine(ip + ": no program connected");
                return;
            }
            if (!Send(target, message))
            {
                Console.Error.WriteLine(ip + ": connection lost");
                Drop(ip, target);
                return;
            }
            if (name == "CLOSE") Drop(ip, target);
        }
    }
}
