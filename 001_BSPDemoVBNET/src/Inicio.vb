Imports System
Imports System.Data
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports NITGEN.SDK.NBioBSP

Public Class Inicio

    ''' <summary>
    ''' SDK instance created in IniciarConexionHamster; m_Export wraps it and the closing handler
    ''' closes the device through it, so it must exist before either runs.
    ''' </summary>
    Private m_NBioAPI As NBioAPI
    ''' <summary>
    ''' Stays 0 until OpenDevice succeeds, then holds the auto-detect device id.
    ''' </summary>
    Private m_OpenedDeviceID As Short

    ''' <summary>
    ''' Handle filled by Enroll; m_biFIR and m_textFIR receive the binary and text forms read from
    ''' it.
    ''' </summary>
    Private m_hNewFIR As NBioAPI.Type.HFIR
    Private m_biFIR As NBioAPI.Type.FIR
    Private m_textFIR As NBioAPI.Type.FIR_TEXTENCODE

    Private m_Export As NBioAPI.Export
    ''' <summary>
    ''' Hold the first finger's two template data blocks from the export; ConversionTxtFIR_FIM
    ''' assigns them to Byte arrays, so they must be set before it runs.
    ''' </summary>
    Private vMinutiae1 As Object
    Private vMinutiae2 As Object
    ''' <summary>
    ''' Strings sent by GrabarHuella and the test routines, filled through ConversionTxtFIR_FIM's
    ''' ByRef parameters.
    ''' </summary>
    Dim Huella1 As String = ""
    Dim Huella2 As String = ""
    Dim WebService As New WebServiceEnvioUnico.WebService1SoapClient
    Dim Password As String = "<WEBSERVICE_PASSWORD>"

    Private Sub Inicio_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim DT As DataTable
        Dim Idx As Integer
        DT = WebService.InstalacionesGrabacion(My.Settings.CodInstalacion, Password)

        For Idx = 0 To DT.Rows.Count - 1
            ' Column 1 of each row, leading spaces trimmed; the first three characters of the
            ' selected text are later used as the installation code, e.g. "012 Central" gives
            ' "012".
            cboInstalacion.Items.Add(DT.Rows(Idx).Item(1).ToString().TrimStart())
        Next
        cboInstalacion.Enabled = True

        IniciarConexionHamster()
        ' Runs after the device open, so the button starts disabled even when the open succeeded;
        ' only txt_Codigo_Leave enables it, once a member name is found.
        cmd_Grabar.Enabled = False
    End Sub

    Private Sub IniciarConexionHamster()
        Dim DeviceID As Short = NBioAPI.Type.DEVICE_ID.AUTO

        m_NBioAPI = New NBioAPI()
        m_Export = New NBioAPI.Export(m_NBioAPI)
        m_OpenedDeviceID = 0

        m_NBioAPI.CloseDevice(m_OpenedDeviceID)
        Dim res = m_NBioAPI.OpenDevice(DeviceID)

        ' The result is compared by converting its string form to Integer; NONE means success.
        If CInt(res.ToString()) = NBioAPI.Error.NONE Then
            m_OpenedDeviceID = DeviceID
            cmd_Grabar.Enabled = True
            labStatus.Text = "Device Open Success! - "
            labStatus.Text += "Auto Detect Device"
        Else
            DisplayErrorMsg("Device Open Failed! - ", res)
        End If
    End Sub

    Private Sub cmd_Grabar_Click(sender As Object, e As EventArgs) Handles cmd_Grabar.Click

        Dim PayLoad As New NBioAPI.Type.FIR_PAYLOAD
        Dim res As UInteger
        Dim ED As NBioAPI.Export.EXPORT_DATA = Nothing


        ' The same handle variable is passed as both FIR arguments, with an empty payload.
        res = m_NBioAPI.Enroll(m_hNewFIR, m_hNewFIR, PayLoad)

        If CInt(res.ToString()) = NBioAPI.Error.NONE Then
            m_NBioAPI.GetFIRFromHandle(m_hNewFIR, m_biFIR)
            m_NBioAPI.GetTextFIRFromHandle(m_hNewFIR, m_textFIR, True)
            labStatus.Text = "Enroll Function Success!"
            cmd_Grabar.Enabled = True

            'Grabamos la huella

            res = m_Export.NBioBSPToFDx(m_biFIR, ED, NBioAPI.Type.MINCONV_DATA_TYPE.MINCONV_TYPE_FIM10_HV)

            ' With no finger exported, vMinutiae1 and vMinutiae2 keep their earlier values, or
            ' Nothing on the first enrollment, and the conversion below works on those.
            If ED.FingerNum > 0 Then
                vMinutiae1 = ED.FingerData(0).Template(0).Data
                vMinutiae2 = ED.FingerData(0).Template(1).Data
            End If

            ConversionTxtFIR_FIM(Huella1, Huella2)
            GrabarHuella()
            ' Disabled after every save attempt, so another enrollment needs the code field to be
            ' left again.
            cmd_Grabar.Enabled = False
        Else
            DisplayErrorMsg("Enroll Function Failed! - ", res)
        End If
    End Sub

    Sub DisplayErrorMsg(ByVal msg As String, ByVal ret As UInteger)

        ' Produces text like "Enroll Function Failed! - " followed by the SDK description and the
        ' numeric code in brackets.
        labStatus.Text = msg + NBioAPI.Error.GetErrorDescription(ret) + _
            " [" & ret.ToString() & "]"
    End Sub

    ''' <summary>
    ''' The parameters shadow the fields of the same names; the caller passes those fields, so the
    ''' results land in them.
    ''' </summary>
    Sub ConversionTxtFIR_FIM(ByRef Huella1 As String, ByRef Huella2 As String)

        Huella1 = ""
        Huella2 = ""

        Dim Idx As Short
        Dim textFIR As Byte()
        Dim textFIR2 As Byte()

        textFIR = vMinutiae1
        textFIR2 = vMinutiae2
        ' Upper bound is Length - 1 because the loop is inclusive: a 3-byte array runs Idx 0, 1,
        ' 2. Each byte's Hex2 text is appended in order.
        Dim Longitud As Short = textFIR.Length - 1
        For Idx = 0 To Longitud
            Huella1 = Huella1 & Hex2(textFIR(Idx))
        Next

        Dim Longitud2 As Short = textFIR2.Length - 1
        For Idx = 0 To Longitud2
            Huella2 = Huella2 & Hex2(textFIR2(Idx))
        Next
    End Sub

    Private Sub GrabarHuella()
        Try
            Dim resp As String
            ' The installation argument is the first three characters of the combo text.
            resp = WebService.GrabarHuella(Mid(cboInstalacion.Text, 1, 3), txt_Codigo.Text, Huella1, Huella2, Password)
            ' Only the replies "INSERT" and "UPDATE" count as success; any other reply or an
            ' exception shows the same error message.
            If resp = "INSERT" Or resp = "UPDATE" Then
                MsgBox("Grabación correcta", MsgBoxStyle.OkCancel)
            Else
                MsgBox("Error en la grabación en la base de datos", MsgBoxStyle.OkCancel)
            End If
        Catch ex As Exception
            MsgBox("Error en la grabación en la base de datos", MsgBoxStyle.OkCancel)
        End Try

    End Sub

    ''' <summary>
    ''' Puts the code and both templates in the URL path of a GET; .Result blocks until the response
    ''' arrives, and on success the request text goes to mensaje.
    ''' </summary>
    Private Sub Prueba()
        Dim mensaje As String
        Dim resp As Net.Http.HttpResponseMessage
        Dim huellaDTO As New GeSportModel.ControlAccesos.GrabacionHuellaDTO


        With huellaDTO
            .CODIGO = txt_Codigo.Text
            .CODINSTALACION = My.Settings.CodInstalacion
            .HUELLA1 = Huella1
            .HUELLA2 = Huella2
        End With

        Using Client As New Net.Http.HttpClient
            Client.BaseAddress = New Uri(My.Settings.URL)
            Client.DefaultRequestHeaders.UserAgent.ParseAdd("<USER_AGENT_KEY>")
            Client.DefaultRequestHeaders.Accept.Add(New Net.Http.Headers.MediaTypeWithQualityHeaderValue("application/json"))
            resp = Client.GetAsync("api/ControlAccesos/GrabarHuella/" & My.Settings.CodInstalacion & "/" & txt_Codigo.Text & "/" & Huella1 & "/" & Huella2).Result
            If resp.IsSuccessStatusCode Then
                mensaje = resp.RequestMessage.ToString
            Else
                MessageBox.Show("Error Code" & resp.StatusCode & " : Message - " & resp.ReasonPhrase)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Posts the same DTO as a body through HttpCliente to a fixed base address.
    ''' </summary>
    Private Sub prueba2()
        Dim GrabacionDTO As New GeSportModel.ControlAccesos.GrabacionHuellaDTO
        Dim resp As GeSportModel.Application.Adapters.HttpCliente(Of GeSportModel.ControlAccesos.GrabacionHuellaDTO).Response
        Dim clienteHttp As New GeSportModel.Application.Adapters.HttpCliente(Of GeSportModel.ControlAccesos.GrabacionHuellaDTO)

        clienteHttp.Initializer("https://servidor.example:8094/")

        With GrabacionDTO
            .CODIGO = txt_Codigo.Text
            .CODINSTALACION = My.Settings.CodInstalacion
            .HUELLA1 = Huella1
            .HUELLA2 = Huella2
        End With

        resp = clienteHttp.Post("api/ControlAccesos/GrabarHuella/", GrabacionDTO)

    End Sub
    Private Sub txt_Codigo_Leave(sender As Object, e As EventArgs) Handles txt_Codigo.Leave

        Dim strSQL As String
        Dim resp As String
        Dim codigo As Long

        ' Does nothing unless the code parses as Long and the combo's three-character prefix is
        ' numeric.
        If Not Long.TryParse(txt_Codigo.Text, codigo) Then Exit Sub
        If Not IsNumeric(Mid(cboInstalacion.Text, 1, 3)) Then Exit Sub

        strSQL = "SELECT NOMBRE || ' ' || APELLIDOS FROM ABONADOS WHERE CODINSTALACION = " & CInt(Mid(cboInstalacion.Text, 1, 3)) & " AND CODIGO = " & codigo
        resp = WebService.DevolverString(strSQL, Password)
        ' A reply of "0" means no matching member; the name and button state are then left
        ' unchanged.
        If resp <> "0" Then
            txt_Nombre.Text = resp
            cmd_Grabar.Enabled = True
        End If

    End Sub

    Private Sub Inicio_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closes the auto-detect id whether or not the open in IniciarConexionHamster succeeded.
        m_NBioAPI.CloseDevice(NBioAPI.Type.DEVICE_ID.AUTO)
    End Sub

End Class
