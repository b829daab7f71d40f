/*
 * Wraps one HttpClient for a JSON web API and turns GET, POST, PUT and DELETE into blocking calls
 * that return a Response instead of throwing on HTTP error statuses. Initializer must run first,
 * because it creates the shared client whose base address FormatUrl prepends to every relative
 * path, together with any non-empty segments. Each send method serializes the DTO or DTO list to
 * UTF-8 JSON and waits on the task's Result. On success it deserializes the reply into the
 * matching Response field. Failures clear IsValid and put either the body or the content's
 * ToString text in Mensaje, and deserialization errors are logged through Logger.GrabarLog.
 */
using QuabeRia;
using Newtonsoft.Json;
using System;
using System.Collections.Generic;
using System.Configuration;
using System.Net.Http;
using System.Net.Http.Headers;
using System.Text;
using System.Windows.Forms;

namespace GeSportModel.Application.Adapters
{
    public class HttpCliente<TDTO> where TDTO : new()
    {
        /// <summary>
        /// Result holder shared by every call. Each method fills only the field that matches its
        /// payload: Diccionario for GetDictionary and Diccionario2 for GetDictionary2. IsValid
        /// starts true, so it stays true unless a failure branch clears it.
        /// </summary>
        public class Response
        {
            public Dictionary<string, string> Diccionario;
            public Dictionary<string, decimal> Diccionario2;
            public TDTO Objeto;
            public List<TDTO> ObjetoList;
            public string Mensaje;
            public Boolean IsValid = true;
        }

        /// <summary>
        /// Public, and set only by Initializer. Every method dereferences it, so any call made
        /// before Initializer ends in a null reference.
        /// </summary>
        public HttpClient client;

        public void Initializer(string URIAPI)
        {
            client = new HttpClient();
            client.BaseAddress = new Uri(URIAPI);

            // The User-Agent value is the PassWS app setting passed through Cifrar.Encriptar with
            // every '=' removed. A missing setting makes ToString throw here.
            client.DefaultRequestHeaders.UserAgent.ParseAdd(Cifrar.Encriptar(ConfigurationManager.AppSettings["PassWS"].ToString()).Replace("=",""));
            client.DefaultRequestHeaders.Accept.Add(new MediaTypeWithQualityHeaderValue("application/json"));

        }

        /// <summary>
        /// Get reads a single TDTO. It is the only read that deserializes the body even when the
        /// status is not a success.
        /// </summary>
        public Response Get(string url,string param1 = "", string param2 = "", string param3 = "", string param4 = "", string param5 = "")
        {
            return GetAsync(FormatUrl(url, param1, param2, param3, param4, param5));
        }

        public Response GetDictionary(string url, string param1 = "", string param2 = "", string param3 = "")
        {
            return GetAsyncDictionary(FormatUrl(url, param1, param2, param3));
        }

        public Response GetDictionary2(string url, string param1 = "", string param2 = "", string param3 = "", string param4 = "", string param5= "")
        {
            return GetAsyncDictionary2(FormatUrl(url, param1, param2, param3, param4, param5));
        }

        public Response GetList(string url, string param1 = "", string param2 = "", string param3 = "", string param4 = "", string param5 = "",
                                string param6="", string param7="", string param8="")
        {
            // The only wrapper that forwards all eight path segments FormatUrl accepts.
            return GetAsyncList(FormatUrl(url, param1, param2, param3, param4, param5, param6, param7, param8));
        }

        public Response Delete2(string url, string param1 = "", string param2 = "", string param3 = "")
        {
            // With one argument, overload resolution prefers the private Delete2(string), because
            // that method needs no default arguments filled in. This call therefore goes there
            // rather than back into itself.
            return Delete2(FormatUrl(url, param1, param2, param3));
        }

        public Response Post(string url, TDTO Objeto)
        {
            // Post, PostList, Put, PutList, Delete and DeleteList add no segments, so the path is
            // used as given.
            return PostAsync(FormatUrl(url), Objeto);
        }

        public Response Post2(string url, TDTO Objeto, string param1="", string param2 = "")
        {
            return PostAsync(FormatUrl(url, param1, param2), Objeto);
        }

