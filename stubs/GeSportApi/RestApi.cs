// Stand-in for the GeSport ControlAccesos REST API (api/ControlAccesos/...) that 002 BrameVo and 003 Comunicacion call:
// System.Net.HttpListener, JSON answers (Newtonsoft.Json), each computed from the seed database; User-Agent not checked.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Net;
using System.Text;
using System.Threading;
using GeSportModel.ControlAccesos;
using Newtonsoft.Json;

namespace GeSportApi
{
    static class RestApi
    {
        class Route
        {
            public string Method;
            public int Args;
            public Func<string[], object> Answer;
        }

        static readonly Dictionary<string, Route> routes = new Dictionary<string, Route>(StringComparer.OrdinalIgnoreCase);

        static void Get(string name, int args, Func<string[], object> answer) { routes[name] = new Route { Method = "GET", Args = args, Answer = answer }; }
        static void Post(string name, int args, Func<string[], object> answer) { routes[name] = new Route { Method = "POST", Args = args, Answer = answer }; }

        public static void Start(string prefix)
        {
            Get("CompruebaAPI", 0, a => "OK");
            Get("ObtenerIpLector", 1, a => Text("SELECT IPLECTOR1 FROM LECTOR WHERE CODINSTALACION = @i", "0", "@i", N(a[0])));
            Get("devolverEmail24", 1, a => Text("SELECT EMAIL FROM INSTALACIONES WHERE CODINSTALACION = @i", "", "@i", N(a[0])));
            Get("ObtenerNombreCentro", 1, a => Text("SELECT NOMBRE FROM INSTALACIONES WHERE CODINSTALACION = @i", "", "@i", N(a[0])));
            Get("ObtenerSimbolos", 1, a => Text("SELECT COALESCE(CHAR_ENTRADA, '') || COALESCE(CHAR_SALIDA, '') FROM LECTOR WHERE CODINSTALACION = @i", "", "@i", N(a[0])));
            Get("MismaElectronicaEntradaSalida", 1, a => Text("SELECT MISMAELECTRONICA_ENTRADA_SAL FROM LECTOR WHERE CODINSTALACION = @i", "0", "@i", N(a[0])) == "1" ? "1" : "0");
            Get("CargarLectoresBD", 1, a => List("SELECT IPLECTOR1, IPLECTOR2, IPLECTORENTRADA3, IPLECTORENTRADA4, IPLECTORSALIDA, IPLECTORSALIDA2, IPLECTORSALIDA3, IPLECTORSALIDA4, IPLECTORCUR, IPLECTORSALIDACUR FROM LECTOR WHERE CODINSTALACION = @i", "0", N(a[0])));
            Get("CargarMensajes", 1, a => List("SELECT MSJIDMAL, MSJBAJA, MSJOK, MSJIMPAGADO, MSJNUMEROACCESOS, MSJMANOMAL, MSJHORARIOMAL, MSJSALIDA, MSJVARIOS, MSJACCESODUPLICADO FROM LECTOR WHERE CODINSTALACION = @i", "", N(a[0])));
            Get("ObtenerCliente", 1, a => Cliente(a[0]));
            Get("ComprobarTarjeta", 1, a => Tarjeta(a[0]));
            Get("ComprobarAcceso24", 1, a => Acceso24(a[0]));
            Get("ComprobarAcceso", 3, a => new List<string> { Acceso(N(a[1]), N(a[0]), bool.Parse(a[2])) });
            Post("GrabarAccesoEntrada", 3, a => GrabarAcceso(N(a[0]), N(a[1]), N(a[2]), true));
            Post("GrabarAccesoSalida", 3, a => GrabarAcceso(N(a[0]), N(a[1]), N(a[2]), false));
            Get("CompruebaAccesoMinusvalidos", 2, a => Flag("SELECT COUNT(*) FROM ACCESO_MINUSVALIDOS WHERE CODINSTALACION = @i AND CODABONADO = @c AND (FECALTA IS NULL OR FECALTA <= @ahora) AND (FECBAJA IS NULL OR date(FECBAJA) >= @hoy)", a));
            Get("accesoSinHuella", 2, a => Flag("SELECT COUNT(*) FROM ACCESO_SIN_HUELLA WHERE CODINSTALACION = @i AND CODIGO = @c AND (FECHA_ALTA IS NULL OR FECHA_ALTA <= @ahora)", a));
            Get("ComprobarAccesoSimuladoBD", 2, a => Flag("SELECT COUNT(*) FROM ACCESO_SIMULADO WHERE CODINSTALACION = @i AND CODIGO = @c AND (FECHA_ALTA IS NULL OR FECHA_ALTA <= @ahora)", a));
            Get("ObtenerHuellas", 2, a => Huellas(N(a[0]), N(a[1])));
            Get("VerificaCurso", 3, a => Db.Rows("SELECT 1 FROM MOVTOSCURSOS WHERE CODINSTALACION = @i AND CODIGO = @c AND TRIM(CODCURSO) = TRIM(@curso)", "@i", N(a[0]), "@c", N(a[1]), "@curso", a[2]).Count > 0 ? "1" : "0");
            Get("VerificaEntrada", 3, a => Db.Rows("SELECT 1 FROM MOVTOSCURSOS WHERE CODINSTALACION = @i AND CODIGO = @c AND REPLACE(TICKET, '/', '-') = @ticket", "@i", N(a[0]), "@c", N(a[1]), "@ticket", a[2]).Count > 0 ? "1" : "0");

            var listener = new HttpListener();
            listener.Prefixes.Add(prefix);
            listener.Start();
            new Thread(() =>
            {
                while (true)
                {
                    var ctx = listener.GetContext();
                    ThreadPool.QueueUserWorkItem(_ => Serve(ctx));
                }
            }) { IsBackground = true }.Start();
        }

