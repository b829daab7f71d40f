/*
 * Wraps the base HttpCliente so that each REST verb becomes a blocking call that sends JSON and
 * returns a Response holding either a deserialized TReceiver in Objeto or a List<TReceiver> in
 * ObjetoList. The public verb methods build the full address with the inherited FormatUrl and pass
 * it to a matching helper. The helpers use the inherited client, wait on .Result and, on a success
 * status, parse the body with Json.NET. A parse failure marks the Response invalid, shows an error
 * dialog and writes a log line, while a failure status only marks it invalid. Each helper disposes
 * the inherited client after handling a success status, so that state is shared by every call made
 * on one instance.
 */
using QuabeRia;
using Newtonsoft.Json;
using System;
using System.Collections.Generic;
using System.Net.Http;
using System.Text;
using System.Threading.Tasks;
using System.Windows.Forms;

namespace GeSportModel.Application.Adapters
{
    /// <summary>
    /// TReceiver is the type every response body is read into, and it must have a public
    /// parameterless constructor.
    /// </summary>
    public class HttpClientExtender<TReceiver> : HttpCliente<TReceiver>
        where TReceiver : new()
    {
        /// <summary>
        /// Empty optional parameters are still passed to FormatUrl, so the way blanks are handled
        /// there decides the final address. The reply must be one JSON object, which is read into
        /// Response.Objeto.
        /// </summary>
        public HttpCliente<TReceiver>.Response Get(string url, string param1 = "", string param2 = "", string param3 = "")
        {
            string urlComplete = FormatUrl(url, param1, param2, param3);
            return GetAsync(urlComplete);
        }

        /// <summary>
        /// Builds the address the same way as Get, but the reply must be a JSON array, read into
        /// Response.ObjetoList. A single object fails parsing and takes the error path in
        /// GetAsyncList.
        /// </summary>
        public HttpCliente<TReceiver>.Response GetList(string url, string param1 = "", string param2 = "", string param3 = "")
        {
            string urlComplete = FormatUrl(url, param1, param2, param3);
            return GetAsyncList(urlComplete);
        }

        /// <summary>
        /// Only the base url goes through FormatUrl, and Objeto is serialized whole as the JSON
        /// request body.
        /// </summary>
        public HttpCliente<TReceiver>.Response Post(string url, object Objeto)
        {
            string urlComplete = FormatUrl(url);
            return PostAsync(urlComplete, Objeto);
        }

        /// <summary>
        /// ObjetoList is typed object here, unlike in PutList and DeleteList, so any serializable
        /// value is accepted. The reply must be a JSON array.
        /// </summary>
        public HttpCliente<TReceiver>.Response PostList(string url, object ObjetoList)
        {
            string urlComplete = FormatUrl(url);
            return PostAsyncList(urlComplete, ObjetoList);
        }

        /// <summary>
        /// Sends Objeto as JSON with PUT and reads the reply as one object into Response.Objeto.
        /// </summary>
        public HttpCliente<TReceiver>.Response Put(string url, object Objeto)
        {
            string urlComplete = FormatUrl(url);
            return PutAsync(urlComplete, Objeto);
        }

        /// <summary>
        /// Takes a List&lt;object&gt;, which is serialized as a JSON array. The reply must also be
        /// a JSON array.
        /// </summary>
        public HttpCliente<TReceiver>.Response PutList(string url, List<object> ObjetoList)
        {
            string urlComplete = FormatUrl(url);
            return PutAsyncList(urlComplete, ObjetoList);
        }

        /// <summary>
        /// Sends DELETE with a JSON body; DeleteAsync shows why it builds its own request.
        /// </summary>
        public HttpCliente<TReceiver>.Response Delete(string url, object Objeto)
        {
            string urlComplete = FormatUrl(url);
            return DeleteAsync(urlComplete, Objeto);
        }

        /// <summary>
        /// Marked async but awaits nothing, so the whole blocking request runs on the caller's
        /// thread before an already completed Task is returned. Any exception is stored in that
        /// Task instead of being thrown at the call.
        /// </summary>
        public async Task<HttpCliente<TReceiver>.Response> DeleteList(string url, List<object> ObjetoList)
        {
            string urlComplete = FormatUrl(url);
            return DeleteAsyncList(urlComplete, ObjetoList);
        }

        /// <summary>
        /// Reads one TReceiver from a GET reply. Here Response.Mensaje is set only on failure,
        /// unlike the POST, PUT and DELETE helpers, which store the body text first.
        /// </summary>
        private HttpCliente<TReceiver>.Response GetAsync(string url)
        {
            HttpCliente<TReceiver>.Response result = new HttpCliente<TReceiver>.Response();

            // .Result blocks until the whole exchange finishes. A network error or timeout
            // therefore comes out of this line as an AggregateException, outside the try below.
            HttpResponseMessage response = client.GetAsync(url).Result;
            if (response.IsSuccessStatusCode)
            {
                // The inner catch handles only parse errors, and the outer finally runs whether
                // parsing succeeded or not.
                try
                {
                    try
                    {
                        // A body that is the JSON literal null leaves Objeto null without reaching
                        // the catch.
                        result.Objeto = JsonConvert.DeserializeObject<TReceiver>(response.Content.ReadAsStringAsync().Result);
                    }
                    catch (Exception error)
                    {
                        result.IsValid = false;
                        // Mensaje receives the ToString of the content object, not the body text.
                        result.Mensaje = response.Content.ToString();
                        // The dialog is modal, so the call does not return until the user closes
                        // it.
                        MessageBox.Show("No se ha podido realizar su petición. Intentelo de nuevo, de persistir el error contacte con su Administrador.", "GeSport", MessageBoxButtons.OK, MessageBoxIcon.Error);
                        Logger.GrabarLog("Error en GetAsync (HttpCliente), *URL: " + url.ToString() + ", *MSG: " + error.Message.ToString() + ", *StackTrace: " + error.StackTrace.ToString(), false);
                    }
                }
                finally
                {
                    // Reached only on the success-status path. The else branch below returns and
                    // leaves client as it is.
                    client.Dispose();
                }

                return result;
            }
            else
            {
                // On a failure status nothing is shown or logged, so the caller must check
                // IsValid.
                result.IsValid = false;
                result.Mensaje = response.Content.ToString();
                return result;
            }
        }

        /// <summary>
        /// Follows the same flow as GetAsync but reads a JSON array into ObjetoList. One element
        /// that cannot convert to TReceiver fails the whole list.
        /// </summary>
        public HttpCliente<TReceiver>.Response GetAsyncList(string url)
        {
            HttpCliente<TReceiver>.Response result = new HttpCliente<TReceiver>.Response();

            HttpResponseMessage response = client.GetAsync(url).Result;
            if (response.IsSuccessStatusCode)
            {
                try
                {
                    try
                    {
                        result.ObjetoList = JsonConvert.DeserializeObject<List<TReceiver>>(response.Content.ReadAsStringAsync().Result);
                    }
                    catch (Exception error)
                    {
                        result.IsValid = false;
                        result.Mensaje = response.Content.ToString();
                        MessageBox.Show("No se ha podido realizar su petición. Intentelo de nuevo, de persistir el error contacte con su Administrador.", "GeSport", MessageBoxButtons.OK, MessageBoxIcon.Error);
                        Logger.GrabarLog("Error en GetAsync (HttpCliente), *URL: " + url.ToString() + ", *MSG: " + error.Message.ToString() + ", *StackTrace: " + error.StackTrace.ToString(), false);
                    }
                }
                finally
                {
                    client.Dispose();
                }

                return result;
            }
            else
            {
                result.IsValid = false;
                result.Mensaje = response.Content.ToString();
                return result;
            }
        }

        /// <summary>
        /// Serializes Objeto to UTF-8 JSON and posts it. Mensaje holds the raw reply text for both
        /// success and failure statuses, so a caller can read a server error message from it.
        /// </summary>
        public HttpCliente<TReceiver>.Response PostAsync(string url, object Objeto)
        {
            HttpCliente<TReceiver>.Response result = new HttpCliente<TReceiver>.Response();

            StringContent postData = new StringContent(JsonConvert.SerializeObject(Objeto), Encoding.UTF8, "application/json");
            HttpResponseMessage response = client.PostAsync(url, postData).Result;

            // Read before the status check so that the text of a failure reply is kept. The second
            // read below relies on the content already being buffered, which HttpClient does by
            // default for these calls.
            result.Mensaje = response.Content.ReadAsStringAsync().Result;

            if (response.IsSuccessStatusCode)
            {
                try
                {
                    try
                    {
                        result.Objeto = JsonConvert.DeserializeObject<TReceiver>(response.Content.ReadAsStringAsync().Result);
                    }
                    catch (Exception error)
                    {
                        result.IsValid = false;
                        // On a parse failure, the body text stored above is replaced by the
                        // content object's ToString.
                        result.Mensaje = response.Content.ToString();
                        MessageBox.Show("No se ha podido realizar su petición. Intentelo de nuevo, de persistir el error contacte con su Administrador.", "GeSport", MessageBoxButtons.OK, MessageBoxIcon.Error);
                        Logger.GrabarLog("Error en GetAsync (HttpCliente), *URL: " + url.ToString() + ", *MSG: " + error.Message.ToString() + ", *StackTrace: " + error.StackTrace.ToString(), false);
                    }
                }
                finally
                {
                    client.Dispose();
                }

                return result;
            }
            else
            {
                // On a failure status Mensaje already holds the body, and no dialog or log is
                // produced.
                result.IsValid = false;
                return result;
            }
        }

        /// <summary>
        /// List version of PostAsync, with the same body handling; the reply is read into
        /// ObjetoList.
        /// </summary>
        public HttpCliente<TReceiver>.Response PostAsyncList(string url, object ObjetoList)
        {
            HttpCliente<TReceiver>.Response result = new HttpCliente<TReceiver>.Response();

            StringContent postData = new StringContent(JsonConvert.SerializeObject(ObjetoList), Encoding.UTF8, "application/json");

            HttpResponseMessage response = client.PostAsync(url, postData).Result;

            result.Mensaje = response.Content.ReadAsStringAsync().Result;

            if (response.IsSuccessStatusCode)
            {
                try
                {
                    try
                    {
                        result.ObjetoList = JsonConvert.DeserializeObject<List<TReceiver>>(response.Content.ReadAsStringAsync().Result);
                    }
                    catch (Exception error)
                    {
                        result.IsValid = false;
                        result.Mensaje = response.Content.ToString();
                        MessageBox.Show("No se ha podido realizar su petición. Intentelo de nuevo, de persistir el error contacte con su Administrador.", "GeSport", MessageBoxButtons.OK, MessageBoxIcon.Error);
                        Logger.GrabarLog("Error en GetAsync (HttpCliente), *URL: " + url.ToString() + ", *MSG: " + error.Message.ToString() + ", *StackTrace: " + error.StackTrace.ToString(), false);
                    }
                }
                finally
                {
                    client.Dispose();
                }

                return result;
            }
            else
            {
                result.IsValid = false;
                return result;
            }
        }

        /// <summary>
        /// PUT counterpart of PostAsync, with the same Mensaje, parse and dispose handling.
        /// </summary>
        public HttpCliente<TReceiver>.Response PutAsync(string url, object Objeto)
        {
            HttpCliente<TReceiver>.Response result = new HttpCliente<TReceiver>.Response();

            StringContent postData = new StringContent(JsonConvert.SerializeObject(Objeto), Encoding.UTF8, "application/json");

            HttpResponseMessage response = client.PutAsync(url, postData).Result;

            result.Mensaje = response.Content.ReadAsStringAsync().Result;

            if (response.IsSuccessStatusCode)
            {
                try
                {
                    try
                    {
                        result.Objeto = JsonConvert.DeserializeObject<TReceiver>(response.Content.ReadAsStringAsync().Result);
                    }
                    catch (Exception error)
                    {
                        result.IsValid = false;
                        result.Mensaje = response.Content.ToString();
                        MessageBox.Show("No se ha podido realizar su petición. Intentelo de nuevo, de persistir el error contacte con su Administrador.", "GeSport", MessageBoxButtons.OK, MessageBoxIcon.Error);
                        Logger.GrabarLog("Error en GetAsync (HttpCliente), *URL: " + url.ToString() + ", *MSG: " + error.Message.ToString() + ", *StackTrace: " + error.StackTrace.ToString(), false);
                    }
                }
                finally
                {
                    client.Dispose();
                }

                return result;
            }
            else
            {
                result.IsValid = false;
                return result;
            }
        }

        /// <summary>
        /// Sends a List&lt;object&gt; with PUT, serialized as a JSON array. The reply must be an
        /// array to fill ObjetoList.
        /// </summary>
        public HttpCliente<TReceiver>.Response PutAsyncList(string url, List<object> ObjetoList)
        {
            HttpCliente<TReceiver>.Response result = new HttpCliente<TReceiver>.Response();

            StringContent postData = new StringContent(JsonConvert.SerializeObject(ObjetoList), Encoding.UTF8, "application/json");

            HttpResponseMessage response = client.PutAsync(url, postData).Result;

            result.Mensaje = response.Content.ReadAsStringAsync().Result;

            if (response.IsSuccessStatusCode)
            {
                try
                {
                    try
                    {
                        result.ObjetoList = JsonConvert.DeserializeObject<List<TReceiver>>(response.Content.ReadAsStringAsync().Result);
                    }
                    catch (Exception error)
                    {
                        result.IsValid = false;
                        result.Mensaje = response.Content.ToString();
                        MessageBox.Show("No se ha podido realizar su petición. Intentelo de nuevo, de persistir el error contacte con su Administrador.", "GeSport", MessageBoxButtons.OK, MessageBoxIcon.Error);
                        Logger.GrabarLog("Error en GetAsync (HttpCliente), *URL: " + url.ToString() + ", *MSG: " + error.Message.ToString() + ", *StackTrace: " + error.StackTrace.ToString(), false);
                    }
                }
                finally
                {
                    client.Dispose();
                }

                return result;
            }
            else
            {
                result.IsValid = false;
                return result;
            }
        }

        /// <summary>
        /// HttpClient.DeleteAsync has no overload that takes content. A DELETE that carries a JSON
        /// body is therefore built as an HttpRequestMessage and sent with SendAsync.
        /// </summary>
        public HttpCliente<TReceiver>.Response DeleteAsync(string url, object Objeto)
        {
            // new Uri(url) accepts only an absolute address and throws UriFormatException before
            // any request is sent. The GET, POST and PUT helpers instead pass the string straight
            // to the client.
            var request = new HttpRequestMessage
            {
                Method = HttpMethod.Delete,
                RequestUri = new Uri(url),
                Content = new StringContent(JsonConvert.SerializeObject(Objeto), Encoding.UTF8, "application/json")
            };

            HttpResponseMessage response = client.SendAsync(request).Result;

            HttpCliente<TReceiver>.Response result = new HttpCliente<TReceiver>.Response();

            // Mensaje gets the reply text here, as in PostAsync.
            result.Mensaje = response.Content.ReadAsStringAsync().Result;

            if (response.IsSuccessStatusCode)
            {
                try
                {
                    try
                    {
                        result.Objeto = JsonConvert.DeserializeObject<TReceiver>(response.Content.ReadAsStringAsync().Result);
                    }
                    catch (Exception error)
                    {
                        result.IsValid = false;
                        result.Mensaje = response.Content.ToString();
                        MessageBox.Show("No se ha podido realizar su petición. Intentelo de nuevo, de persistir el error contacte con su Administrador.", "GeSport", MessageBoxButtons.OK, MessageBoxIcon.Error);
                        Logger.GrabarLog("Error en GetAsync (HttpCliente), *URL: " + url.ToString() + ", *MSG: " + error.Message.ToString() + ", *StackTrace: " + error.StackTrace.ToString(), false);
                    }
                }
                finally
                {
                    client.Dispose();
                }

                return result;
            }
            else
            {
                result.IsValid = false;
                return result;
            }
        }

        /// <summary>
        /// List form of DeleteAsync: the list becomes the DELETE body, and the reply fills
        /// ObjetoList.
        /// </summary>
        public HttpCliente<TReceiver>.Response DeleteAsyncList(string url, List<object> ObjetoList)
        {
            var request = new HttpRequestMessage
            {
                Method = HttpMethod.Delete,
                RequestUri = new Uri(url),
                Content = new StringContent(JsonConvert.SerializeObject(ObjetoList), Encoding.UTF8, "application/json")
            };

            HttpResponseMessage response = client.SendAsync(request).Result;

            HttpCliente<TReceiver>.Response result = new HttpCliente<TReceiver>.Response();

            result.Mensaje = response.Content.ReadAsStringAsync().Result;

            if (response.IsSuccessStatusCode)
            {
                try
                {
                    try
                    {
                        result.ObjetoList = JsonConvert.DeserializeObject<List<TReceiver>>(response.Content.ReadAsStringAsync().Result);
                    }
                    catch (Exception error)
                    {
                        result.IsValid = false;
                        result.Mensaje = response.Content.ToString();
                        MessageBox.Show("No se ha podido realizar su petición. Intentelo de nuevo, de persistir el error contacte con su Administrador.", "GeSport", MessageBoxButtons.OK, MessageBoxIcon.Error);
                        Logger.GrabarLog("Error en GetAsync (HttpCliente), *URL: " + url.ToString() + ", *MSG: " + error.Message.ToString() + ", *StackTrace: " + error.StackTrace.ToString(), false);
                    }
                }
                finally
                {
                    client.Dispose();
                }

                return result;
            }
            else
            {
                result.IsValid = false;
                return result;
            }
        }
    }
}