        public Response PostList(string url, List<TDTO> ObjetoList)
        {
            return PostAsyncList(FormatUrl(url), ObjetoList);
        }

        public Response Put(string url, TDTO Objeto)
        {
            return PutAsync(FormatUrl(url), Objeto);
        }

        public Response Put2(string url, TDTO Objeto, string param1 = "", string param2 = "")
        {
            return PutAsync(FormatUrl(url, param1, param2), Objeto);
        }

        public Response PutList(string url, List<TDTO> ObjetoList)
        {
            return PutAsyncList(FormatUrl(url), ObjetoList);
        }

        public Response Delete(string url, TDTO Objeto)
        {
            return DeleteAsync(FormatUrl(url), Objeto);
        }

        public Response DeleteApiCalls2(string url)
        {
            return DeleteAsync2(FormatUrl(url));
        }

        public Response DeleteList(string url, List<TDTO> ObjetoList)
        {
            return DeleteAsyncList(FormatUrl(url), ObjetoList);
        }

        public string FormatUrl(string url, string param1 = "", string param2 = "", string param3 = "", string param4 = "", string param5 = "",
                                string param6 = "", string param7 = "", string param8 = "")
        {
            // Plain string concatenation, not Uri combination: with a base address ending in
            // "/api/" and url "carnets", the result ends in "/api/carnets", so url should not
            // start with a slash. The result is absolute, so the client's base address is not
            // applied a second time.
            string newurl = client.BaseAddress + url;

            // Each non-empty segment is appended after a slash, exactly as given, and empty ones
            // are skipped. For example ("5", "", "7") yields "/5/7", and the third value takes the
            // second position.
            if (param1 != "")
                newurl += "/" + param1;

            if (param2 != "")
                newurl += "/" + param2;

            if (param3 != "")
                newurl += "/" + param3;

            if (param4 != "")
                newurl += "/" + param4;

            if (param5 != "")
                newurl += "/" + param5;

            if (param6 != "")
                newurl += "/" + param6;

            if (param7 != "")
                newurl += "/" + param7;

            if (param8 != "")
                newurl += "/" + param8;

            return newurl;
        }

        private Response GetAsync(string url)
        {
            var result = new Response();
            // Placeholder so the catch block has a message to read if GetAsync itself throws. Its
            // Content may then be null, hence the check in the catch.
            HttpResponseMessage response = new HttpResponseMessage();

            try
            {
                // Blocks on the task; request failures surface from Result as exceptions and are
                // handled in the catch.
                response = client.GetAsync(url).Result;
                result.IsValid = response.IsSuccessStatusCode;
                // The body is deserialized whatever the status. A reply that is not valid TDTO
                // JSON throws and is treated as a failure, while a JSON error body can still fill
                // Objeto alongside IsValid false.
                result.Objeto = JsonConvert.DeserializeObject<TDTO>(response.Content.ReadAsStringAsync().Result);

                return result;
            }
            catch (Exception ex)
            {
                result.IsValid = false;
                // Content.ToString() gives the content object's text form, not the body it holds.
                result.Mensaje = response.Content != null ? response.Content.ToString() : null;
                Logger.GrabarLog("Error en GetAsync (HttpCliente), *URL: " + url.ToString() + ", *MSG: " + ex.Message.ToString() + 
                                 ", *StackTrace: " + ex.StackTrace.ToString(), false);
                return result;
            }

            
        }

        private Response GetAsyncDictionary(string url)
        {
            var result = new Response();
            // The request sits outside the try, so network failures reach the caller, unlike in
            // GetAsync.
            HttpResponseMessage response = client.GetAsync(url).Result;
            if (response.IsSuccessStatusCode)
            {
                try
                {
                    // Expects a flat JSON object whose values are strings.
                    result.Diccionario = JsonConvert.DeserializeObject<Dictionary<string, string>>(response.Content.ReadAsStringAsync().Result);
                }
                catch (Exception ex)
                {
                    result.IsValid = false;
                    result.Mensaje = response.Content.ToString();
                    Logger.GrabarLog("Error en GetAsync (HttpCliente), *URL: " + url.ToString() + ", *MSG: " + ex.Message.ToString() +
                                     ", *StackTrace: " + ex.StackTrace.ToString(), false);
                    return result;
                }

                return result;
            }

            result.IsValid = false;
            // A non-success status returns IsValid false without reading the body.
            result.Mensaje = response.Content.ToString();

            return result;
        }