        static void Serve(HttpListenerContext ctx)
        {
            int status = 200;
            object answer = null;
            try
            {
                string[] seg = ctx.Request.Url.AbsolutePath.Trim('/').Split('/').Select(Uri.UnescapeDataString).ToArray();
                Route route;
                if (seg.Length < 3 || !seg[0].Equals("api", StringComparison.OrdinalIgnoreCase) || !seg[1].Equals("ControlAccesos", StringComparison.OrdinalIgnoreCase)
                    || !routes.TryGetValue(seg[2], out route) || seg.Length - 3 != route.Args)
                    status = 404;
                else if (ctx.Request.HttpMethod != route.Method)
                    status = 405;
                else
                {
                    answer = route.Answer(seg.Skip(3).ToArray());
                    if (answer == null) status = 204;
                }
            }
            catch (Exception ex)
            {
                status = 500;
                answer = ex.Message;
            }
            try
            {
                ctx.Response.StatusCode = status;
                if (answer != null)
                {
                    byte[] body = Encoding.UTF8.GetBytes(JsonConvert.SerializeObject(answer));
                    ctx.Response.ContentType = "application/json; charset=utf-8";
                    ctx.Response.ContentLength64 = body.Length;
                    ctx.Response.OutputStream.Write(body, 0, body.Length);
                }
                ctx.Response.Close();
            }
            catch (Exception)
            {
            }
        }

        static long N(string s) { return long.Parse(s); }

        // First value of the first row as text; empty when there is no row or the value is NULL.
        static string Text(string sql, string empty, params object[] args)
        {
            object v = Db.Scalar(sql, args);
            string s = v == null || v is DBNull ? "" : Convert.ToString(v);
            return s == "" ? empty : s;
        }

        // The columns of the installation's row as a list of strings (NULL or '' -> empty); no row -> an empty list.
        static List<string> List(string sql, string empty, long inst)
        {
            var rows = Db.Rows(sql, "@i", inst);
            if (rows.Count == 0) return new List<string>();
            return rows[0].Select(v => v is DBNull || Convert.ToString(v) == "" ? empty : Convert.ToString(v)).ToList();
        }

        // {inst}/{code}: "1" when the query counts a row.
        static string Flag(string sql, string[] a)
        {
            return Convert.ToInt64(Db.Scalar(sql, "@i", N(a[0]), "@c", N(a[1]), "@hoy", Db.Today, "@ahora", Db.Now)) > 0 ? "1" : "0";
        }

        static string Cliente(string track)
        {
            var rows = Db.Rows("SELECT CODINSTALACION, CODIGO FROM ABONADOS WHERE CODTARJETA = @t ORDER BY CODINSTALACION, CODIGO", "@t", track);
            if (rows.Count == 0) return "0";
            return Convert.ToInt64(rows[0][0]).ToString("000") + Convert.ToInt64(rows[0][1]).ToString("000000");
        }

        static string Tarjeta(string track)
        {
            var vip = Db.Rows("SELECT CODINSTALACION FROM VIP WHERE CODTARJETA = @t", "@t", track);
            if (vip.Count > 0) return long.Parse(Convert.ToString(vip[0][0])).ToString("000") + "999999";
            return Cliente(track);
        }

