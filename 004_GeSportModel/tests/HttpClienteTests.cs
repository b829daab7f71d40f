/*
 * Starts a local HTTP API on a free loopback port, shared by the test class through xUnit's class
 * fixture, and runs the two HTTP client classes against it. The server answers only when the
 * User-Agent equals a fixed cipher text. It then routes on the second path segment and on a key
 * made of the method plus the third segment, replying with canned JSON, plain text or the echoed
 * body. The tests check what each client call returns and that a non-JSON reply is written to the
 * log file.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using GeSportModel.Application.Adapters;
using Newtonsoft.Json;
using Xunit;

namespace GeSportModel.Tests
{
    /// <summary>
    /// Payload type sent and received by both clients; the server serializes it as JSON with ID and
    /// NOMBRE.
    /// </summary>
    public class Socio
    {
        public int ID { get; set; }
        public string NOMBRE { get; set; }
    }

    // API REST de prueba en 127.0.0.1: solo atiende a quien trae el User-Agent cifrado con PassWS
    public class ApiPrueba : IDisposable
    {
        private readonly HttpListener listener = new HttpListener();
        public readonly string Url;

        public ApiPrueba()
        {
            // Binding to port 0 makes the OS pick a free port. The port is read and released, then
            // handed to HttpListener.
            var libre = new TcpListener(IPAddress.Loopback, 0);
            libre.Start();
            Url = "http://127.0.0.1:" + ((IPEndPoint)libre.LocalEndpoint).Port + "/";
            libre.Stop();
            listener.Prefixes.Add(Url);
            listener.Start();
            // Only one request is awaited at a time, and Atender re-arms the wait for the next
            // one.
            listener.BeginGetContext(Atender, null);
        }

        private void Atender(IAsyncResult peticion)
        {
            try
            {
                // Once Dispose closes the listener, EndGetContext throws. The empty catch swallows
                // that and any error raised while responding.
                var c = listener.EndGetContext(peticion);
                // The wait for the next request starts before this one is answered, so the server
                // keeps accepting while it responds.
                listener.BeginGetContext(Atender, null);
                Responder(c);
            }
            catch (Exception) { }
        }

        private static void Responder(HttpListenerContext c)
        {
            var cuerpo = new StreamReader(c.Request.InputStream).ReadToEnd();
            // For example, /api/socios/lista/2/4 splits into api, socios, lista, 2 and 4.
            var ruta = c.Request.Url.AbsolutePath.Trim('/').Split('/');
            string respuesta = "No encontrado";
            c.Response.StatusCode = 404;
            // This check runs before routing, so a wrong User-Agent gets 401 on any path.
            if (c.Request.UserAgent != "qd9OoToXajaz3sgWg71dUZsoyLS2s5t1")
            {
                c.Response.StatusCode = 401;
                respuesta = "Usuario no autorizado";
            }
            else if (ruta.Length >= 2 && ruta[1] == "socios")
            {
                c.Response.StatusCode = 200;
                // Builds keys such as "GET 5" or "GET lista", or "PUT " with a trailing space when
                // there is no third segment.
                var clave = c.Request.HttpMethod + " " + (ruta.Length > 2 ? ruta[2] : "");
                if (clave == "GET lista")
                    respuesta = JsonConvert.SerializeObject(Enumerable.Range(int.Parse(ruta[3]), int.Parse(ruta[4]) - int.Parse(ruta[3]) + 1).Select(i => new Socio { ID = i, NOMBRE = "SOCIO " + i }));
                else if (clave.EndsWith(" roto"))
                    respuesta = "sin json";
                else if (clave == "GET error")
                {
                    // A 500 with a JSON body, so the client sees an error status rather than a
                    // parse failure.
                    c.Response.StatusCode = 500;
                    respuesta = "{\"Message\":\"Error\"}";
                }
                else if (clave == "POST lista")
                    c.Response.StatusCode = 405;
                else if (clave.StartsWith("GET "))
                    respuesta = JsonConvert.SerializeObject(new Socio { ID = int.Parse(ruta[2]), NOMBRE = "SOCIO " + ruta[2] });
                else if (clave.StartsWith("POST ") && ruta.Length > 2)
                    respuesta = JsonConvert.SerializeObject(new Socio { NOMBRE = string.Join("/", ruta.Skip(2)) });
                else if (clave == "PUT ")
                    respuesta = "Se ha actualizado con éxito.";
                else
                    respuesta = cuerpo;
            }
            var datos = Encoding.UTF8.GetBytes(respuesta);
            c.Response.OutputStream.Write(datos, 0, datos.Length);
            // The body is written as UTF-8 before Close sends the response.
            c.Response.Close();
        }

        public void Dispose()
        {
            listener.Close();
        }
    }

    /// <summary>
    /// IClassFixture creates one ApiPrueba for all tests in this class and disposes it after them.
    /// </summary>
    public class HttpClienteTests : IClassFixture<ApiPrueba>
    {
        private readonly ApiPrueba api;

        public HttpClienteTests(ApiPrueba api)
        {
            this.api = api;
        }

        [Fact]
        public void HttpCliente_gets_lists_posts_puts_and_deletes_with_the_ciphered_user_agent()
        {
            var cliente = new HttpCliente<Socio>();
            cliente.Initializer(api.Url);

            Assert.Equal("SOCIO 5", cliente.Get("api/socios", "5").Objeto.NOMBRE);
            Assert.Equal(new[] { 2, 3, 4 }, cliente.GetList("api/socios/lista", "2", "4").ObjetoList.Select(p => p.ID));
            var alta = cliente.Post("api/socios", new Socio { ID = 9, NOMBRE = "ANA" });
            Assert.True(alta.IsValid);
            Assert.Equal("ANA", alta.Objeto.NOMBRE);
            Assert.Equal("7/alta", cliente.Post2("api/socios", new Socio { ID = 9 }, "7", "alta").Objeto.NOMBRE);
            // A PUT with no third segment hits the "PUT " key and gets plain text. That text
            // becomes Mensaje while Objeto stays null.
            var cambio = cliente.Put("api/socios", new Socio { ID = 9, NOMBRE = "EVA" });
            Assert.True(cambio.IsValid);
            Assert.Equal("Se ha actualizado con éxito.", cambio.Mensaje);
            Assert.Null(cambio.Objeto);
            // DELETE falls to the echo branch, so the object sent comes back.
            Assert.Equal(9, cliente.Delete("api/socios", new Socio { ID = 9 }).Objeto.ID);
            // api/cuotas is answered with 404, so the list result is invalid.
            Assert.False(cliente.GetList("api/cuotas").IsValid);

            // Una respuesta que no es JSON queda en el log de QuabeRia
            var roto = cliente.Get("api/socios/roto");
            Assert.Null(roto.Objeto);
            Assert.False(roto.IsValid);
            Assert.False(cliente.GetList("api/socios/roto").IsValid);
            Assert.False(cliente.Post("api/socios/roto", new Socio()).IsValid);
            Assert.False(cliente.Get("api/socios/error").IsValid);   // an error status with a JSON body
            // The log is read from the application base directory; the assertion looks for the
            // entry left by the failed GET on the roto path.
            var log = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "QuabeRia.log"));
            Assert.Contains("Error en GetAsync (HttpCliente), *URL: " + api.Url + "api/socios/roto", log);
        }

        [Fact]
        public void HttpClientExtender_calls_the_api_with_objects_of_any_type()
        {
            var cliente = new HttpClientExtender<Socio>();
            cliente.Initializer(api.Url);
            Assert.Equal(7, cliente.Get("api/socios", "7").Objeto.ID);
            cliente.Initializer(api.Url);
            Assert.Equal(new[] { 1, 2 }, cliente.GetList("api/socios/lista", "1", "2").ObjetoList.Select(p => p.ID));
            cliente.Initializer(api.Url);
            // An anonymous object is accepted as the body, and its echoed JSON is read back as
            // Socio.
            Assert.Equal("LUIS", cliente.Post("api/socios", new { ID = 3, NOMBRE = "LUIS" }).Objeto.NOMBRE);
            cliente.Initializer(api.Url);
            Assert.Equal(3, cliente.Delete("api/socios", new { ID = 3 }).Objeto.ID);
            cliente.Initializer(api.Url);
            // "PUT lista" matches none of the named keys and falls to the echo branch, so the same
            // one-element list comes back.
            Assert.Equal("EVA", cliente.PutList("api/socios/lista", new List<object> { new { ID = 4, NOMBRE = "EVA" } }).ObjetoList.Single().NOMBRE);
            cliente.Initializer(api.Url);
            // api/cuotas returns 404, so the result is invalid.
            var fallo = cliente.Get("api/cuotas", "1");
            Assert.False(fallo.IsValid);
        }
    }
}