        private Response GetAsyncDictionary2(string url)
        {
            var result = new Response();
            HttpResponseMessage response = client.GetAsync(url).Result;
            if (response.IsSuccessStatusCode)
            {
                try
                {

                    // A value that cannot convert to decimal makes deserialization throw, which is
                    // caught below.
                    result.Diccionario2 = JsonConvert.DeserializeObject<Dictionary<string, decimal>>(response.Content.ReadAsStringAsync().Result);
                }
                catch (Exception ex)
                {
                    result.IsValid = false;
                    result.Mensaje = response.Content.ToString();
                    Logger.GrabarLog("Error en GetAsync (HttpCliente), *URL: " + url.ToString() + ", *MSG: " + ex.Message.ToString() +
                                     ", *StackTrace: " + ex.StackTrace.ToString(), false);
                    return result;
                }

                return result;
            }

            result.IsValid = false;
            result.Mensaje = response.Content.ToString();

            return result;
        }

        /// <summary>
        /// Public, unlike the two dictionary readers, so callers can pass a URL they have already
        /// formatted.
        /// </summary>
        public Response GetAsyncList(string url)
        {
            var result = new Response();
            HttpResponseMessage response = client.GetAsync(url).Result;
            if (response.IsSuccessStatusCode)
            {
                try
                {
                    // If deserialization fails, execution falls through to the return below with
                    // IsValid false and ObjetoList null.
                    result.ObjetoList = JsonConvert.DeserializeObject<List<TDTO>>(response.Content.ReadAsStringAsync().Result);
                }
                catch (Exception ex)
                {
                    result.IsValid = false;
                    result.Mensaje = response.Content.ToString();
                    Logger.GrabarLog("Error en GetAsync (HttpCliente), *URL: " + url.ToString() + ", *MSG: " + ex.Message.ToString() +
                                     ", *StackTrace: " + ex.StackTrace.ToString(), false);
                }

                return result;
            }

            result.IsValid = false;
            result.Mensaje = response.Content.ToString();
            return result;
        }


        private Response Delete2(string url)
        {
            var result = new Response();
            // Sends a DELETE without a body and, on success, reads the reply as a single TDTO;
            // Mensaje is filled only on failure.
            HttpResponseMessage response = client.DeleteAsync(url).Result;
            if (response.IsSuccessStatusCode)
            {
                try
                {
                    result.Objeto = JsonConvert.DeserializeObject<TDTO>(response.Content.ReadAsStringAsync().Result);
                }
                catch (Exception ex)
                {
                    result.IsValid = false;
                    result.Mensaje = response.Content.ToString();
                    Logger.GrabarLog("Error en GetAsync (HttpCliente), *URL: " + url.ToString() + ", *MSG: " + ex.Message.ToString() +
                                     ", *StackTrace: " + ex.StackTrace.ToString(), false);
                    return result;
                }

                return result;
            }

            result.IsValid = false;
            result.Mensaje = response.Content.ToString();             
            return result;
        }

        public Response PostAsync(string url, TDTO Objeto)
        {
            var result = new Response();

            StringContent stringContent = new StringContent(JsonConvert.SerializeObject(Objeto), Encoding.UTF8, "application/json");
            HttpResponseMessage response = client.PostAsync(url, stringContent).Result;
            // The raw body is stored before the status check, so on a non-success reply Mensaje
            // carries the server's text. Responses are buffered by default, so the second read
            // below returns the same string.
            result.Mensaje = response.Content.ReadAsStringAsync().Result;
            
            if (response.IsSuccessStatusCode)
            {
                try
                {
                    result.Objeto = JsonConvert.DeserializeObject<TDTO>(response.Content.ReadAsStringAsync().Result);
                }
                catch (Exception ex)
                {
                    // Mensaje keeps the body text here, unlike the other send methods, which
                    // replace it with Content.ToString().
                    result.IsValid = false;
                    Logger.GrabarLog("Error en GetAsync (HttpCliente), *URL: " + url.ToString() + ", *MSG: " + ex.Message.ToString() +
                                     ", *StackTrace: " + ex.StackTrace.ToString(), false);
                }

                return result;
            }
            else
            {
                result.IsValid = false;
                return result;
            }

        }