        // The member's states, all from the data: [0] exists, then left, registered after today, not a subscriber,
        // blocked, returned receipt, inside (entered today without going out).
        static bool[] Estado(long inst, long code)
        {
            var rows = Db.Rows(
                "SELECT CASE WHEN A.FECBAJA IS NOT NULL AND date(A.FECBAJA) < @hoy THEN 1 ELSE 0 END, " +
                "CASE WHEN A.FECALTA IS NOT NULL AND date(A.FECALTA) > @hoy THEN 1 ELSE 0 END, " +
                "CASE WHEN COALESCE(A.CODCUOTA, 0) = 0 THEN 1 ELSE 0 END, " +
                "EXISTS (SELECT 1 FROM BLOQUEOS B WHERE B.CODINSTALACION = A.CODINSTALACION AND B.CODIGO = A.CODIGO AND B.BLOQUEADO = 1 AND B.FECHA <= @ahora AND (B.FECHA_DESBLOQUEO IS NULL OR B.FECHA_DESBLOQUEO > @ahora)), " +
                "EXISTS (SELECT 1 FROM RECIBOS R WHERE R.CODINSTALACION = A.CODINSTALACION AND R.CODIGO = A.CODIGO AND COALESCE(R.CODDEVOLUCION, 0) <> 0), " +
                "EXISTS (SELECT 1 FROM ULTIMO_ACCESO U WHERE U.CODINSTALACION = A.CODINSTALACION AND U.CODIGO = A.CODIGO AND U.ULTIMO_ACCESO1 >= @hoy AND U.ULTIMO_ACCESO_HORA = U.ULTIMO_ACCESO1) " +
                "FROM ABONADOS A WHERE A.CODINSTALACION = @i AND A.CODIGO = @c",
                "@i", inst, "@c", code, "@hoy", Db.Today, "@ahora", Db.Now);
            if (rows.Count == 0) return new bool[7];
            return new[] { true }.Concat(rows[0].Select(v => Convert.ToInt64(v) != 0)).ToArray();
        }

        // 002 (Acceso_BD.vb): "<inst 3 digits><code>" -> 0 valid, 1 no such member, 2 left, 3 returned receipt,
        // 4 registered after today, 7 not a subscriber, 9 blocked.
        static string Acceso24(string instCodigo)
        {
            var e = Estado(long.Parse(instCodigo.Substring(0, 3)), long.Parse(instCodigo.Substring(3)));
            if (!e[0]) return "1";
            if (e[1]) return "2";
            if (e[2]) return "4";
            if (e[3]) return "7";
            if (e[4]) return "9";
            if (e[5]) return "3";
            return "0";
        }

        // 003 (AccessReader.vb): 0 valid, 2 returned receipt, 4 no active fee (left, not yet registered, not a subscriber),
        // 5 no such code, 6 blocked, 7 duplicate entry (only when checking an entry).
        static string Acceso(long inst, long code, bool entrada)
        {
            var e = Estado(inst, code);
            if (!e[0]) return "5";
            if (e[1] || e[2] || e[3]) return "4";
            if (e[4]) return "6";
            if (e[5]) return "2";
            if (entrada && e[6]) return "7";
            return "0";
        }

        // Records the passage: ULTIMO_ACCESO of the member (ULTIMO_ACCESO1 = last entry, ULTIMO_ACCESO_HORA = last passage)
        // and a USOS row at the gate's installation.
        static object GrabarAcceso(long instAcceso, long code, long instAbonado, bool entrada)
        {
            string ahora = Db.Now;
            string set = entrada ? "ULTIMO_ACCESO1 = @ahora, ULTIMO_ACCESO_HORA = @ahora" : "ULTIMO_ACCESO_HORA = @ahora";
            if (Db.Execute("UPDATE ULTIMO_ACCESO SET " + set + " WHERE CODINSTALACION = @i AND CODIGO = @c", "@i", instAbonado, "@c", code, "@ahora", ahora) == 0)
                Db.Execute("INSERT INTO ULTIMO_ACCESO (CODINSTALACION, CODIGO, ULTIMO_ACCESO1, ULTIMO_ACCESO_HORA) VALUES (@i, @c, @entrada, @ahora)",
                    "@i", instAbonado, "@c", code, "@entrada", entrada ? ahora : null, "@ahora", ahora);
            Db.Execute("INSERT INTO USOS (FECHA, IDACTIV, CODINSTALACION, ASISTENCIA, IDMONITOR, CODUSUARIO, FECHAINSERCION) VALUES (@ahora, 0, @i, @asistencia, 0, @c, @ahora)",
                "@ahora", ahora, "@i", instAcceso, "@asistencia", entrada ? 1 : 0, "@c", code);
            return null;
        }

        static GrabacionHuellaDTO Huellas(long inst, long code)
        {
            var rows = Db.Rows("SELECT CODINSTALACION, CODIGO, PLANTILLA1, PLANTILLA2 FROM HUELLAS WHERE CODINSTALACION = @i AND CODIGO = @c", "@i", inst, "@c", code);
            if (rows.Count == 0) return null;
            return new GrabacionHuellaDTO
            {
                CODINSTALACION = Convert.ToInt64(rows[0][0]),
                CODIGO = Convert.ToInt64(rows[0][1]),
                HUELLA1 = rows[0][2] as string,
                HUELLA2 = rows[0][3] as string
            };
        }
    }
}
