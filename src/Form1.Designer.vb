<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.tmrTimer = New System.Windows.Forms.Timer(Me.components)
        Me.spPuertos = New System.IO.Ports.SerialPort(Me.components)
        Me.btnDeterminarConexion = New System.Windows.Forms.Button()
        Me.btnConectar = New System.Windows.Forms.Button()
        Me.cboPuertos = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Titulo1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSalir = New System.Windows.Forms.Button()
        Me.BtnEnviarFecha = New System.Windows.Forms.Button()
        Me.txtAno = New System.Windows.Forms.TextBox()
        Me.txtMes = New System.Windows.Forms.TextBox()
        Me.txtDia = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtRazonSocial = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMensajeInferior = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnEnviarRazon = New System.Windows.Forms.Button()
        Me.BtnEnviarMensaje = New System.Windows.Forms.Button()
        Me.txtPluName1 = New System.Windows.Forms.TextBox()
        Me.BtnEnviarPLU = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtBufferIn = New System.Windows.Forms.TextBox()
        Me.txtpluNo = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TXTHORA = New System.Windows.Forms.TextBox()
        Me.TXTMINUTO = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnMedio = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtMedio = New System.Windows.Forms.TextBox()
        Me.txtlabel = New System.Windows.Forms.TextBox()
        Me.btnLabels = New System.Windows.Forms.Button()
        Me.BarraEnvio = New System.Windows.Forms.ProgressBar()
        Me.tmrProgreso = New System.Windows.Forms.Timer(Me.components)
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape9 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape6 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.btnlimpiar = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tmrTimer
        '
        Me.tmrTimer.Interval = 60
        '
        'btnDeterminarConexion
        '
        Me.btnDeterminarConexion.Location = New System.Drawing.Point(6, 56)
        Me.btnDeterminarConexion.Name = "btnDeterminarConexion"
        Me.btnDeterminarConexion.Size = New System.Drawing.Size(110, 25)
        Me.btnDeterminarConexion.TabIndex = 0
        Me.btnDeterminarConexion.Text = "Buscar Basculas"
        Me.btnDeterminarConexion.UseVisualStyleBackColor = True
        '
        'btnConectar
        '
        Me.btnConectar.BackColor = System.Drawing.Color.Transparent
        Me.btnConectar.Location = New System.Drawing.Point(187, 56)
        Me.btnConectar.Name = "btnConectar"
        Me.btnConectar.Size = New System.Drawing.Size(87, 24)
        Me.btnConectar.TabIndex = 1
        Me.btnConectar.Text = "Conectar"
        Me.btnConectar.UseVisualStyleBackColor = False
        '
        'cboPuertos
        '
        Me.cboPuertos.FormattingEnabled = True
        Me.cboPuertos.Location = New System.Drawing.Point(122, 56)
        Me.cboPuertos.Name = "cboPuertos"
        Me.cboPuertos.Size = New System.Drawing.Size(59, 22)
        Me.cboPuertos.TabIndex = 3
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(10, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(47, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'Titulo1
        '
        Me.Titulo1.AutoSize = True
        Me.Titulo1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Titulo1.ForeColor = System.Drawing.Color.White
        Me.Titulo1.Location = New System.Drawing.Point(61, 13)
        Me.Titulo1.Name = "Titulo1"
        Me.Titulo1.Size = New System.Drawing.Size(345, 25)
        Me.Titulo1.TabIndex = 8
        Me.Titulo1.Text = "Software Bascula Impresora"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(70, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(324, 14)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "La forma mas practica de administrar la información de tu bascula"
        '
        'btnSalir
        '
        Me.btnSalir.Location = New System.Drawing.Point(540, 18)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(125, 34)
        Me.btnSalir.TabIndex = 13
        Me.btnSalir.Text = "SALIR (ESC)"
        Me.btnSalir.UseVisualStyleBackColor = True
        '
        'BtnEnviarFecha
        '
        Me.BtnEnviarFecha.Location = New System.Drawing.Point(279, 305)
        Me.BtnEnviarFecha.Name = "BtnEnviarFecha"
        Me.BtnEnviarFecha.Size = New System.Drawing.Size(114, 23)
        Me.BtnEnviarFecha.TabIndex = 15
        Me.BtnEnviarFecha.Text = "Enviar Fecha"
        Me.BtnEnviarFecha.UseVisualStyleBackColor = True
        '
        'txtAno
        '
        Me.txtAno.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.txtAno.Location = New System.Drawing.Point(19, 306)
        Me.txtAno.MaxLength = 4
        Me.txtAno.Name = "txtAno"
        Me.txtAno.Size = New System.Drawing.Size(43, 20)
        Me.txtAno.TabIndex = 16
        Me.txtAno.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMes
        '
        Me.txtMes.Location = New System.Drawing.Point(81, 306)
        Me.txtMes.MaxLength = 2
        Me.txtMes.Name = "txtMes"
        Me.txtMes.Size = New System.Drawing.Size(30, 20)
        Me.txtMes.TabIndex = 17
        Me.txtMes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDia
        '
        Me.txtDia.Location = New System.Drawing.Point(128, 306)
        Me.txtDia.MaxLength = 2
        Me.txtDia.Name = "txtDia"
        Me.txtDia.Size = New System.Drawing.Size(30, 20)
        Me.txtDia.TabIndex = 18
        Me.txtDia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label2.Location = New System.Drawing.Point(27, 291)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 14)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Año"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label3.Location = New System.Drawing.Point(82, 291)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 14)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Mes"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label4.Location = New System.Drawing.Point(132, 291)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(22, 14)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Día"
        '
        'txtRazonSocial
        '
        Me.txtRazonSocial.Font = New System.Drawing.Font("Arial Black", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRazonSocial.Location = New System.Drawing.Point(14, 133)
        Me.txtRazonSocial.MaxLength = 15
        Me.txtRazonSocial.Name = "txtRazonSocial"
        Me.txtRazonSocial.Size = New System.Drawing.Size(166, 26)
        Me.txtRazonSocial.TabIndex = 22
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(12, 91)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(164, 23)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Mensaje Superior"
        '
        'txtMensajeInferior
        '
        Me.txtMensajeInferior.Location = New System.Drawing.Point(16, 213)
        Me.txtMensajeInferior.MaxLength = 30
        Me.txtMensajeInferior.Name = "txtMensajeInferior"
        Me.txtMensajeInferior.Size = New System.Drawing.Size(228, 20)
        Me.txtMensajeInferior.TabIndex = 26
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label8.Location = New System.Drawing.Point(11, 169)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(152, 23)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Mensaje inferior"
        '
        'btnEnviarRazon
        '
        Me.btnEnviarRazon.Location = New System.Drawing.Point(185, 136)
        Me.btnEnviarRazon.Name = "btnEnviarRazon"
        Me.btnEnviarRazon.Size = New System.Drawing.Size(114, 23)
        Me.btnEnviarRazon.TabIndex = 31
        Me.btnEnviarRazon.Text = "Envia Superior"
        Me.btnEnviarRazon.UseVisualStyleBackColor = True
        '
        'BtnEnviarMensaje
        '
        Me.BtnEnviarMensaje.Location = New System.Drawing.Point(249, 213)
        Me.BtnEnviarMensaje.Name = "BtnEnviarMensaje"
        Me.BtnEnviarMensaje.Size = New System.Drawing.Size(114, 23)
        Me.BtnEnviarMensaje.TabIndex = 32
        Me.BtnEnviarMensaje.Text = "Envia Inferior"
        Me.BtnEnviarMensaje.UseVisualStyleBackColor = True
        '
        'txtPluName1
        '
        Me.txtPluName1.Location = New System.Drawing.Point(87, 399)
        Me.txtPluName1.MaxLength = 15
        Me.txtPluName1.Name = "txtPluName1"
        Me.txtPluName1.Size = New System.Drawing.Size(136, 20)
        Me.txtPluName1.TabIndex = 35
        '
        'BtnEnviarPLU
        '
        Me.BtnEnviarPLU.Location = New System.Drawing.Point(237, 396)
        Me.BtnEnviarPLU.Name = "BtnEnviarPLU"
        Me.BtnEnviarPLU.Size = New System.Drawing.Size(73, 23)
        Me.BtnEnviarPLU.TabIndex = 36
        Me.BtnEnviarPLU.Text = "Enviar PLU"
        Me.BtnEnviarPLU.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label7.Location = New System.Drawing.Point(106, 384)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 14)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = "Nombre de PLU"
        '
        'txtBufferIn
        '
        Me.txtBufferIn.Location = New System.Drawing.Point(494, 32)
        Me.txtBufferIn.Name = "txtBufferIn"
        Me.txtBufferIn.Size = New System.Drawing.Size(40, 20)
        Me.txtBufferIn.TabIndex = 39
        '
        'txtpluNo
        '
        Me.txtpluNo.Location = New System.Drawing.Point(24, 399)
        Me.txtpluNo.MaxLength = 3
        Me.txtpluNo.Name = "txtpluNo"
        Me.txtpluNo.Size = New System.Drawing.Size(43, 20)
        Me.txtpluNo.TabIndex = 41
        Me.txtpluNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label9.Location = New System.Drawing.Point(27, 384)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 14)
        Me.Label9.TabIndex = 42
        Me.Label9.Text = "Plu No."
        '
        'TXTHORA
        '
        Me.TXTHORA.Location = New System.Drawing.Point(186, 306)
        Me.TXTHORA.MaxLength = 2
        Me.TXTHORA.Name = "TXTHORA"
        Me.TXTHORA.Size = New System.Drawing.Size(30, 20)
        Me.TXTHORA.TabIndex = 43
        Me.TXTHORA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXTMINUTO
        '
        Me.TXTMINUTO.Location = New System.Drawing.Point(231, 306)
        Me.TXTMINUTO.MaxLength = 2
        Me.TXTMINUTO.Name = "TXTMINUTO"
        Me.TXTMINUTO.Size = New System.Drawing.Size(30, 20)
        Me.TXTMINUTO.TabIndex = 44
        Me.TXTMINUTO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label6.Location = New System.Drawing.Point(185, 291)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 14)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "Hora"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label10.Location = New System.Drawing.Point(234, 291)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 14)
        Me.Label10.TabIndex = 46
        Me.Label10.Text = "Min"
        '
        'btnMedio
        '
        Me.btnMedio.Location = New System.Drawing.Point(231, 476)
        Me.btnMedio.Name = "btnMedio"
        Me.btnMedio.Size = New System.Drawing.Size(115, 23)
        Me.btnMedio.TabIndex = 49
        Me.btnMedio.Text = "Envia Msn Medio"
        Me.btnMedio.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(14, 431)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(196, 23)
        Me.Label11.TabIndex = 48
        Me.Label11.Text = "Mensaje Advertencia"
        '
        'txtMedio
        '
        Me.txtMedio.Location = New System.Drawing.Point(18, 477)
        Me.txtMedio.MaxLength = 25
        Me.txtMedio.Name = "txtMedio"
        Me.txtMedio.Size = New System.Drawing.Size(197, 20)
        Me.txtMedio.TabIndex = 47
        '
        'txtlabel
        '
        Me.txtlabel.Location = New System.Drawing.Point(455, 306)
        Me.txtlabel.MaxLength = 1
        Me.txtlabel.Name = "txtlabel"
        Me.txtlabel.Size = New System.Drawing.Size(26, 20)
        Me.txtlabel.TabIndex = 51
        Me.txtlabel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnLabels
        '
        Me.btnLabels.Location = New System.Drawing.Point(495, 304)
        Me.btnLabels.Name = "btnLabels"
        Me.btnLabels.Size = New System.Drawing.Size(126, 23)
        Me.btnLabels.TabIndex = 50
        Me.btnLabels.Text = "Cant. Etiquetas"
        Me.btnLabels.UseVisualStyleBackColor = True
        '
        'BarraEnvio
        '
        Me.BarraEnvio.Location = New System.Drawing.Point(405, 58)
        Me.BarraEnvio.Name = "BarraEnvio"
        Me.BarraEnvio.Size = New System.Drawing.Size(260, 23)
        Me.BarraEnvio.TabIndex = 52
        '
        'tmrProgreso
        '
        Me.tmrProgreso.Interval = 90
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label12.Location = New System.Drawing.Point(14, 113)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(625, 14)
        Me.Label12.TabIndex = 53
        Me.Label12.Text = "Ingrese el  texto que desea ver en la parte superior de su etiqueta, este texto d" & _
            "ebe contener 15 caracteres numéricos o Letras. "
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape9, Me.LineShape8, Me.LineShape7, Me.LineShape6, Me.LineShape5, Me.LineShape4, Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(672, 519)
        Me.ShapeContainer1.TabIndex = 54
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape9
        '
        Me.LineShape9.BorderColor = System.Drawing.SystemColors.ControlLightLight
        Me.LineShape9.Name = "LineShape9"
        Me.LineShape9.X1 = 9
        Me.LineShape9.X2 = 665
        Me.LineShape9.Y1 = 507
        Me.LineShape9.Y2 = 507
        '
        'LineShape8
        '
        Me.LineShape8.BorderColor = System.Drawing.SystemColors.ControlLightLight
        Me.LineShape8.Name = "LineShape8"
        Me.LineShape8.X1 = 9
        Me.LineShape8.X2 = 664
        Me.LineShape8.Y1 = 427
        Me.LineShape8.Y2 = 427
        '
        'LineShape7
        '
        Me.LineShape7.BorderColor = System.Drawing.SystemColors.ControlLightLight
        Me.LineShape7.Name = "LineShape7"
        Me.LineShape7.X1 = 665
        Me.LineShape7.X2 = 665
        Me.LineShape7.Y1 = 506
        Me.LineShape7.Y2 = 87
        '
        'LineShape6
        '
        Me.LineShape6.BorderColor = System.Drawing.SystemColors.ControlLightLight
        Me.LineShape6.Name = "LineShape6"
        Me.LineShape6.X1 = 431
        Me.LineShape6.X2 = 431
        Me.LineShape6.Y1 = 335
        Me.LineShape6.Y2 = 245
        '
        'LineShape5
        '
        Me.LineShape5.BorderColor = System.Drawing.SystemColors.ControlLightLight
        Me.LineShape5.Name = "LineShape5"
        Me.LineShape5.X1 = 9
        Me.LineShape5.X2 = 665
        Me.LineShape5.Y1 = 335
        Me.LineShape5.Y2 = 335
        '
        'LineShape4
        '
        Me.LineShape4.BorderColor = System.Drawing.SystemColors.ControlLightLight
        Me.LineShape4.Name = "LineShape4"
        Me.LineShape4.X1 = 9
        Me.LineShape4.X2 = 665
        Me.LineShape4.Y1 = 244
        Me.LineShape4.Y2 = 244
        '
        'LineShape3
        '
        Me.LineShape3.BorderColor = System.Drawing.SystemColors.ControlLightLight
        Me.LineShape3.Name = "LineShape3"
        Me.LineShape3.X1 = 10
        Me.LineShape3.X2 = 9
        Me.LineShape3.Y1 = 508
        Me.LineShape3.Y2 = 88
        '
        'LineShape2
        '
        Me.LineShape2.BorderColor = System.Drawing.SystemColors.ControlLightLight
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 9
        Me.LineShape2.X2 = 665
        Me.LineShape2.Y1 = 166
        Me.LineShape2.Y2 = 166
        '
        'LineShape1
        '
        Me.LineShape1.BorderColor = System.Drawing.SystemColors.ControlLightLight
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 9
        Me.LineShape1.X2 = 665
        Me.LineShape1.Y1 = 87
        Me.LineShape1.Y2 = 87
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label13.Location = New System.Drawing.Point(305, 141)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(252, 14)
        Me.Label13.TabIndex = 55
        Me.Label13.Text = "Nota:  Siempre complete la casilla con Caracteres !!"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label14.Location = New System.Drawing.Point(12, 192)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(625, 14)
        Me.Label14.TabIndex = 56
        Me.Label14.Text = "Ingrese el  texto que desea ver en la parte Inferior de sus etiqueta, este texto " & _
            "debe contener 30 caracteres numéricos o Letras. "
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label15.Location = New System.Drawing.Point(369, 220)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(252, 14)
        Me.Label15.TabIndex = 57
        Me.Label15.Text = "Nota:  Siempre complete la casilla con Caracteres !!"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label16.Location = New System.Drawing.Point(13, 248)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(256, 23)
        Me.Label16.TabIndex = 58
        Me.Label16.Text = "Programación Fecha y Hora"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label17.Location = New System.Drawing.Point(15, 273)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(415, 14)
        Me.Label17.TabIndex = 59
        Me.Label17.Text = "Complete todas las casillas para enviar la información a la bascula ( Formato Mil" & _
            "itar ) "
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial Black", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label18.Location = New System.Drawing.Point(219, 308)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(11, 15)
        Me.Label18.TabIndex = 60
        Me.Label18.Text = ":"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label19.Location = New System.Drawing.Point(66, 304)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 18)
        Me.Label19.TabIndex = 61
        Me.Label19.Text = "-"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label20.Location = New System.Drawing.Point(115, 306)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(13, 18)
        Me.Label20.TabIndex = 62
        Me.Label20.Text = "-"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label21.Location = New System.Drawing.Point(443, 250)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(179, 23)
        Me.Label21.TabIndex = 63
        Me.Label21.Text = "Cantidad Etiquetas"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label22.Location = New System.Drawing.Point(444, 273)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(202, 14)
        Me.Label22.TabIndex = 64
        Me.Label22.Text = "Digite la Cantidad de etiquetas deseadas"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label23.Location = New System.Drawing.Point(444, 287)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(104, 14)
        Me.Label23.TabIndex = 65
        Me.Label23.Text = "con cada impresión "
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label24.Location = New System.Drawing.Point(407, 38)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(85, 14)
        Me.Label24.TabIndex = 66
        Me.Label24.Text = "Estado Bascula:"
        '
        'btnlimpiar
        '
        Me.btnlimpiar.Location = New System.Drawing.Point(280, 57)
        Me.btnlimpiar.Name = "btnlimpiar"
        Me.btnlimpiar.Size = New System.Drawing.Size(119, 23)
        Me.btnlimpiar.TabIndex = 67
        Me.btnlimpiar.Text = "Limpiar"
        Me.btnlimpiar.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial Black", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label25.Location = New System.Drawing.Point(14, 339)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(306, 23)
        Me.Label25.TabIndex = 68
        Me.Label25.Text = "Programación Productos Bascula"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label26.Location = New System.Drawing.Point(14, 361)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(567, 14)
        Me.Label26.TabIndex = 69
        Me.Label26.Text = "Ingrese en las casillas PLU el codigo del producto [ De 001 Hasta el 099 ] Ingres" & _
            "e el Nombre [Maximo 15 Caracteres ]"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label27.Location = New System.Drawing.Point(17, 457)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(625, 14)
        Me.Label27.TabIndex = 70
        Me.Label27.Text = "Ingrese en esta una nota para que sea impresa en la etiqueta, Ejemplo: [Manténgas" & _
            "e Refrigerado / Consumase antes de 60 Días]"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label28.Location = New System.Drawing.Point(352, 483)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(285, 14)
        Me.Label28.TabIndex = 71
        Me.Label28.Text = "Nota:  Siempre complete la casilla Maximo 25 Caracteres !!"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label29.Location = New System.Drawing.Point(329, 400)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(141, 14)
        Me.Label29.TabIndex = 72
        Me.Label29.Text = "Nota:  Maximo 099 PLU'S !!!!!!"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkSlateGray
        Me.CancelButton = Me.btnSalir
        Me.ClientSize = New System.Drawing.Size(672, 519)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.btnlimpiar)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.BarraEnvio)
        Me.Controls.Add(Me.txtlabel)
        Me.Controls.Add(Me.btnLabels)
        Me.Controls.Add(Me.btnMedio)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtMedio)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TXTMINUTO)
        Me.Controls.Add(Me.TXTHORA)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtpluNo)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtBufferIn)
        Me.Controls.Add(Me.BtnEnviarPLU)
        Me.Controls.Add(Me.txtPluName1)
        Me.Controls.Add(Me.BtnEnviarMensaje)
        Me.Controls.Add(Me.btnEnviarRazon)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtMensajeInferior)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtRazonSocial)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDia)
        Me.Controls.Add(Me.txtMes)
        Me.Controls.Add(Me.txtAno)
        Me.Controls.Add(Me.BtnEnviarFecha)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Titulo1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cboPuertos)
        Me.Controls.Add(Me.btnConectar)
        Me.Controls.Add(Me.btnDeterminarConexion)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Form1"
        Me.Text = "Software KorGPrinter - www.printer-scales.example"
        Me.TopMost = True
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tmrTimer As System.Windows.Forms.Timer
    Friend WithEvents spPuertos As System.IO.Ports.SerialPort
    Friend WithEvents btnDeterminarConexion As System.Windows.Forms.Button
    Friend WithEvents btnConectar As System.Windows.Forms.Button
    Friend WithEvents cboPuertos As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Titulo1 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSalir As System.Windows.Forms.Button
    Friend WithEvents BtnEnviarFecha As System.Windows.Forms.Button
    Friend WithEvents txtAno As System.Windows.Forms.TextBox
    Friend WithEvents txtMes As System.Windows.Forms.TextBox
    Friend WithEvents txtDia As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtRazonSocial As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMensajeInferior As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnEnviarRazon As System.Windows.Forms.Button
    Friend WithEvents BtnEnviarMensaje As System.Windows.Forms.Button
    Friend WithEvents txtPluName1 As System.Windows.Forms.TextBox
    Friend WithEvents BtnEnviarPLU As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtBufferIn As System.Windows.Forms.TextBox
    Friend WithEvents txtpluNo As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TXTHORA As System.Windows.Forms.TextBox
    Friend WithEvents TXTMINUTO As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnMedio As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtMedio As System.Windows.Forms.TextBox
    Friend WithEvents txtlabel As System.Windows.Forms.TextBox
    Friend WithEvents btnLabels As System.Windows.Forms.Button
    Friend WithEvents BarraEnvio As System.Windows.Forms.ProgressBar
    Friend WithEvents tmrProgreso As System.Windows.Forms.Timer
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LineShape6 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents LineShape7 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents btnlimpiar As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents LineShape8 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape9 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label

End Class