        public Response PostAsyncList(string url, List<TDTO> ObjetoList)
        {
            var result = new Response();

            // Same flow as PostAsync, but the list is serialized as a JSON array and the reply is
            // read into ObjetoList.
            StringContent stringContent = new StringContent(JsonConvert.SerializeObject(ObjetoList), Encoding.UTF8, "application/json");
            HttpResponseMessage response = client.PostAsync(url, stringContent).Result;
            result.Mensaje = response.Content.ReadAsStringAsync().Result;

            if (response.IsSuccessStatusCode)
            {
                try
                {
                    result.ObjetoList = JsonConvert.DeserializeObject<List<TDTO>>(response.Content.ReadAsStringAsync().Result);
                }
                catch (Exception ex)
                {
                    result.IsValid = false;
                    result.Mensaje = response.Content.ToString();
                    Logger.GrabarLog("Error en GetAsync (HttpCliente), *URL: " + url.ToString() + ", *MSG: " + ex.Message.ToString() +
                                     ", *StackTrace: " + ex.StackTrace.ToString(), false);
                }

                return result;
            }
            else
            {
                // Mensaje still holds the body read above.
                result.IsValid = false;
                return result;
            }

        }


        public Response PutAsync(string url, TDTO Objeto)
        {
            var result = new Response();

            StringContent stringContent = new StringContent(JsonConvert.SerializeObject(Objeto), Encoding.UTF8, "application/json");
            HttpResponseMessage response = client.PutAsync(url, stringContent).Result;
            // Mensaje holds the body from here on, and the confirmation check below inspects it.
            result.Mensaje = response.Content.ReadAsStringAsync().Result;
            
            if (response.IsSuccessStatusCode)
            {
                // A body containing this confirmation text counts as success without
                // deserializing, leaving Objeto at its default and IsValid true. Any other
                // successful body must be a TDTO in JSON.
                if (!result.Mensaje.Contains("Se ha actualizado con éxito."))
                {                
                    try
                    {
                        result.Objeto = JsonConvert.DeserializeObject<TDTO>(response.Content.ReadAsStringAsync().Result);
                    }
                    catch (Exception ex)
                    {
                        result.IsValid = false;
                        result.Mensaje = response.Content.ToString();
                        Logger.GrabarLog("Error en GetAsync (HttpCliente), *URL: " + url.ToString() + ", *MSG: " + ex.Message.ToString() +
                                         ", *StackTrace: " + ex.StackTrace.ToString(), false);
                    }
                }

                return result;
            }
            else
            {
                result.IsValid = false;
                return result;
            }

        }

        public Response PutAsyncList(string url, List<TDTO> ObjetoList)
        {
            var result = new Response();

            // Like PutAsync for a list, but without the confirmation-text check: a successful
            // reply must be a JSON array of TDTO.
            StringContent stringContent = new StringContent(JsonConvert.SerializeObject(ObjetoList), Encoding.UTF8, "application/json");
            HttpResponseMessage response = client.PutAsync(url, stringContent).Result;
            result.Mensaje = response.Content.ReadAsStringAsync().Result;

            if (response.IsSuccessStatusCode)
            {
                try
                {
                    result.ObjetoList = JsonConvert.DeserializeObject<List<TDTO>>(response.Content.ReadAsStringAsync().Result);
                }
                catch (Exception ex)
                {
                    result.IsValid = false;
                    result.Mensaje = response.Content.ToString();
                    Logger.GrabarLog("Error en GetAsync (HttpCliente), *URL: " + url.ToString() + ", *MSG: " + ex.Message.ToString() +
                                     ", *StackTrace: " + ex.StackTrace.ToString(), false);
                }

                return result;
            }
            else
            {
                result.IsValid = false;
                return result;
            }

        }


