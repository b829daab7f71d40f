' Wraps HTTP calls to the remote REST service. A client-credentials OAuth token is fetched per
' installation, and that token is then passed as a query parameter to post access records, upload
' a member image or list all users. Every call reuses the module-level request, response and
' cookie container, so calls must not overlap. The token request creates the container, and later
' calls add to it. Failures surface as sentinel strings ("", "Error", "error") instead of
' exceptions.
Imports System.Net
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Net.Http
Imports System.Net.Http.Headers

Module Webservice

    Private WebRequest As HttpWebRequest
    Private WebResponse As HttpWebResponse
    ''' <summary>
    ''' Stays Nothing until a token request gets a response. A later call that adds cookies before
    ''' that point throws inside its Try and returns its error string.
    ''' </summary>
    Private cookies As CookieContainer


    ''' <summary>
    ''' Función para obtener el token válido de peltetec
    ''' </summary>
    ''' <returns></returns>
    Function ObtenerToken(CodInstalacion As Integer) As String
        Dim JsonToken As String = ""
        Dim UrlRequest As String = ""

        Try

            'obtenemos el secret id y public id
            Dim publicid As String = ""
            Dim secretid As String = ""
            ' Fills both ids through ByRef arguments before the URL is built.
            ObtenerSecretIdPublicId(CodInstalacion, publicid, secretid)
            UrlRequest = "https://www.myvitale.com/app_dev.php/oauth/v2/token?grant_type=client_credentials&client_id=" + publicid + "&client_secret=" + secretid
            WebRequest = DirectCast(System.Net.WebRequest.Create(UrlRequest), HttpWebRequest)
            WebRequest.ContentType = "application/x-www-form-urlencoded"
            WebRequest.Method = "GET"
            WebRequest.Referer = UrlRequest

            WebRequest.CookieContainer = cookies

            WebResponse = DirectCast(WebRequest.GetResponse(), HttpWebResponse)

            ' A new container replaces the old one, so each token request resets the cookie state
            ' to this response's cookies only.
            cookies = New CookieContainer()
            cookies.Add(WebResponse.Cookies)

            JsonToken = ReadStream(WebResponse.GetResponseStream())
            ' The String argument selects the private overload that parses the JSON.
            Return ObtenerToken(JsonToken)
        Catch ex As Exception
            ' Any failure gives an empty token: network errors, non-success status (`GetResponse`
            ' throws a WebException) or a missing `access_token`. Callers pass that empty token on
            ' unchanged.
            Return ""
        End Try
    End Function

    Private Function ObtenerToken(JsonToken As String) As String

        Dim j = JObject.Parse(JsonToken)

        ' If the field is absent, `SelectToken` returns Nothing and `.ToString` throws, which the
        ' public overload turns into "".
        Return j.SelectToken("access_token").ToString
    End Function

    Private Sub ObtenerSecretIdPublicId(CodInstalacion As Integer, ByRef Public_id As String, ByRef Secret_id As String)

    End Sub

    Function EnviarAcceso(Token As String, Codigo As String, Hora As String, Entrada As Boolean) As String
        Dim UrlRequest As String
        Dim PostData As String = " "

        Dim JsonResult As String = " "


        UrlRequest = "https://www.myvitale.com/api/nuevo-acceso?access_token=" + Token

        Try

            WebRequest = DirectCast(System.Net.WebRequest.Create(UrlRequest), HttpWebRequest)
            WebRequest.UserAgent = "Mozilla/4.0 (compatible; MSIE 7.0; Windows NT 5.1; .NET CLR 1.1.4322; .NET CLR 2.0.50727; .NET CLR 3.0.04506.30)"
            WebRequest.ContentType = "application/x-www-form-urlencoded"
            WebRequest.Method = "POST"
            WebRequest.Referer = UrlRequest

            WebRequest.CookieContainer = cookies

            ' Exactly one of `entrada` or `salida` carries `Hora`, and the other is sent empty,
            ' e.g. `codigo=123&entrada=<Hora>&salida=`.
            If Entrada Then
                PostData = "codigo=" + Codigo + "&entrada=" + Hora + "&salida="
            Else
                PostData = "codigo=" + Codigo + "&entrada=&salida=" + Hora
            End If

            ' The body must be written and its stream closed before `GetResponse` sends the
            ' request.
            WriteStream(PostData)
            WebResponse = DirectCast(WebRequest.GetResponse(), HttpWebResponse)

            cookies.Add(WebResponse.Cookies)

            JsonResult = ReadStream(WebResponse.GetResponseStream())

            Return JsonResult
        Catch ex As Exception
            Return "Error"
        End Try
    End Function

    ''' <summary>
    ''' Writes to the module-level request, so it must run after that request's method and headers
    ''' are set.
    ''' </summary>
    Private Sub WriteStream(PostData As String)

        Dim streamWriter As New System.IO.StreamWriter(WebRequest.GetRequestStream())
        streamWriter.Write(PostData)
        streamWriter.Close()
    End Sub

    Private Function ReadStream(Stream As System.IO.Stream) As String

        Dim streamReader As New System.IO.StreamReader(Stream)
        Dim JsonResult As String = streamReader.ReadToEnd()
        ' Closing the reader also closes the response stream passed in.
        streamReader.Close()

        Return JsonResult
    End Function
    ''' <summary>
    ''' Shape of the token response, exposed read-only through private setters. `ObtenerToken` reads
    ''' the JSON directly without this type.
    ''' </summary>
    Public Class Token
        Private _access_token As String
        Private _expires_in As String
        Private _token_type As String
        Private _scope As String

        Public Property access_token As String
            Get
                Return _access_token
            End Get
            Private Set(value As String)
                _access_token = value
            End Set
        End Property

        Public Property expires_in As String
            Get
                Return _expires_in
            End Get
            Private Set(value As String)
                _expires_in = value
            End Set
        End Property

        Public Property token_type As String
            Get
                Return _token_type
            End Get
            Private Set(value As String)
                _token_type = value
            End Set
        End Property

        Public Property scope As String
            Get
                Return _scope
            End Get
            Private Set(value As String)
                _scope = value
            End Set
        End Property

    End Class

    Function DadoAltaPeltetec(CodInstalacion As Integer, Codigo As Long) As Boolean
        ' Looks up the installation and code pair in the remote user mapping table.
        Dim Consulta As String = "select codigo from usuario_myvitale where codinstalacion=" & CodInstalacion & " and codigo=" & Codigo


    End Function

    Function EnviarImagen(login_peltetec As String, Token As String, Imagen As String) As String
        Dim UrlRequest As String
        Dim PostData As String = " "

        Dim JsonResult As String = " "


        ' The login goes in the URL path and the token in the query string.
        UrlRequest = "https://www.myvitale.com/api/users/" & login_peltetec & "?access_token=" + Token
        Dim encoding As New System.Text.UTF8Encoding
        Try
            WebRequest = DirectCast(System.Net.WebRequest.Create(UrlRequest), HttpWebRequest)
            WebRequest.UserAgent = "Mozilla/4.0 (compatible; MSIE 7.0; Windows NT 5.1; .NET CLR 1.1.4322; .NET CLR 2.0.50727; .NET CLR 3.0.04506.30)"
            WebRequest.ContentType = "application/x-www-form-urlencoded"
            WebRequest.Method = "PUT"
            WebRequest.Referer = UrlRequest

            WebRequest.CookieContainer = cookies
            'Vaciamos la cadena 
            Imagen = Replace(Imagen, vbCrLf, "")
            Imagen = Replace(Imagen, "/", "%2F")
            Imagen = Replace(Imagen, " ", "%20")
            Imagen = Replace(Imagen, "=", "%3D")
            Imagen = Replace(Imagen, "+", "%2B")
            PostData = "imagen=" & Imagen
            Dim byteArray As Byte() = encoding.GetBytes(PostData)

            ' Set the ContentLength property of the WebRequest.
            WebRequest.ContentLength = byteArray.Length
            Using newStream As System.IO.Stream = WebRequest.GetRequestStream()
                newStream.Write(byteArray, 0, byteArray.Length)
            End Using
            WebResponse = DirectCast(WebRequest.GetResponse(), HttpWebResponse)

            cookies.Add(WebResponse.Cookies)

            JsonResult = ReadStream(WebResponse.GetResponseStream())

            Return JsonResult
        Catch ex As Exception
            Return "error"
        End Try


    End Function
    ''' <summary>
    ''' No return type is declared, so this returns Object. Callers receive either the JSON text or
    ''' "Error", and `GenerarFichero` writes whichever arrives to its file.
    ''' </summary>
    Function ObtenerJsonClientes(Token As String)
        Dim UrlRequest As String

        UrlRequest = "https://www.myvitale.com/api/users/all?access_token=" + Token

        Try
            WebRequest = DirectCast(System.Net.WebRequest.Create(UrlRequest), HttpWebRequest)
            WebRequest.UserAgent = "Mozilla/4.0 (compatible; MSIE 7.0; Windows NT 5.1; .NET CLR 1.1.4322; .NET CLR 2.0.50727; .NET CLR 3.0.04506.30)"
            WebRequest.ContentType = "application/x-www-form-urlencoded"
            WebRequest.Method = "GET"
            WebRequest.Referer = UrlRequest

            WebRequest.CookieContainer = cookies

            WebResponse = DirectCast(WebRequest.GetResponse(), HttpWebResponse)

            cookies.Add(WebResponse.Cookies)

            Return ReadStream(WebResponse.GetResponseStream())
        Catch ex As Exception
            Return "Error"
        End Try
    End Function
End Module
