// Stand-in for the GeSport servers the programs talk to: starts on loopback the ControlAccesos REST API
// (http://127.0.0.1:8092/), the WebServiceEnvioUnico SOAP service (http://127.0.0.1:8093/WebService1.asmx) and an
// SMTP server (127.0.0.1:25, mails saved to $GESPORT_MAIL_DIR), all answering from the SQLite database $GESPORT_DB
// rebuilt from seed.sql; prints "listo" once the three listen and serves until killed.
using System;
using System.IO;
using System.ServiceModel;
using System.Threading;

namespace GeSportApi
{
    static class Program
    {
        static void Main()
        {
            string dbFile = Environment.GetEnvironmentVariable("GESPORT_DB");
            if (string.IsNullOrEmpty(dbFile)) dbFile = "/tmp/gesport.db";
            string mailDir = Environment.GetEnvironmentVariable("GESPORT_MAIL_DIR");
            if (string.IsNullOrEmpty(mailDir)) mailDir = "/tmp/gesport-mail";

            Db.Create(dbFile, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "seed.sql"));

            RestApi.Start("http://127.0.0.1:8092/");

            var host = new ServiceHost(typeof(WebService1), new Uri("http://127.0.0.1:8093/WebService1.asmx"));
            host.AddServiceEndpoint(typeof(WebService1Soap), new BasicHttpBinding(), "");
            host.Open();

            SmtpServer.Start(25, mailDir);

            Console.WriteLine("listo");
            Console.Out.Flush();
            Thread.Sleep(Timeout.Infinite);
        }
    }
}