        public Response DeleteAsync(string url, TDTO Objeto)
        {

            // HttpClient.DeleteAsync cannot carry a body, so the request message is built by hand
            // to send the serialized DTO with the DELETE. The URL from FormatUrl is absolute, as
            // the Uri constructor requires.
            var request = new HttpRequestMessage()
            {
                Method = HttpMethod.Delete,
                RequestUri = new Uri(url),
                Content = new StringContent(JsonConvert.SerializeObject(Objeto), Encoding.UTF8, "application/json") //CONTENIDO
            };

            HttpResponseMessage response = client.SendAsync(request).Result;
            var result = new Response();
            // Blocks on the send, then stores the body before the status is checked.
            result.Mensaje = response.Content.ReadAsStringAsync().Result;
           

            if (response.IsSuccessStatusCode)
            {
                try
                {
                    result.Objeto = JsonConvert.DeserializeObject<TDTO>(response.Content.ReadAsStringAsync().Result);

                }
                catch (Exception ex)
                {
                    result.IsValid = false;
                   
                    result.Mensaje = response.Content.ToString();
                    Logger.GrabarLog("Error en GetAsync (HttpCliente), *URL: " + url.ToString() + ", *MSG: " + ex.Message.ToString() +
                                     ", *StackTrace: " + ex.StackTrace.ToString(), false);
                    return result;
                }
                return result;
            }
            else
            {
                result.IsValid = false;
                // On a non-success status, the body read above is replaced by Content.ToString().
                result.Mensaje = response.Content.ToString();
                return result;
            }
        }

        public Response DeleteAsync2(string url)
        {

            // Same as DeleteAsync without a body. It differs from Delete2 only in going through
            // SendAsync and in filling Mensaje with the body on success.
            var request = new HttpRequestMessage()
            {
                Method = HttpMethod.Delete,
                RequestUri = new Uri(url)
            };

            HttpResponseMessage response = client.SendAsync(request).Result;
            var result = new Response();
            result.Mensaje = response.Content.ReadAsStringAsync().Result;


            if (response.IsSuccessStatusCode)
            {
                try
                {
                    result.Objeto = JsonConvert.DeserializeObject<TDTO>(response.Content.ReadAsStringAsync().Result);
                }
                catch (Exception ex)
                {
                    result.IsValid = false;

                    result.Mensaje = response.Content.ToString();
                    Logger.GrabarLog("Error en GetAsync (HttpCliente), *URL: " + url.ToString() + ", *MSG: " + ex.Message.ToString() +
                                     ", *StackTrace: " + ex.StackTrace.ToString(), false);
                    return result;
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

        public Response DeleteAsyncList(string url, List<TDTO> ObjetoList)
        {

            // Sends the list as the DELETE body and reads a list back.
            var request = new HttpRequestMessage()
            {
                Method = HttpMethod.Delete,
                RequestUri = new Uri(url),
                Content = new StringContent(JsonConvert.SerializeObject(ObjetoList), Encoding.UTF8, "application/json") //CONTENIDO
            };

            HttpResponseMessage response = client.SendAsync(request).Result;
            var result = new Response();
            result.Mensaje = response.Content.ReadAsStringAsync().Result;
            

            if (response.IsSuccessStatusCode)
            {
                try
                {
                    result.ObjetoList = JsonConvert.DeserializeObject<List<TDTO>>(response.Content.ReadAsStringAsync().Result);

                }
                catch (Exception ex)
                {
                    result.IsValid = false;
                    result.Mensaje = response.Content.ToString();
                    Logger.GrabarLog("Error en GetAsync (HttpCliente), *URL: " + url.ToString() + ", *MSG: " + ex.Message.ToString() +
                                     ", *StackTrace: " + ex.StackTrace.ToString(), false);
                }
                return result;
            }
            else
            {
                // Unlike DeleteAsync, Mensaje keeps the body on a non-success reply.
                result.IsValid = false;
                return result;
            }
        }



    }
}
