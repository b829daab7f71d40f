<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ComunicacionBiomax
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ComunicacionBiomax))
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_Entrada1 = New System.Windows.Forms.Label()
        Me.conexionElectronica1 = New System.Windows.Forms.PictureBox()
        Me.txt_version = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.indicadorConexion = New System.Windows.Forms.PictureBox()
        Me.cmdSalir = New System.Windows.Forms.Button()
        Me.cmdAbrirEntrada1 = New System.Windows.Forms.Button()
        Me.conexionElectronica2 = New System.Windows.Forms.PictureBox()
        Me.lbl_Entrada2 = New System.Windows.Forms.Label()
        Me.lbl_Entrada3 = New System.Windows.Forms.Label()
        Me.conexionElectronica3 = New System.Windows.Forms.PictureBox()
        Me.lbl_Salida2 = New System.Windows.Forms.Label()
        Me.conexionElectronica6 = New System.Windows.Forms.PictureBox()
        Me.lbl_Salida1 = New System.Windows.Forms.Label()
        Me.lbl_Entrada4 = New System.Windows.Forms.Label()
        Me.conexionElectronica5 = New System.Windows.Forms.PictureBox()
        Me.conexionElectronica4 = New System.Windows.Forms.PictureBox()
        Me.cmdAbrirEntrada2 = New System.Windows.Forms.Button()
        Me.cmdAbrirEntrada3 = New System.Windows.Forms.Button()
        Me.cmdAbrirEntrada4 = New System.Windows.Forms.Button()
        Me.cmdAbrirSalida4 = New System.Windows.Forms.Button()
        Me.cmdAbrirSalida3 = New System.Windows.Forms.Button()
        Me.cmdAbrirSalida2 = New System.Windows.Forms.Button()
        Me.cmdAbrirSalida1 = New System.Windows.Forms.Button()
        Me.lbl_Salida4 = New System.Windows.Forms.Label()
        Me.lbl_Salida3 = New System.Windows.Forms.Label()
        Me.conexionElectronica7 = New System.Windows.Forms.PictureBox()
        Me.conexionElectronica8 = New System.Windows.Forms.PictureBox()
        Me.Grid_Accesos = New System.Windows.Forms.DataGridView()
        Me.CODIGO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MENSAJE = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FECHA_HORA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LECTOR = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.INSTALACION = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cmd_Lectores = New System.Windows.Forms.Button()
        Me.cmdAbrirSalidaMinusvalidos = New System.Windows.Forms.Button()
        Me.cmdAbrirEntradaMinusvalidos = New System.Windows.Forms.Button()
        Me.conexionElectronica10 = New System.Windows.Forms.PictureBox()
        Me.lbl_SalidaMinus = New System.Windows.Forms.Label()
        Me.lbl_EntradaMinus = New System.Windows.Forms.Label()
        Me.conexionElectronica9 = New System.Windows.Forms.PictureBox()
        Me.txt_log = New System.Windows.Forms.RichTextBox()
        Me.cmd_prueba = New System.Windows.Forms.Button()
        Me.Timer_Conexion = New System.Windows.Forms.Timer(Me.components)
        CType(Me.conexionElectronica1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.indicadorConexion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.conexionElectronica2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.conexionElectronica3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.conexionElectronica6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.conexionElectronica5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.conexionElectronica4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.conexionElectronica7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.conexionElectronica8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid_Accesos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.conexionElectronica10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.conexionElectronica9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(859, 473)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Internet:"
        '
        'lbl_Entrada1
        '
        Me.lbl_Entrada1.AutoSize = True
        Me.lbl_Entrada1.Location = New System.Drawing.Point(716, 339)
        Me.lbl_Entrada1.Name = "lbl_Entrada1"
        Me.lbl_Entrada1.Size = New System.Drawing.Size(56, 13)
        Me.lbl_Entrada1.TabIndex = 23
        Me.lbl_Entrada1.Text = "Entrada 1:"
        '
        'conexionElectronica1
        '
        Me.conexionElectronica1.Image = CType(resources.GetObject("conexionElectronica1.Image"), System.Drawing.Image)
        Me.conexionElectronica1.Location = New System.Drawing.Point(785, 339)
        Me.conexionElectronica1.Name = "conexionElectronica1"
        Me.conexionElectronica1.Size = New System.Drawing.Size(15, 15)
        Me.conexionElectronica1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.conexionElectronica1.TabIndex = 22
        Me.conexionElectronica1.TabStop = False
        '
        'txt_version
        '
        Me.txt_version.Enabled = False
        Me.txt_version.Location = New System.Drawing.Point(862, 528)
        Me.txt_version.Name = "txt_version"
        Me.txt_version.Size = New System.Drawing.Size(75, 20)
        Me.txt_version.TabIndex = 21
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(813, 531)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Versión:"
        '
        'indicadorConexion
        '
        Me.indicadorConexion.Image = CType(resources.GetObject("indicadorConexion.Image"), System.Drawing.Image)
        Me.indicadorConexion.Location = New System.Drawing.Point(913, 471)
        Me.indicadorConexion.Name = "indicadorConexion"
        Me.indicadorConexion.Size = New System.Drawing.Size(15, 15)
        Me.indicadorConexion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.indicadorConexion.TabIndex = 19
        Me.indicadorConexion.TabStop = False
        '
        'cmdSalir
        '
        Me.cmdSalir.Location = New System.Drawing.Point(833, 270)
        Me.cmdSalir.Name = "cmdSalir"
        Me.cmdSalir.Size = New System.Drawing.Size(95, 50)
        Me.cmdSalir.TabIndex = 18
        Me.cmdSalir.Text = "Salir"
        Me.cmdSalir.UseVisualStyleBackColor = True
        '
        'cmdAbrirEntrada1
        '
        Me.cmdAbrirEntrada1.Location = New System.Drawing.Point(727, 40)
        Me.cmdAbrirEntrada1.Name = "cmdAbrirEntrada1"
        Me.cmdAbrirEntrada1.Size = New System.Drawing.Size(96, 36)
        Me.cmdAbrirEntrada1.TabIndex = 17
        Me.cmdAbrirEntrada1.Text = "Entrada 1"
        Me.cmdAbrirEntrada1.UseVisualStyleBackColor = True
        '
        'conexionElectronica2
        '
        Me.conexionElectronica2.Image = CType(resources.GetObject("conexionElectronica2.Image"), System.Drawing.Image)
        Me.conexionElectronica2.Location = New System.Drawing.Point(785, 365)
        Me.conexionElectronica2.Name = "conexionElectronica2"
        Me.conexionElectronica2.Size = New System.Drawing.Size(15, 15)
        Me.conexionElectronica2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.conexionElectronica2.TabIndex = 22
        Me.conexionElectronica2.TabStop = False
        '
        'lbl_Entrada2
        '
        Me.lbl_Entrada2.AutoSize = True
        Me.lbl_Entrada2.Location = New System.Drawing.Point(716, 367)
        Me.lbl_Entrada2.Name = "lbl_Entrada2"
        Me.lbl_Entrada2.Size = New System.Drawing.Size(56, 13)
        Me.lbl_Entrada2.TabIndex = 23
        Me.lbl_Entrada2.Text = "Entrada 2:"
        '
        'lbl_Entrada3
        '
        Me.lbl_Entrada3.AutoSize = True
        Me.lbl_Entrada3.Location = New System.Drawing.Point(716, 396)
        Me.lbl_Entrada3.Name = "lbl_Entrada3"
        Me.lbl_Entrada3.Size = New System.Drawing.Size(56, 13)
        Me.lbl_Entrada3.TabIndex = 29
        Me.lbl_Entrada3.Text = "Entrada 3:"
        '
        'conexionElectronica3
        '
        Me.conexionElectronica3.Image = CType(resources.GetObject("conexionElectronica3.Image"), System.Drawing.Image)
        Me.conexionElectronica3.Location = New System.Drawing.Point(785, 394)
        Me.conexionElectronica3.Name = "conexionElectronica3"
        Me.conexionElectronica3.Size = New System.Drawing.Size(15, 15)
        Me.conexionElectronica3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.conexionElectronica3.TabIndex = 28
        Me.conexionElectronica3.TabStop = False
        '
        'lbl_Salida2
        '
        Me.lbl_Salida2.AutoSize = True
        Me.lbl_Salida2.Location = New System.Drawing.Point(849, 369)
        Me.lbl_Salida2.Name = "lbl_Salida2"
        Me.lbl_Salida2.Size = New System.Drawing.Size(48, 13)
        Me.lbl_Salida2.TabIndex = 35
        Me.lbl_Salida2.Text = "Salida 2:"
        '
        'conexionElectronica6
        '
        Me.conexionElectronica6.Image = CType(resources.GetObject("conexionElectronica6.Image"), System.Drawing.Image)
        Me.conexionElectronica6.Location = New System.Drawing.Point(918, 367)
        Me.conexionElectronica6.Name = "conexionElectronica6"
        Me.conexionElectronica6.Size = New System.Drawing.Size(15, 15)
        Me.conexionElectronica6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.conexionElectronica6.TabIndex = 34
        Me.conexionElectronica6.TabStop = False
        '
        'lbl_Salida1
        '
        Me.lbl_Salida1.AutoSize = True
        Me.lbl_Salida1.Location = New System.Drawing.Point(849, 340)
        Me.lbl_Salida1.Name = "lbl_Salida1"
        Me.lbl_Salida1.Size = New System.Drawing.Size(48, 13)
        Me.lbl_Salida1.TabIndex = 32
        Me.lbl_Salida1.Text = "Salida 1:"
        '
        'lbl_Entrada4
        '
        Me.lbl_Entrada4.AutoSize = True
        Me.lbl_Entrada4.Location = New System.Drawing.Point(716, 423)
        Me.lbl_Entrada4.Name = "lbl_Entrada4"
        Me.lbl_Entrada4.Size = New System.Drawing.Size(56, 13)
        Me.lbl_Entrada4.TabIndex = 33
        Me.lbl_Entrada4.Text = "Entrada 4:"
        '
        'conexionElectronica5
        '
        Me.conexionElectronica5.ErrorImage = Nothing
        Me.conexionElectronica5.Image = CType(resources.GetObject("conexionElectronica5.Image"), System.Drawing.Image)
        Me.conexionElectronica5.Location = New System.Drawing.Point(918, 338)
        Me.conexionElectronica5.Name = "conexionElectronica5"
        Me.conexionElectronica5.Size = New System.Drawing.Size(15, 15)
        Me.conexionElectronica5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.conexionElectronica5.TabIndex = 30
        Me.conexionElectronica5.TabStop = False
        '
        'conexionElectronica4
        '
        Me.conexionElectronica4.Image = CType(resources.GetObject("conexionElectronica4.Image"), System.Drawing.Image)
        Me.conexionElectronica4.Location = New System.Drawing.Point(785, 421)
        Me.conexionElectronica4.Name = "conexionElectronica4"
        Me.conexionElectronica4.Size = New System.Drawing.Size(15, 15)
        Me.conexionElectronica4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.conexionElectronica4.TabIndex = 31
        Me.conexionElectronica4.TabStop = False
        '
        'cmdAbrirEntrada2
        '
        Me.cmdAbrirEntrada2.Location = New System.Drawing.Point(727, 82)
        Me.cmdAbrirEntrada2.Name = "cmdAbrirEntrada2"
        Me.cmdAbrirEntrada2.Size = New System.Drawing.Size(96, 36)
        Me.cmdAbrirEntrada2.TabIndex = 36
        Me.cmdAbrirEntrada2.Text = "Entrada 2"
        Me.cmdAbrirEntrada2.UseVisualStyleBackColor = True
        '
        'cmdAbrirEntrada3
        '
        Me.cmdAbrirEntrada3.Location = New System.Drawing.Point(727, 124)
        Me.cmdAbrirEntrada3.Name = "cmdAbrirEntrada3"
        Me.cmdAbrirEntrada3.Size = New System.Drawing.Size(96, 36)
        Me.cmdAbrirEntrada3.TabIndex = 37
        Me.cmdAbrirEntrada3.Text = "Entrada 3"
        Me.cmdAbrirEntrada3.UseVisualStyleBackColor = True
        '
        'cmdAbrirEntrada4
        '
        Me.cmdAbrirEntrada4.Location = New System.Drawing.Point(727, 166)
        Me.cmdAbrirEntrada4.Name = "cmdAbrirEntrada4"
        Me.cmdAbrirEntrada4.Size = New System.Drawing.Size(96, 36)
        Me.cmdAbrirEntrada4.TabIndex = 38
        Me.cmdAbrirEntrada4.Text = "Entrada 4"
        Me.cmdAbrirEntrada4.UseVisualStyleBackColor = True
        '
        'cmdAbrirSalida4
        '
        Me.cmdAbrirSalida4.Enabled = False
        Me.cmdAbrirSalida4.Location = New System.Drawing.Point(833, 166)
        Me.cmdAbrirSalida4.Name = "cmdAbrirSalida4"
        Me.cmdAbrirSalida4.Size = New System.Drawing.Size(96, 36)
        Me.cmdAbrirSalida4.TabIndex = 42
        Me.cmdAbrirSalida4.Text = "Salida 4"
        Me.cmdAbrirSalida4.UseVisualStyleBackColor = True
        '
        'cmdAbrirSalida3
        '
        Me.cmdAbrirSalida3.Location = New System.Drawing.Point(833, 124)
        Me.cmdAbrirSalida3.Name = "cmdAbrirSalida3"
        Me.cmdAbrirSalida3.Size = New System.Drawing.Size(96, 36)
        Me.cmdAbrirSalida3.TabIndex = 41
        Me.cmdAbrirSalida3.Text = "Salida 3"
        Me.cmdAbrirSalida3.UseVisualStyleBackColor = True
        '
        'cmdAbrirSalida2
        '
        Me.cmdAbrirSalida2.Location = New System.Drawing.Point(833, 82)
        Me.cmdAbrirSalida2.Name = "cmdAbrirSalida2"
        Me.cmdAbrirSalida2.Size = New System.Drawing.Size(96, 36)
        Me.cmdAbrirSalida2.TabIndex = 40
        Me.cmdAbrirSalida2.Text = "Salida 2"
        Me.cmdAbrirSalida2.UseVisualStyleBackColor = True
        '
        'cmdAbrirSalida1
        '
        Me.cmdAbrirSalida1.Location = New System.Drawing.Point(833, 40)
        Me.cmdAbrirSalida1.Name = "cmdAbrirSalida1"
        Me.cmdAbrirSalida1.Size = New System.Drawing.Size(96, 36)
        Me.cmdAbrirSalida1.TabIndex = 39
        Me.cmdAbrirSalida1.Text = "Salida 1"
        Me.cmdAbrirSalida1.UseVisualStyleBackColor = True
        '
        'lbl_Salida4
        '
        Me.lbl_Salida4.AutoSize = True
        Me.lbl_Salida4.Location = New System.Drawing.Point(849, 425)
        Me.lbl_Salida4.Name = "lbl_Salida4"
        Me.lbl_Salida4.Size = New System.Drawing.Size(48, 13)
        Me.lbl_Salida4.TabIndex = 46
        Me.lbl_Salida4.Text = "Salida 4:"
        '
        'lbl_Salida3
        '
        Me.lbl_Salida3.AutoSize = True
        Me.lbl_Salida3.Location = New System.Drawing.Point(849, 396)
        Me.lbl_Salida3.Name = "lbl_Salida3"
        Me.lbl_Salida3.Size = New System.Drawing.Size(48, 13)
        Me.lbl_Salida3.TabIndex = 44
        Me.lbl_Salida3.Text = "Salida 3:"
        '
        'conexionElectronica7
        '
        Me.conexionElectronica7.Location = New System.Drawing.Point(918, 396)
        Me.conexionElectronica7.Name = "conexionElectronica7"
        Me.conexionElectronica7.Size = New System.Drawing.Size(15, 15)
        Me.conexionElectronica7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.conexionElectronica7.TabIndex = 47
        Me.conexionElectronica7.TabStop = False
        '
        'conexionElectronica8
        '
        Me.conexionElectronica8.Location = New System.Drawing.Point(918, 423)
        Me.conexionElectronica8.Name = "conexionElectronica8"
        Me.conexionElectronica8.Size = New System.Drawing.Size(15, 15)
        Me.conexionElectronica8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.conexionElectronica8.TabIndex = 48
        Me.conexionElectronica8.TabStop = False
        '
        'Grid_Accesos
        '
        Me.Grid_Accesos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid_Accesos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CODIGO, Me.MENSAJE, Me.FECHA_HORA, Me.LECTOR, Me.INSTALACION})
        Me.Grid_Accesos.Location = New System.Drawing.Point(1, 3)
        Me.Grid_Accesos.Name = "Grid_Accesos"
        Me.Grid_Accesos.Size = New System.Drawing.Size(709, 545)
        Me.Grid_Accesos.TabIndex = 49
        '
        'CODIGO
        '
        Me.CODIGO.HeaderText = "CODIGO"
        Me.CODIGO.Name = "CODIGO"
        '
        'MENSAJE
        '
        Me.MENSAJE.HeaderText = "MENSAJE"
        Me.MENSAJE.Name = "MENSAJE"
        Me.MENSAJE.Width = 300
        '
        'FECHA_HORA
        '
        Me.FECHA_HORA.HeaderText = "HORA"
        Me.FECHA_HORA.Name = "FECHA_HORA"
        '
        'LECTOR
        '
        Me.LECTOR.HeaderText = "LECTOR"
        Me.LECTOR.Name = "LECTOR"
        Me.LECTOR.Width = 60
        '
        'INSTALACION
        '
        Me.INSTALACION.HeaderText = "INSTALACION"
        Me.INSTALACION.Name = "INSTALACION"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(1035, 82)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 51
        Me.Button1.Text = "Entrada 1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(1160, 82)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 52
        Me.Button2.Text = "Salida 1"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'cmd_Lectores
        '
        Me.cmd_Lectores.Location = New System.Drawing.Point(1099, 137)
        Me.cmd_Lectores.Name = "cmd_Lectores"
        Me.cmd_Lectores.Size = New System.Drawing.Size(75, 23)
        Me.cmd_Lectores.TabIndex = 53
        Me.cmd_Lectores.Text = "Ver Lectores"
        Me.cmd_Lectores.UseVisualStyleBackColor = True
        '
        'cmdAbrirSalidaMinusvalidos
        '
        Me.cmdAbrirSalidaMinusvalidos.Location = New System.Drawing.Point(832, 208)
        Me.cmdAbrirSalidaMinusvalidos.Name = "cmdAbrirSalidaMinusvalidos"
        Me.cmdAbrirSalidaMinusvalidos.Size = New System.Drawing.Size(96, 36)
        Me.cmdAbrirSalidaMinusvalidos.TabIndex = 55
        Me.cmdAbrirSalidaMinusvalidos.Text = "Sal. Minusvalidos"
        Me.cmdAbrirSalidaMinusvalidos.UseVisualStyleBackColor = True
        '
        'cmdAbrirEntradaMinusvalidos
        '
        Me.cmdAbrirEntradaMinusvalidos.Location = New System.Drawing.Point(726, 208)
        Me.cmdAbrirEntradaMinusvalidos.Name = "cmdAbrirEntradaMinusvalidos"
        Me.cmdAbrirEntradaMinusvalidos.Size = New System.Drawing.Size(96, 36)
        Me.cmdAbrirEntradaMinusvalidos.TabIndex = 54
        Me.cmdAbrirEntradaMinusvalidos.Text = "Ent. Minusvalidos"
        Me.cmdAbrirEntradaMinusvalidos.UseVisualStyleBackColor = True
        '
        'conexionElectronica10
        '
        Me.conexionElectronica10.Location = New System.Drawing.Point(918, 448)
        Me.conexionElectronica10.Name = "conexionElectronica10"
        Me.conexionElectronica10.Size = New System.Drawing.Size(15, 15)
        Me.conexionElectronica10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.conexionElectronica10.TabIndex = 59
        Me.conexionElectronica10.TabStop = False
        '
        'lbl_SalidaMinus
        '
        Me.lbl_SalidaMinus.AutoSize = True
        Me.lbl_SalidaMinus.Location = New System.Drawing.Point(849, 450)
        Me.lbl_SalidaMinus.Name = "lbl_SalidaMinus"
        Me.lbl_SalidaMinus.Size = New System.Drawing.Size(59, 13)
        Me.lbl_SalidaMinus.TabIndex = 58
        Me.lbl_SalidaMinus.Text = "Sal. Minus:"
        '
        'lbl_EntradaMinus
        '
        Me.lbl_EntradaMinus.AutoSize = True
        Me.lbl_EntradaMinus.Location = New System.Drawing.Point(716, 448)
        Me.lbl_EntradaMinus.Name = "lbl_EntradaMinus"
        Me.lbl_EntradaMinus.Size = New System.Drawing.Size(60, 13)
        Me.lbl_EntradaMinus.TabIndex = 57
        Me.lbl_EntradaMinus.Text = "Ent. Minus:"
        '
        'conexionElectronica9
        '
        Me.conexionElectronica9.Image = CType(resources.GetObject("conexionElectronica9.Image"), System.Drawing.Image)
        Me.conexionElectronica9.Location = New System.Drawing.Point(785, 446)
        Me.conexionElectronica9.Name = "conexionElectronica9"
        Me.conexionElectronica9.Size = New System.Drawing.Size(15, 15)
        Me.conexionElectronica9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.conexionElectronica9.TabIndex = 56
        Me.conexionElectronica9.TabStop = False
        '
        'txt_log
        '
        Me.txt_log.Location = New System.Drawing.Point(987, 166)
        Me.txt_log.Name = "txt_log"
        Me.txt_log.Size = New System.Drawing.Size(336, 362)
        Me.txt_log.TabIndex = 60
        Me.txt_log.Text = ""
        '
        'cmd_prueba
        '
        Me.cmd_prueba.Location = New System.Drawing.Point(726, 478)
        Me.cmd_prueba.Name = "cmd_prueba"
        Me.cmd_prueba.Size = New System.Drawing.Size(96, 33)
        Me.cmd_prueba.TabIndex = 61
        Me.cmd_prueba.Text = "Prueba"
        Me.cmd_prueba.UseVisualStyleBackColor = True
        '
        'Timer_Conexion
        '
        Me.Timer_Conexion.Enabled = True
        Me.Timer_Conexion.Interval = 1000
        '
        'ComunicacionBiomax
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(987, 567)
        Me.Controls.Add(Me.cmd_prueba)
        Me.Controls.Add(Me.txt_log)
        Me.Controls.Add(Me.conexionElectronica10)
        Me.Controls.Add(Me.lbl_SalidaMinus)
        Me.Controls.Add(Me.lbl_EntradaMinus)
        Me.Controls.Add(Me.conexionElectronica9)
        Me.Controls.Add(Me.cmdAbrirSalidaMinusvalidos)
        Me.Controls.Add(Me.cmdAbrirEntradaMinusvalidos)
        Me.Controls.Add(Me.cmd_Lectores)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Grid_Accesos)
        Me.Controls.Add(Me.conexionElectronica8)
        Me.Controls.Add(Me.conexionElectronica7)
        Me.Controls.Add(Me.lbl_Salida4)
        Me.Controls.Add(Me.lbl_Salida3)
        Me.Controls.Add(Me.cmdAbrirSalida4)
        Me.Controls.Add(Me.cmdAbrirSalida3)
        Me.Controls.Add(Me.cmdAbrirSalida2)
        Me.Controls.Add(Me.cmdAbrirSalida1)
        Me.Controls.Add(Me.cmdAbrirEntrada4)
        Me.Controls.Add(Me.cmdAbrirEntrada3)
        Me.Controls.Add(Me.cmdAbrirEntrada2)
        Me.Controls.Add(Me.lbl_Salida2)
        Me.Controls.Add(Me.conexionElectronica6)
        Me.Controls.Add(Me.lbl_Salida1)
        Me.Controls.Add(Me.lbl_Entrada4)
        Me.Controls.Add(Me.conexionElectronica5)
        Me.Controls.Add(Me.conexionElectronica4)
        Me.Controls.Add(Me.lbl_Entrada3)
        Me.Controls.Add(Me.conexionElectronica3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_Entrada2)
        Me.Controls.Add(Me.lbl_Entrada1)
        Me.Controls.Add(Me.conexionElectronica2)
        Me.Controls.Add(Me.conexionElectronica1)
        Me.Controls.Add(Me.txt_version)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.indicadorConexion)
        Me.Controls.Add(Me.cmdSalir)
        Me.Controls.Add(Me.cmdAbrirEntrada1)
        Me.Name = "ComunicacionBiomax"
        Me.Text = "Control de accesos Biomax2"
        CType(Me.conexionElectronica1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.indicadorConexion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.conexionElectronica2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.conexionElectronica3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.conexionElectronica6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.conexionElectronica5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.conexionElectronica4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.conexionElectronica7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.conexionElectronica8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid_Accesos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.conexionElectronica10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.conexionElectronica9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label3 As Label
    Friend WithEvents lbl_Entrada1 As Label
    Friend WithEvents conexionElectronica1 As PictureBox
    Friend WithEvents txt_version As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents indicadorConexion As PictureBox
    Friend WithEvents cmdSalir As Button
    Friend WithEvents cmdAbrirEntrada1 As Button
    Friend WithEvents conexionElectronica2 As PictureBox
    Friend WithEvents lbl_Entrada2 As Label
    Friend WithEvents lbl_Entrada3 As Label
    Friend WithEvents conexionElectronica3 As PictureBox
    Friend WithEvents lbl_Salida2 As Label
    Friend WithEvents conexionElectronica6 As PictureBox
    Friend WithEvents lbl_Salida1 As Label
    Friend WithEvents lbl_Entrada4 As Label
    Friend WithEvents conexionElectronica5 As PictureBox
    Friend WithEvents conexionElectronica4 As PictureBox
    Friend WithEvents cmdAbrirEntrada2 As Button
    Friend WithEvents cmdAbrirEntrada3 As Button
    Friend WithEvents cmdAbrirEntrada4 As Button
    Friend WithEvents cmdAbrirSalida4 As Button
    Friend WithEvents cmdAbrirSalida3 As Button
    Friend WithEvents cmdAbrirSalida2 As Button
    Friend WithEvents cmdAbrirSalida1 As Button
    Friend WithEvents lbl_Salida4 As Label
    Friend WithEvents lbl_Salida3 As Label
    Friend WithEvents conexionElectronica7 As PictureBox
    Friend WithEvents conexionElectronica8 As PictureBox
    Friend WithEvents Grid_Accesos As DataGridView
    Friend WithEvents CODIGO As DataGridViewTextBoxColumn
    Friend WithEvents MENSAJE As DataGridViewTextBoxColumn
    Friend WithEvents FECHA_HORA As DataGridViewTextBoxColumn
    Friend WithEvents LECTOR As DataGridViewTextBoxColumn
    Friend WithEvents INSTALACION As DataGridViewTextBoxColumn
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents cmd_Lectores As Button
    Friend WithEvents cmdAbrirSalidaMinusvalidos As Button
    Friend WithEvents cmdAbrirEntradaMinusvalidos As Button
    Friend WithEvents conexionElectronica10 As PictureBox
    Friend WithEvents lbl_SalidaMinus As Label
    Friend WithEvents lbl_EntradaMinus As Label
    Friend WithEvents conexionElectronica9 As PictureBox
    Friend WithEvents txt_log As RichTextBox
    Friend WithEvents cmd_prueba As Button
    Friend WithEvents Timer_Conexion As Timer
End Class
