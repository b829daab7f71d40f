// Stand-in for the GeSport WebServiceEnvioUnico SOAP service (WebService1.asmx) that 001 BSPDemoVBNET calls:
// WCF contract "WebService1Soap" in http://tempuri.org/ with the actions of 001's WebService1Soap.vb, only the
// operations 001 calls, answering from the seed database.
using System;
using System.Data;
using System.ServiceModel;

namespace GeSportApi
{
    [ServiceContract(Name = "WebService1Soap", Namespace = "http://tempuri.org/")]
    public interface WebService1Soap
    {
        [OperationContract(Action = "http://tempuri.org/InstalacionesGrabacion", ReplyAction = "*"), XmlSerializerFormat(SupportFaults = true)]
        DataTable InstalacionesGrabacion(int CodInstalacion, string Pass);

        [OperationContract(Action = "http://tempuri.org/DevolverString", ReplyAction = "*"), XmlSerializerFormat(SupportFaults = true)]
        string DevolverString(string Consulta, string Pass);

        [OperationContract(Action = "http://tempuri.org/GrabarHuella", ReplyAction = "*"), XmlSerializerFormat(SupportFaults = true)]
        string GrabarHuella(int CodInstalacion, long Codigo, string Huella1, string Huella2, string Pass);
    }

    public class WebService1 : WebService1Soap
    {
        // The installations CodInstalacion may record fingerprints for; column 1 reads "NNN NAME".
        public DataTable InstalacionesGrabacion(int CodInstalacion, string Pass)
        {
            var table = new DataTable("INSTALACIONES");
            table.Columns.Add("CODINSTALACION", typeof(long));
            table.Columns.Add("NOMBRE", typeof(string));
            foreach (var row in Db.Rows("SELECT I.CODINSTALACION, I.NOMBRE FROM INSTALACIONES_GRABACION G JOIN INSTALACIONES I ON I.CODINSTALACION = G.INSTALACIONPERMISO WHERE G.CODINSTALACION = @i ORDER BY I.CODINSTALACION", "@i", CodInstalacion))
            {
                long code = Convert.ToInt64(row[0]);
                table.Rows.Add(code, code.ToString("000") + " " + Convert.ToString(row[1]));
            }
            return table;
        }

        // Runs Consulta as given; the first value as text, "0" when there is no row.
        public string DevolverString(string Consulta, string Pass)
        {
            object v = Db.Scalar(Consulta);
            return v == null ? "0" : Convert.ToString(v);
        }

        public string GrabarHuella(int CodInstalacion, long Codigo, string Huella1, string Huella2, string Pass)
        {
            if (Db.Execute("UPDATE HUELLAS SET PLANTILLA1 = @h1, PLANTILLA2 = @h2 WHERE CODINSTALACION = @i AND CODIGO = @c", "@h1", Huella1, "@h2", Huella2, "@i", CodInstalacion, "@c", Codigo) > 0)
                return "UPDATE";
            Db.Execute("INSERT INTO HUELLAS (CODINSTALACION, CODIGO, PLANTILLA1, PLANTILLA2) VALUES (@i, @c, @h1, @h2)", "@i", CodInstalacion, "@c", Codigo, "@h1", Huella1, "@h2", Huella2);
            return "INSERT";
        }
    }
}
