' A Windows Forms screen that links one installation to up to ten access readers, shows each
' link's state, records access events and lets an operator open gates by hand. On load it fills
' the reader list, the installation name, the shared-hardware flag and the display messages
' through the loader calls. It then builds one AccessReader per configured slot, marking a slot
' "0" and disabling its button when construction reports a nonzero error code. While the form
' runs, a timer polls every created reader with testLink, AnadirLineaGrid logs events into a
' capped grid, and each open button goes to the matching reader. On closing, every created reader
' is closed and released.
Imports System.Data.SqlClient
Imports GeSportModel.ControlAccesos

Public Class ComunicacionBiomax

    ''' <summary>
    ''' Entry readers for gates 1-4. Each stays Nothing when its slot in Lectores is "0", so the
    ''' timer, closing and display code check IsNothing or use ?. before touching it.
    ''' </summary>
    Dim Entrada1 As AccessReader
    Dim Entrada2 As AccessReader
    Dim Entrada3 As AccessReader
    Dim Entrada4 As AccessReader

    ''' <summary>
    ''' Exit readers for gates 1-4. They are created only when MismaElectronicaEntradaSalida is
    ''' False; otherwise exits are opened through the entry reader with Abrir(True).
    ''' </summary>
    Dim Salida1 As AccessReader
    Dim Salida2 As AccessReader
    Dim Salida3 As AccessReader
    Dim Salida4 As AccessReader

    ''' <summary>
    ''' Reader pair for the disabled-access gate, taken from Lectores(8) and Lectores(9) and built
    ''' as reader numbers 9 and 10.
    ''' </summary>
    Dim EntradaMinusvalidos As AccessReader
    Dim SalidaMinusvalidos As AccessReader

    ''' <summary>
    ''' Rows added since the grid was last cleared. A Byte is enough because AnadirLineaGrid resets
    ''' it once it passes 20.
    ''' </summary>
    Dim LineaGrid As Byte

    ''' <summary>
    ''' Set once at load. It decides whether exit readers are built at all and which reader each
    ''' exit button drives.
    ''' </summary>
    Dim MismaElectronicaEntradaSalida As Boolean

    ''' <summary>
    ''' Filled at load by CargarMensajes together with TiempoApertura. Being Shared, both can be
    ''' reached without a form instance.
    ''' </summary>
    Public Shared MensajeLector As New List(Of String)

    ''' <summary>
    ''' Starts at 1 and is set again by CargaInicial.
    ''' </summary>
    Public Shared EstadoConexion As Integer = 1

    ''' <summary>
    ''' One value per reader slot, in this order: entries 1-4, exits 1-4, disabled entry, disabled
    ''' exit. "0" means no reader, and the reader number given to AccessReader is the index plus
    ''' one. At least ten items are needed, or indexing throws ArgumentOutOfRangeException.
    ''' </summary>
    Dim Lectores As New List(Of String)
    Public Shared ClientesAcceso As New List(Of ClienteAccesoDTO)

    Public Shared TiempoApertura As Byte

    Private Sub Comunicacion_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Turns off the cross-thread check on this form's controls. Code running on other threads
        ' can then update labels and the grid without an InvalidOperationException being raised.
        CheckForIllegalCrossThreadCalls = False

        ' Checked right after each AccessReader constructor call. 0 counts as success, and any
        ' other value is shown in the slot's label. It is not reset between slots.
        Dim IdError As Byte


        Dim CodigoLector As Byte

        Dim NombreInstalacion As String

        ' If this load returns False, no reader is built and a message box is shown. The method
        ' still falls through to CargaInicial and the version label.
        If CargarLectoresBD(My.Settings.CodInstalacion, Lectores) Then

            NombreInstalacion = ObtenerNombreCentro(My.Settings.CodInstalacion)

            MismaElectronicaEntradaSalida = MismaElectronicaEntradaSalidaBD(My.Settings.CodInstalacion)

            CargarMensajes(My.Settings.CodInstalacion, MensajeLector, TiempoApertura)

            ' Same pattern for every slot. "0" hides the status icon and disables the open button.
            ' With shared hardware the same gate's exit button is disabled too, because it would
            ' drive this missing entry reader.
            If Lectores(0) = "0" Then

                conexionElectronica1.Image = My.Resources.noConexion

                conexionElectronica1.Visible = False

                cmdAbrirEntrada1.Enabled = False

                If MismaElectronicaEntradaSalida Then

                    cmdAbrirSalida1.Enabled = False

                End If

            Else

                ' Arguments are the reader number, its name, the slot's Lectores value, the error
                ' code, the installation code and name, True for an entry reader, and the
                ' shared-hardware flag.
                Entrada1 = New AccessReader(1, "Entrada1", Lectores(0), IdError, My.Settings.CodInstalacion, NombreInstalacion, True, MismaElectronicaEntradaSalida)

                If IdError = 0 Then

                    conexionElectronica1.Image = My.Resources.Conexion

                Else

                    conexionElectronica1.Image = My.Resources.noConexion

                    lbl_Entrada1.Text = "Entrada1 " & IdError

                    ' Rewrites the failed slot to "0" so it looks the same as an unconfigured one.
                    Lectores(0) = "0"

                    cmdAbrirEntrada1.Enabled = False

                End If

            End If


            If Lectores(1) = "0" Then

                conexionElectronica2.Image = My.Resources.noConexion

                conexionElectronica2.Visible = False

                cmdAbrirEntrada2.Enabled = False

                If MismaElectronicaEntradaSalida Then

                    cmdAbrirSalida2.Enabled = False

                End If

            Else

                Entrada2 = New AccessReader(2, "Entrada2", Lectores(1), IdError, My.Settings.CodInstalacion, NombreInstalacion, True, MismaElectronicaEntradaSalida)

                If IdError = 0 Then

                    conexionElectronica2.Image = My.Resources.Conexion

                Else

                    conexionElectronica2.Image = My.Resources.noConexion

                    lbl_Entrada2.Text = "Entrada2 " & IdError

                    Lectores(1) = "0"

                    cmdAbrirEntrada2.Enabled = False


                End If

            End If


            If Lectores(2) = "0" Then

                conexionElectronica3.Image = My.Resources.noConexion

                conexionElectronica3.Visible = False

                cmdAbrirEntrada3.Enabled = False

                If MismaElectronicaEntradaSalida Then

                    cmdAbrirSalida3.Enabled = False

                End If

            Else

                Entrada3 = New AccessReader(3, "Entrada3", Lectores(2), IdError, My.Settings.CodInstalacion, NombreInstalacion, True, MismaElectronicaEntradaSalida)

                If IdError = 0 Then

                    conexionElectronica3.Image = My.Resources.Conexion

                Else

                    conexionElectronica3.Image = My.Resources.noConexion

                    lbl_Entrada3.Text = "Entrada3 " & IdError

                    Lectores(2) = "0"

                    cmdAbrirEntrada3.Enabled = False

                End If

            End If

            If Lectores(3) = "0" Then

                conexionElectronica4.Image = My.Resources.noConexion

                conexionElectronica4.Visible = False

                cmdAbrirEntrada4.Enabled = False

                If MismaElectronicaEntradaSalida Then

                    cmdAbrirSalida4.Enabled = False

                End If

            Else

                Entrada4 = New AccessReader(4, "Entrada4", Lectores(3), IdError, My.Settings.CodInstalacion, NombreInstalacion, True, MismaElectronicaEntradaSalida)

                If IdError = 0 Then

                    conexionElectronica4.Image = My.Resources.Conexion

                Else

                    conexionElectronica4.Image = My.Resources.noConexion

                    lbl_Entrada4.Text = "Entrada4 " & IdError

                    Lectores(3) = "0"

                    cmdAbrirEntrada4.Enabled = False

                End If

            End If


            ' The disabled-access entry uses index 8 and reader number 9, after the four numbered
            ' gates and out of order with the exits.
            If Lectores(8) = "0" Then

                conexionElectronica9.Image = My.Resources.noConexion

                conexionElectronica9.Visible = False

                cmdAbrirEntradaMinusvalidos.Enabled = False

                If MismaElectronicaEntradaSalida Then

                    cmdAbrirSalidaMinusvalidos.Enabled = False

                End If

            Else

                EntradaMinusvalidos = New AccessReader(9, "EntradaMinusvalidos", Lectores(8), IdError, My.Settings.CodInstalacion, NombreInstalacion, True, MismaElectronicaEntradaSalida)

                If IdError = 0 Then

                    conexionElectronica9.Image = My.Resources.Conexion

                Else

                    conexionElectronica9.Image = My.Resources.noConexion

                    lbl_EntradaMinus.Text = "Entrada Minus. " & IdError

                    Lectores(8) = "0"

                    cmdAbrirEntradaMinusvalidos.Enabled = False

                End If

            End If

            ' Separate exit readers are built only without shared hardware. With it, each entry
            ' reader also serves its gate's exit.
            If Not MismaElectronicaEntradaSalida Then

                If Lectores(4) = "0" Then

                    conexionElectronica5.Image = My.Resources.noConexion

                    conexionElectronica5.Visible = False

                    cmdAbrirSalida1.Enabled = False

                Else

                    ' Same arguments as the entries, but False marks an exit reader. Reader
                    ' numbers run 5-8 for Lectores(4) to Lectores(7).
                    Salida1 = New AccessReader(5, "Salida1", Lectores(4), IdError, My.Settings.CodInstalacion, NombreInstalacion, False, MismaElectronicaEntradaSalida)

                    If IdError = 0 Then

                        conexionElectronica5.Image = My.Resources.Conexion

                    Else

                        conexionElectronica5.Image = My.Resources.noConexion

                        ' Exit labels keep their existing text and get the code appended, while
                        ' entry labels are rewritten whole.
                        lbl_Salida1.Text = lbl_Salida1.Text & " " & IdError

                        Lectores(4) = "0"

                        cmdAbrirSalida1.Enabled = False

                    End If

                End If


                If Lectores(5) = "0" Then

                    conexionElectronica6.Image = My.Resources.noConexion

                    conexionElectronica6.Visible = False

                    cmdAbrirSalida2.Enabled = False

                Else


                    Salida2 = New AccessReader(6, "Salida2", Lectores(5), IdError, My.Settings.CodInstalacion, NombreInstalacion, False, MismaElectronicaEntradaSalida)

                    If IdError = 0 Then

                        conexionElectronica6.Image = My.Resources.Conexion

                    Else

                        conexionElectronica6.Image = My.Resources.noConexion

                        lbl_Salida2.Text = lbl_Salida2.Text & " " & IdError

                        Lectores(5) = "0"

                    End If

                End If

                If Lectores(6) = "0" Then

                    conexionElectronica7.Image = My.Resources.noConexion

                    conexionElectronica7.Visible = False

                    cmdAbrirSalida3.Enabled = False

                Else


                    Salida3 = New AccessReader(7, "Salida3", Lectores(6), IdError, My.Settings.CodInstalacion, NombreInstalacion, False, MismaElectronicaEntradaSalida)

                    If IdError = 0 Then

                        conexionElectronica7.Image = My.Resources.Conexion

                    Else

                        conexionElectronica7.Image = My.Resources.noConexion

                        lbl_Salida3.Text = lbl_Salida3.Text & " " & IdError

                        Lectores(6) = "0"

                        cmdAbrirSalida3.Enabled = False

                    End If

                End If

                If Lectores(7) = "0" Then

                    conexionElectronica8.Image = My.Resources.noConexion

                    conexionElectronica8.Visible = False

                    cmdAbrirSalida4.Enabled = False

                Else

                    Salida4 = New AccessReader(8, "Salida4", Lectores(7), IdError, My.Settings.CodInstalacion, NombreInstalacion, False, MismaElectronicaEntradaSalida)

                    If IdError = 0 Then

                        conexionElectronica8.Image = My.Resources.Conexion

                    Else

                        conexionElectronica8.Image = My.Resources.noConexion

                        lbl_Salida4.Text = lbl_Salida4.Text & " " & IdError

                        Lectores(7) = "0"

                        cmdAbrirSalida4.Enabled = False

                    End If

                End If

                If Lectores(9) = "0" Then

                    conexionElectronica10.Image = My.Resources.noConexion

                    conexionElectronica10.Visible = False

                    cmdAbrirSalidaMinusvalidos.Enabled = False

                Else

                ' Reader number 10 for index 9, the last slot.
                SalidaMinusvalidos = New AccessReader(10, "SalidaMinusvalidos", Lectores(9), IdError, My.Settings.CodInstalacion, NombreInstalacion, False, MismaElectronicaEntradaSalida)

                If IdError = 0 Then

                    conexionElectronica10.Image = My.Resources.Conexion

                Else

                    conexionElectronica10.Image = My.Resources.noConexion

                    lbl_SalidaMinus.Text = lbl_SalidaMinus.Text & " " & IdError

                    Lectores(9) = "0"

                    cmdAbrirSalidaMinusvalidos.Enabled = False

                End If

                End If

            Else

                ' With shared hardware, only indicators 5 and 6 are blanked here.
                conexionElectronica5.Image = Nothing

                conexionElectronica6.Image = Nothing

            End If

        Else

            MsgBox("La instalación seleccionado no tiene lectores disponibles", MsgBoxStyle.Critical)

        End If

        ' Runs whether or not the reader list loaded.
        CargaInicial()

        txt_version.Text = My.Application.Info.Version.ToString

    End Sub

    ''' <summary>
    ''' Sets the shared EstadoConexion to 1; the Catch path sets it to 0.
    ''' </summary>
    Private Sub CargaInicial()


        Try

            EstadoConexion = 1

        Catch ex As Exception

            EstadoConexion = 0

        End Try


    End Sub

    ''' <summary>
    ''' Appends one event row with the code, the message, the current time in 24-hour HH:mm:ss, the
    ''' reader number and the subscriber's installation as received. Any exception, including a
    ''' Nothing Mensaje, is swallowed, so callers never see a failure and the row is simply missing.
    ''' </summary>
    Public Sub AnadirLineaGrid(Codigo As Long, Mensaje As String, Lector As Byte, InstalacionAbonado As String)


        Try

            Dim InstalacionNombre As String

            If Not InstalacionAbonado = My.Settings.CodInstalacion Then

                InstalacionNombre = "OTRA INSTALACION"

            Else

                InstalacionNombre = My.Settings.CodInstalacion

            End If

            ' Caps the grid at 21 rows. After 21 calls LineaGrid is 21, so the 22nd call clears
            ' the grid, resets the counter to 0 and then adds its own row as number 1.
            If LineaGrid > 20 Then

                LineaGrid = 0

                Grid_Accesos.Rows.Clear()

            End If

            LineaGrid += 1

            Dim NuevaFila() As String = {Codigo.ToString, Mensaje.ToString, Now.ToString("HH:mm:ss"), Lector.ToString, InstalacionAbonado}

            Grid_Accesos.Rows.Add(NuevaFila)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' When load succeeded, this button is enabled only if Entrada1 was built with error code 0.
    ''' False is the value every button passes to its own reader; True is used only by exit buttons
    ''' reusing an entry reader.
    ''' </summary>
    Private Sub cmdAbrirEntrada1_Click(sender As Object, e As EventArgs) Handles cmdAbrirEntrada1.Click

        Entrada1.Abrir(False)

    End Sub

    ''' <summary>
    ''' Closes each reader that was created, then sets all ten fields to Nothing. cmdSalir reaches
    ''' this handler through Me.Close.
    ''' </summary>
    Private Sub ComunicacionBiomax_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing


        If Not IsNothing(Entrada1) Then

            Entrada1.Close()

        End If

        If Not IsNothing(Entrada2) Then

            Entrada2.Close()

        End If

        If Not IsNothing(Entrada3) Then

            Entrada3.Close()

        End If

        If Not IsNothing(Entrada4) Then

            Entrada4.Close()

        End If


        If Not IsNothing(Salida1) Then

            Salida1.Close()

        End If

        If Not IsNothing(Salida2) Then

            Salida2.Close()

        End If

        If Not IsNothing(Salida3) Then

            Salida3.Close()

        End If

        If Not IsNothing(Salida4) Then

            Salida4.Close()

        End If

        If Not IsNothing(EntradaMinusvalidos) Then

            EntradaMinusvalidos.Close()

        End If

        If Not IsNothing(SalidaMinusvalidos) Then

            SalidaMinusvalidos.Close()

        End If

        ' After this, a later timer tick finds Nothing and skips the reader instead of polling a
        ' closed one.
        Entrada1 = Nothing


        Entrada2 = Nothing

        Entrada3 = Nothing

        Entrada4 = Nothing


        Salida1 = Nothing

        Salida2 = Nothing

        Salida3 = Nothing

        Salida4 = Nothing

        EntradaMinusvalidos = Nothing

        SalidaMinusvalidos = Nothing

    End Sub

    Private Sub cmdAbrirEntrada2_Click(sender As Object, e As EventArgs) Handles cmdAbrirEntrada2.Click

        Entrada2.Abrir(False)

    End Sub

    Private Sub cmdAbrirEntrada3_Click(sender As Object, e As EventArgs) Handles cmdAbrirEntrada3.Click

        Entrada3.Abrir(False)

    End Sub

    Private Sub cmdAbrirEntrada4_Click(sender As Object, e As EventArgs) Handles cmdAbrirEntrada4.Click

        Entrada4.Abrir(False)

    End Sub

    ''' <summary>
    ''' With shared hardware, the exit goes through Entrada1 with True; otherwise it goes through
    ''' the separate Salida1 reader.
    ''' </summary>
    Private Sub cmdAbrirSalida1_Click(sender As Object, e As EventArgs) Handles cmdAbrirSalida1.Click


        If MismaElectronicaEntradaSalida Then

            Entrada1.Abrir(True)

        Else

            Salida1.Abrir(False)

        End If

    End Sub

    ''' <summary>
    ''' Same routing as gate 1, for gate 2.
    ''' </summary>
    Private Sub cmdAbrirSalida2_Click(sender As Object, e As EventArgs) Handles cmdAbrirSalida2.Click

        If MismaElectronicaEntradaSalida Then

            Entrada2.Abrir(True)

        Else

            Salida2.Abrir(False)

        End If


    End Sub

    Private Sub cmdAbrirSalida3_Click(sender As Object, e As EventArgs) Handles cmdAbrirSalida3.Click

        If MismaElectronicaEntradaSalida Then

            Entrada3.Abrir(True)

        Else

            Salida3.Abrir(False)

        End If


    End Sub

    Private Sub cmdAbrirSalida4_Click(sender As Object, e As EventArgs) Handles cmdAbrirSalida4.Click

        If MismaElectronicaEntradaSalida Then

            Entrada4.Abrir(True)

        Else

            Salida4.Abrir(False)

        End If

    End Sub

    ''' <summary>
    ''' Replaces Entrada1 with a reader built from fixed values: an empty slot value, a literal 1 in
    ''' the error position and the name "PRUEBA". The previous Entrada1 is not closed first.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Entrada1 = New AccessReader(1, "Entrada1", "", 1, My.Settings.CodInstalacion, "PRUEBA", True, False)
    End Sub

    ''' <summary>
    ''' Builds Salida1 with reader number 1 and the name "Entrada1", but with False in the
    ''' entry/exit position.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Salida1 = New AccessReader(1, "Entrada1", "", 1, My.Settings.CodInstalacion, "PRUEBA", False, False)
    End Sub

    ''' <summary>
    ''' Writes each created reader's own name to its display; ?. skips readers left Nothing. The 5
    ''' is passed as is to every call.
    ''' </summary>
    Private Sub cmd_Lectores_Click(sender As Object, e As EventArgs) Handles cmd_Lectores.Click
        Entrada1?.EscribirDisplay("ENTRADA1", 5)
        Entrada2?.EscribirDisplay("ENTRADA2", 5)
        Entrada3?.EscribirDisplay("ENTRADA3", 5)
        Entrada4?.EscribirDisplay("ENTRADA4", 5)
        Salida1?.EscribirDisplay("SALIDA1", 5)
        Salida2?.EscribirDisplay("SALIDA2", 5)
        Salida3?.EscribirDisplay("SALIDA3", 5)
        Salida4?.EscribirDisplay("SALIDA4", 5)
        EntradaMinusvalidos?.EscribirDisplay("ENTRADA MINUSVALIDOS", 5)
        SalidaMinusvalidos?.EscribirDisplay("SALIDA MINUSVALIDOS", 5)
    End Sub

    ''' <summary>
    ''' Needs EntradaMinusvalidos to exist, which its enabled state reflects after a successful
    ''' load.
    ''' </summary>
    Private Sub cmdAbrirEntradaMinusvalidos_Click(sender As Object, e As EventArgs) Handles cmdAbrirEntradaMinusvalidos.Click

        EntradaMinusvalidos.Abrir(False)

    End Sub

    ''' <summary>
    ''' Same routing as the numbered gates: the entry reader with True under shared hardware,
    ''' otherwise the separate exit reader.
    ''' </summary>
    Private Sub cmdAbrirSalidaMinusvalidos_Click(sender As Object, e As EventArgs) Handles cmdAbrirSalidaMinusvalidos.Click

        If MismaElectronicaEntradaSalida Then

            EntradaMinusvalidos.Abrir(True)

        Else

            SalidaMinusvalidos.Abrir(False)

        End If


    End Sub

    Private Sub cmdSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSalir.Click
        ' Se sale de la aplicacion. El cierre (depurado) se realiza en el siguiente evento
        ' (ComunicacionBiomax_FormClosing).
        Me.Close()

    End Sub

    ''' <summary>
    ''' Calls Entrada1's Biomax2_OnTrack directly with a fixed string. Entrada1 must exist, or a
    ''' NullReferenceException follows.
    ''' </summary>
    Private Sub Cmd_prueba_Click(sender As Object, e As EventArgs) Handles cmd_prueba.Click
        Entrada1.Biomax2_OnTrack("5099000000000001")

    End Sub

    ''' <summary>
    ''' Calls testLink on every created reader each tick. Readers left Nothing by load, or cleared
    ''' on closing, are skipped.
    ''' </summary>
    Private Sub Timer_Conexion_Tick(sender As Object, e As EventArgs) Handles Timer_Conexion.Tick


        If Not IsNothing(Entrada1) Then

            Entrada1.testLink()

        End If

        If Not IsNothing(Entrada2) Then

            Entrada2.testLink()

        End If

        If Not IsNothing(Entrada3) Then

            Entrada3.testLink()

        End If

        If Not IsNothing(Entrada4) Then

            Entrada4.testLink()

        End If

        If Not IsNothing(Salida1) Then

            Salida1.testLink()

        End If

        If Not IsNothing(Salida2) Then

            Salida2.testLink()

        End If

        If Not IsNothing(Salida3) Then

            Salida3.testLink()

        End If

        If Not IsNothing(Salida4) Then

            Salida4.testLink()

        End If


        If Not IsNothing(EntradaMinusvalidos) Then

            EntradaMinusvalidos.testLink()

        End If

        If Not IsNothing(SalidaMinusvalidos) Then

            SalidaMinusvalidos.testLink()

        End If

    End Sub

End Class
