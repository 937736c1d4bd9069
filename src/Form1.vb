''' <summary>
''' Drives a serial-port connection from one form. The user lists the port names, opens one, and
''' then sends text or numbers, each as a one-character prefix followed by the field's content.
''' While the port is open, tmrTimer polls the port and shows whatever has arrived in txtBufferIn.
''' The connect button's caption holds the connection state, and every control that sends or edits
''' data is enabled only while the port is open. Each send also starts tmrProgreso, which fills
''' BarraEnvio step by step and then clears the input fields.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Scratch holder for the piece about to be written; each send handler overwrites it before
    ''' every Write, so nothing in it survives from one send to the next.
    ''' </summary>
    Dim strBufferOut As String
    ''' <summary>
    ''' Filled by tmrTimer_Tick from ReadExisting and set back to empty as soon as it has been
    ''' shown, so it is non-empty only within a single tick.
    ''' </summary>
    Dim strBufferin As String


    ''' <summary>
    ''' Sets the same disconnected state as the Desconectar branch of btnConectar_Click, so a
    ''' control added to one list must also be added to the other and to the Conectar branch.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        strBufferOut = ""
        strBufferin = ""                                                             'limpia el buffer
        btnConectar.Enabled = True
        btnEnviarRazon.Enabled = False                                               'hace un boton inactivo
        btnMedio.Enabled = False
        BtnEnviarMensaje.Enabled = False
        BtnEnviarFecha.Enabled = False
        BtnEnviarPLU.Enabled = False
        btnLabels.Enabled = False
        btnlimpiar.Enabled = False
        txtRazonSocial.Enabled = False
        txtMedio.Enabled = False
        txtMensajeInferior.Enabled = False
        txtAno.Enabled = False
        txtMes.Enabled = False
        txtDia.Enabled = False
        TXTHORA.Enabled = False
        TXTMINUTO.Enabled = False
        txtpluNo.Enabled = False
        txtPluName1.Enabled = False
        txtlabel.Enabled = False

    End Sub

    Private Sub btnDeterminarConexion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeterminarConexion.Click
        cboPuertos.Items.Clear()
        ' SerialPortNames only returns the names the system reports; a listed port may have
        ' nothing attached.
        For Each strPort As String In My.Computer.Ports.SerialPortNames                    'busca las balanzas en los puertos disponibles y muestra en un listbox
            cboPuertos.Items.Add(strPort)
        Next
        If cboPuertos.Items.Count > 0 Then                                         'si sencontro balanzas conectadas invoca a la primera que ubico
            ' Setting the combo text matters because btnConectar_Click reads the port name from
            ' Text, not from the selected item.
            cboPuertos.Text = cboPuertos.Items(0)
            btnConectar.Enabled = True
        Else
            MessageBox.Show("Ninguna balanza Encontrada")                          'sino mostrar mensaje mediante este metodo
            ' A later scan that finds ports turns this button back on; while connected it stays on
            ' so that the port can still be closed.
            btnConectar.Enabled = spPuertos.IsOpen                                 'hacer que el boton sea inactivo si no hay puerto abierto
            cboPuertos.Items.Clear()
            cboPuertos.Text = "     "                                              'y borra los items que hallan quedado guardados
        End If
    End Sub


    Private Sub btnConectar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConectar.Click
        ' The caption is the only connection flag, and both branches compare it to exact literals,
        ' so changing the caption in the designer would make neither branch run.
        If btnConectar.Text = "Conectar" Then
            ' The name comes from the combo text, which may be typed by hand as well as picked
            ' from the list, so the form switches to connected only once the port has opened.
            Try
                ' If Open throws, Exit Sub leaves the caption as Conectar and every send control
                ' disabled, so the user can pick another name and try again.
                spPuertos.PortName = cboPuertos.Text                                      'el puerto que va a conectar toma el nombre de la lista desplegable
                spPuertos.Open()                                                          'para manejar el puerto 1
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
            btnConectar.Text = "Desconectar"
            btnConectar.Enabled = True
            btnEnviarRazon.Enabled = True
            btnMedio.Enabled = True
            BtnEnviarMensaje.Enabled = True
            BtnEnviarFecha.Enabled = True
            BtnEnviarPLU.Enabled = True
            btnLabels.Enabled = True
            btnlimpiar.Enabled = True
            txtRazonSocial.Enabled = True
            txtMedio.Enabled = True
            txtMensajeInferior.Enabled = True
            txtAno.Enabled = True
            txtMes.Enabled = True
            txtDia.Enabled = True
            TXTHORA.Enabled = True
            TXTMINUTO.Enabled = True
            txtpluNo.Enabled = True
            txtPluName1.Enabled = True
            txtlabel.Enabled = True

            ' Polling starts only once the port is open, because reading BytesToRead on a closed
            ' SerialPort throws InvalidOperationException.
            tmrTimer.Enabled = True
        ElseIf btnConectar.Text = "Desconectar" Then
            btnConectar.Text = "Conectar"
            btnEnviarRazon.Enabled = False
            btnMedio.Enabled = False
            BtnEnviarMensaje.Enabled = False
            BtnEnviarFecha.Enabled = False
            BtnEnviarPLU.Enabled = False
            btnLabels.Enabled = False
            btnlimpiar.Enabled = False
            txtRazonSocial.Enabled = False
            txtMedio.Enabled = False
            txtMensajeInferior.Enabled = False

            txtAno.Enabled = False
            txtMes.Enabled = False
            txtDia.Enabled = False
            TXTHORA.Enabled = False
            TXTMINUTO.Enabled = False
            txtpluNo.Enabled = False
            txtPluName1.Enabled = False
            txtlabel.Enabled = False

            ' Polling stops before Close so that no later tick reads from the closed port;
            ' btnConectar itself stays enabled for the next Conectar.
            tmrTimer.Enabled = False
            spPuertos.Close()                                                             'para manejo del puerto 2

        End If
    End Sub

    Private Sub btnEnviarDato_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub tmrTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrTimer.Tick
        ' ReadExisting takes whatever bytes have arrived so far. The text box is replaced rather
        ' than appended to, so a reply that arrives over two ticks leaves only its second part on
        ' screen.
        If spPuertos.BytesToRead > 0 Then strBufferin = spPuertos.ReadExisting()
        If strBufferin <> "" Then
            txtBufferIn.Text = strBufferin
            strBufferin = ""
            ' Drops anything received after ReadExisting returned, so the next tick starts from
            ' bytes that arrive later.
            spPuertos.DiscardInBuffer()
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub SalirESCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MensajeTicket.Show()
    End Sub

    Private Sub txtBufferIn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtBufferOut_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalir.Click
        Close()
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Label9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnEnviarRazon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnviarRazon.Click
        ' tmrProgreso only counts ticks and never checks the port, so the bar and its final
        ' message follow time, not any reply. A second send while the bar is filling does not
        ' restart it; the bar keeps its value.
        tmrProgreso.Start()
        ' Clears bytes still queued from an earlier send, then writes the prefix. The text follows
        ' with no terminator or length, so the frame ends wherever the text ends.
        spPuertos.DiscardOutBuffer()
        spPuertos.Write("@")
        strBufferOut = txtRazonSocial.Text
        spPuertos.Write(strBufferOut)
    End Sub
    Private Sub BtnEnviarMensaje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnviarMensaje.Click
        tmrProgreso.Start()
        spPuertos.DiscardOutBuffer()
        ' Same frame pattern as btnEnviarRazon_Click, with the "$" prefix and the
        ' txtMensajeInferior text.
        spPuertos.Write("$")
        strBufferOut = txtMensajeInferior.Text
        spPuertos.Write(strBufferOut)
    End Sub
    ''' <summary>
    ''' Five values go out back to back with no separator, so only their lengths mark where each
    ''' ends: 4 for the year, then 2 each for month, day, hour and minute, 12 characters after "%".
    ''' Each is padded with leading zeros, so a month typed as 7 goes out as 07.
    ''' </summary>
    Private Sub BtnEnviarFecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnviarFecha.Click
        tmrProgreso.Start()
        spPuertos.DiscardOutBuffer()
        spPuertos.Write("%")
        ' The widths come from each box's MaxLength at run time, so changing MaxLength in the
        ' designer changes the frame layout. An empty box goes out as all zeros; a year typed as 5
        ' with MaxLength 4 goes out as 0005.
        strBufferOut = txtAno.Text.PadLeft(txtAno.MaxLength, "0"c)

        spPuertos.Write(strBufferOut)

        strBufferOut = txtMes.Text.PadLeft(txtMes.MaxLength, "0"c)

        spPuertos.Write(strBufferOut)

        strBufferOut = txtDia.Text.PadLeft(txtDia.MaxLength, "0"c)

        spPuertos.Write(strBufferOut)

        strBufferOut = TXTHORA.Text.PadLeft(TXTHORA.MaxLength, "0"c)

        spPuertos.Write(strBufferOut)

        strBufferOut = TXTMINUTO.Text.PadLeft(TXTMINUTO.MaxLength, "0"c)

        spPuertos.Write(strBufferOut)

    End Sub
    ''' <summary>
    ''' The product number (3 digits, padded with leading zeros, so 7 goes out as 007) runs straight
    ''' into the name (up to 15 characters).
    ''' </summary>
    Private Sub BtnEnviarPLU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEnviarPLU.Click
        tmrProgreso.Start()
        spPuertos.DiscardOutBuffer()
        spPuertos.Write("_")

        ' Only digits and control keys reach this box (see txtpluNo_KeyPress). An empty number
        ' therefore goes out as 000 when MaxLength is 3.
        strBufferOut = txtpluNo.Text.PadLeft(txtpluNo.MaxLength, "0"c)
        spPuertos.Write(strBufferOut)

        ' The name is not padded, so a shorter name simply ends the frame sooner; no marker
        ' follows it.
        strBufferOut = txtPluName1.Text
        spPuertos.Write(strBufferOut)

    End Sub
    Private Sub Label10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click

    End Sub

    Private Sub btnMedio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMedio.Click
        tmrProgreso.Start()
        spPuertos.DiscardOutBuffer()
        ' Same frame pattern, with the "!" prefix and the txtMedio text.
        spPuertos.Write("!")
        strBufferOut = txtMedio.Text
        spPuertos.Write(strBufferOut)
    End Sub

    Private Sub btnLabels_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLabels.Click
        tmrProgreso.Start()
        spPuertos.DiscardOutBuffer()
        ' Same frame pattern, with the "*" prefix; txtlabel_KeyPress limits this text to digits.
        spPuertos.Write("*")
        strBufferOut = txtlabel.Text
        spPuertos.Write(strBufferOut)
    End Sub

    ''' <summary>
    ''' Lets through digits and control keys such as Backspace and swallows every other key by
    ''' marking it handled. Char.IsDigit accepts any Unicode decimal digit, not only 0 to 9.
    ''' </summary>
    Private Sub txtlabel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtlabel.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtlabel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtlabel.TextChanged

    End Sub

    Private Sub BarraEnvio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BarraEnvio.Click

    End Sub

    ''' <summary>
    ''' The check runs before Increment, so completion comes one tick after the bar reaches Maximum.
    ''' With Maximum 100 and a start from 0, the first 100 ticks fill the bar and the 101st stops
    ''' the timer and shows the message.
    ''' </summary>
    Private Sub tmrProgreso_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrProgreso.Tick

        If BarraEnvio.Value = BarraEnvio.Maximum Then
            ' The timer stops before the modal MsgBox, so no further ticks run while the dialog
            ' waits for the user.
            tmrProgreso.Stop()
            BarraEnvio.Value = 0
            MsgBox("Envio de Datos Exitosa", vbInformation)
            ' Clears the same fields as btnlimpiar_Click and also the received text, so a field
            ' added there should be added here too.
            txtRazonSocial.Text = ""
            txtMedio.Text = ""
            txtMensajeInferior.Text = ""
            txtAno.Text = ""
            txtMes.Text = ""
            txtDia.Text = ""
            TXTHORA.Text = ""
            TXTMINUTO.Text = ""
            txtpluNo.Text = ""
            txtPluName1.Text = ""
            txtlabel.Text = ""
            txtBufferIn.Text = ""
            BarraEnvio.Value = 0

        End If
        BarraEnvio.Increment(1)
    End Sub

    ''' <summary>
    ''' Same filter as txtlabel_KeyPress. Because the date and time boxes hold only digits, the
    ''' PadLeft calls in BtnEnviarFecha_Click always produce all-digit fields.
    ''' </summary>
    Private Sub txtAno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAno.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtMes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMes.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub



    Private Sub txtDia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDia.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub TXTHORA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXTHORA.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub TXTMINUTO_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TXTMINUTO.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Label9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label9.Click

    End Sub

    ''' <summary>
    ''' Same digit-only filter, so the padded product number is made only of digits.
    ''' </summary>
    Private Sub txtpluNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtpluNo.KeyPress
        If Char.IsDigit(e.KeyChar) Then
            e.Handled = False
        ElseIf Char.IsControl(e.KeyChar) Then
            e.Handled = False
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtpluNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtpluNo.TextChanged

    End Sub

    ''' <summary>
    ''' Clears the inputs and the bar but leaves txtBufferIn and tmrProgreso as they are; a running
    ''' progress timer keeps filling the bar again from 0.
    ''' </summary>
    Private Sub btnlimpiar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnlimpiar.Click
        txtRazonSocial.Text = ""
        txtMedio.Text = ""
        txtMensajeInferior.Text = ""
        txtAno.Text = ""
        txtMes.Text = ""
        txtDia.Text = ""
        TXTHORA.Text = ""
        TXTMINUTO.Text = ""
        txtpluNo.Text = ""
        txtPluName1.Text = ""
        txtlabel.Text = ""
        BarraEnvio.Value = 0
    End Sub


End Class
