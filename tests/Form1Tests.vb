<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the stand-in scale (stubs/scale.sh) on its own port and keeps every byte the program
''' sends to it. The tests run with stubs/modemlines.so preloaded, as the README's test command does.
''' </summary>
Public Class Scale
    Implements IDisposable
    ''' <summary>
    ''' Path handed to the scale script. The constructor waits for this path to appear, and
    ''' Connected types it into the port box.
    ''' </summary>
    Public Const Port As String = "/dev/ttyUSB9"
    ''' <summary>
    ''' Its standard input carries the texts that Send passes to the scale. Its standard output
    ''' carries the bytes the program wrote to the port.
    ''' </summary>
    Private ReadOnly relay As Process
    ''' <summary>
    ''' Shared by the reader thread, which appends to it, and the test thread, which reads and
    ''' clears it in Take. Both do so under SyncLock on this object.
    ''' </summary>
    Private ReadOnly received As New StringBuilder()

    Public Sub New()
        ' The script path is four levels up from the test binaries. Setting the working directory
        ' to the base directory makes it resolve. Both streams are redirected so Send and the
        ' reader thread can reach them.
        Dim start As New ProcessStartInfo("bash", "../../../../stubs/scale.sh " & Port) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True,
            .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory}
        relay = Process.Start(start)
        ' Reads one character at a time until Read returns -1 at end of stream, so bytes show up
        ' for Take without waiting for a line end. The thread is a background thread, so it does
        ' not keep the test process alive.
        Dim reader As New Threading.Thread(Sub()
                                     Dim c As Integer = relay.StandardOutput.Read()
                                     While c >= 0
                                         SyncLock received
                                             received.Append(ChrW(c))
                                         End SyncLock
                                         c = relay.StandardOutput.Read()
                                     End While
                                 End Sub) With {.IsBackground = True}
        reader.Start()
        ' No test can try to connect before the script has created the port path. If the path is
        ' missing after five seconds, the fixture fails.
        WaitUntil(Function() IO.File.Exists(Port))
    End Sub

    ''' <summary>Waits for the scale to have read this many bytes, then hands them over.</summary>
    Public Function Take(ByVal count As Integer) As String
        ' Hands back everything received so far, which can be more than count. Clearing it means
        ' the next Take starts empty. For example, after the Razon send, Take(7) waits for
        ' "@TIENDA".
        WaitUntil(Function() received.Length >= count)
        SyncLock received
            Dim text As String = received.ToString()
            received.Clear()
            Return text
        End SyncLock
    End Function

    Public Sub Send(ByVal state As String)
        ' Flushing pushes the text to the script at once instead of leaving it in the pipe's
        ' buffer.
        relay.StandardInput.Write(state)
        relay.StandardInput.Flush()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing its input tells the script to end. The wait gives it five seconds to exit.
        relay.StandardInput.Close()
        relay.WaitForExit(5000)
    End Sub

    ''' <summary>Runs the window's messages until the condition holds, five seconds at most.</summary>
    Public Shared Sub WaitUntil(ByVal condition As Func(Of Boolean))
        ' Polls every 10 ms and pumps messages meanwhile, so form timers and handlers on this
        ' thread keep running. The final assertion fails the test if the time ran out.
        Dim limit As Date = Date.Now.AddSeconds(5)
        While Not condition() AndAlso Date.Now < limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.True(condition())
    End Sub
End Class

''' <summary>
''' One Scale instance is shared by every test here through the class fixture. The assembly
''' attribute stops test collections from running in parallel.
''' </summary>
Public Class Form1Tests
    Implements IClassFixture(Of Scale)
    Private ReadOnly scale As Scale

    Public Sub New(ByVal scale As Scale)
        Me.scale = scale
    End Sub

    ''' <summary>
    ''' These controls are expected to be enabled only while connected, so the tests check them as
    ''' one group.
    ''' </summary>
    Private Shared Function Inputs(ByVal form As Form1) As Control()
        Return {form.btnEnviarRazon, form.btnMedio, form.BtnEnviarMensaje, form.BtnEnviarFecha, form.BtnEnviarPLU,
                form.btnLabels, form.btnlimpiar, form.txtRazonSocial, form.txtMedio, form.txtMensajeInferior,
                form.txtAno, form.txtMes, form.txtDia, form.TXTHORA, form.TXTMINUTO, form.txtpluNo,
                form.txtPluName1, form.txtlabel}
    End Function

    ''' <summary>
    ''' Pumping messages once lets the new window finish showing before the test acts on it.
    ''' </summary>
    Private Shared Function Shown() As Form1
        Dim form As New Form1()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Private Shared Function Connected() As Form1
        Dim form As Form1 = Shown()
        ' Choosing the scale's port and clicking Conectar leaves the form connected for the test.
        form.cboPuertos.Text = Scale.Port
        form.btnConectar.PerformClick()
        Return form
    End Function

    Private Shared Sub AssertDisconnected(ByVal form As Form1)
        Assert.Equal("Conectar", form.btnConectar.Text)
        Assert.False(form.spPuertos.IsOpen OrElse form.tmrTimer.Enabled)
        Assert.All(Inputs(form), Sub(c) Assert.False(c.Enabled))
    End Sub

    ''' <summary>Types as the keyboard does: one WM_CHAR message for each character.</summary>
    Private Shared Sub Type(ByVal box As TextBox, ByVal text As String)
        ' TextBox's protected WndProc is called through reflection so the form's key handling runs
        ' as for a real keystroke. Setting Text would skip it.
        Dim wndProc = GetType(TextBox).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each c As Char In text
            ' &H102 is WM_CHAR, with the character code in wParam.
            wndProc.Invoke(box, {Message.Create(box.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)})
        Next
    End Sub

    ''' <summary>Runs the action, closes the message box it shows and hands back the box's text.</summary>
    Private Shared Function Answered(ByVal action As Action) As String
        ' Stays Nothing until the timer has read a box, which is what the wait below looks for.
        Dim message As String = Nothing
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick, Sub()
                                    ' The timer ticks on the UI thread even while the modal box
                                    ' runs its own loop. Any open form other than Form1 is taken
                                    ' as the box, and its text is read from the private
                                    ' msgbox_text field.
                                    For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) TypeOf f IsNot Form1).ToArray()
                                        message = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                                        box.Close()
                                    Next
                                End Sub
        closer.Start()
        Try
            action()
            Scale.WaitUntil(Function() message IsNot Nothing)
        Finally
            closer.Stop()
        End Try
        Return message
    End Function

    <Fact>
    Public Sub StartOpensForm1WithOnlyConectarEnabled()
        Dim seen As Form1 = Nothing
        ' Main runs the message loop and returns only when the window closes. So the check runs
        ' from a tick inside that loop, and closing the form lets Main return.
        Dim look As New Timer With {.Interval = 100}
        AddHandler look.Tick, Sub()
                                  look.Stop()
                                  seen = Application.OpenForms.OfType(Of Form1)().Single()
                                  Assert.True(seen.btnConectar.Enabled)
                                  Assert.All(Inputs(seen), Sub(c) Assert.False(c.Enabled))
                                  seen.Close()
                              End Sub
        look.Start()
        GalneTix.My.MyApplication.Main(New String() {})
        ' Non-null proves the tick actually ran.
        Assert.NotNull(seen)
    End Sub

    <Fact>
    Public Sub BuscarBasculasListsThePortsAndPicksTheFirst()
        Using form As Form1 = Shown()
            ' Disabling Conectar first lets the next assertion show that the search re-enabled it.
            form.btnConectar.Enabled = False
            form.btnDeterminarConexion.PerformClick()
            Assert.True(form.btnConectar.Enabled)
            Assert.Contains(Scale.Port, form.cboPuertos.Items.Cast(Of String)())
            Assert.Equal(form.cboPuertos.Items(0), form.cboPuertos.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ConectarOpensThePortAndDesconectarClosesIt()
        Using form As Form1 = Shown()
            ' Opening a path that does not exist must fail with a message containing "No such
            ' file", and the form must stay disconnected.
            form.cboPuertos.Text = "/dev/ttyNONE"
            Assert.Contains("No such file", Answered(AddressOf form.btnConectar.PerformClick))
            AssertDisconnected(form)
        End Using
        Using form As Form1 = Connected()
            Assert.Equal("Desconectar", form.btnConectar.Text)
            Assert.True(form.spPuertos.IsOpen AndAlso form.tmrTimer.Enabled)
            Assert.All(Inputs(form), Sub(c) Assert.True(c.Enabled))
            form.btnConectar.PerformClick()
            AssertDisconnected(form)
        End Using
    End Sub

    <Fact>
    Public Sub EachSendWritesItsLeadingCharacterAndFields()
        Using form As Form1 = Connected()
            form.txtRazonSocial.Text = "TIENDA"
            form.txtMensajeInferior.Text = "GRACIAS"
            form.txtMedio.Text = "REFRIGERAR"
            form.txtAno.Text = "2026" : form.txtMes.Text = "7" : form.txtDia.Text = "15"
            form.TXTHORA.Text = "9" : form.TXTMINUTO.Text = "30"
            form.txtpluNo.Text = "7" : form.txtPluName1.Text = "QUESO"
            form.txtlabel.Text = "3"
            ' Each button is paired with the exact text the scale must receive. The date 2026, 7,
            ' 15, 9, 30 becomes "%202607150930", with month, day, hour and minute padded to two
            ' digits. PLU 7 becomes "007" ahead of the name.
            Dim sends = {(form.btnEnviarRazon, "@TIENDA"), (form.BtnEnviarMensaje, "$GRACIAS"),
                         (form.btnMedio, "!REFRIGERAR"), (form.BtnEnviarFecha, "%202607150930"),
                         (form.BtnEnviarPLU, "_007QUESO"), (form.btnLabels, "*3")}
            For Each send In sends
                send.Item1.PerformClick()
                ' Taking exactly the expected length and comparing for equality also catches stray
                ' extra bytes.
                Assert.Equal(send.Item2, scale.Take(send.Item2.Length))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub TheScalesStateShowsOnTheNextTick()
        Using form As Form1 = Connected()
            ' The form is expected to copy what the scale sends into txtBufferIn on a timer tick.
            ' WaitUntil pumps the messages that let that tick run.
            scale.Send("LISTO")
            Scale.WaitUntil(Function() form.txtBufferIn.Text = "LISTO")
        End Using
    End Sub

    <Fact>
    Public Sub TheBarsLastStepConfirmsAndClearsTheInputs()
        Using form As Form1 = Connected()
            form.txtRazonSocial.Text = "TIENDA"
            form.btnEnviarRazon.PerformClick()
            ' Draining "@TIENDA" keeps it out of later Take calls.
            scale.Take(7)
            ' Sets the buffer as if the scale had answered. Moving the bar to its maximum must
            ' then show the confirmation and clear inputs and buffer.
            form.txtBufferIn.Text = "LISTO"
            Assert.Equal("Envio de Datos Exitosa", Answered(Sub() form.BarraEnvio.Value = form.BarraEnvio.Maximum))
            ' Clearing may come after the box closes, so the test waits for it.
            Scale.WaitUntil(Function() form.txtRazonSocial.Text = "")
            Assert.Equal("", form.txtBufferIn.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LimpiarEmptiesTheInputsAndTheBar()
        Using form As Form1 = Connected()
            For Each box As TextBox In Inputs(form).OfType(Of TextBox)()
                box.Text = "1"
            Next
            ' Limpiar must bring the bar back to 0 from this mid value.
            form.BarraEnvio.Value = 50
            form.btnlimpiar.PerformClick()
            Assert.All(Inputs(form).OfType(Of TextBox)(), Sub(box) Assert.Equal("", box.Text))
            Assert.Equal(0, form.BarraEnvio.Value)
        End Using
    End Sub

    <Fact>
    Public Sub NumberBoxesTakeDigitsAndBackspaceOnly()
        Using form As Form1 = Connected()
            For Each box As TextBox In {form.txtAno, form.txtMes, form.txtDia, form.TXTHORA, form.TXTMINUTO, form.txtpluNo, form.txtlabel}
                ' "a1" must keep only "1". ChrW(8), backspace, must be accepted and remove it.
                Type(box, "a1")
                Assert.Equal("1", box.Text)
                Type(box, ChrW(8))
                Assert.Equal("", box.Text)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub SalirAndEscCloseTheWindow()
        Using clicked As Form1 = Shown(), escaped As Form1 = Shown()
            clicked.btnSalir.PerformClick()
            Assert.True(clicked.IsDisposed)
            Dim escape = Message.Create(escaped.txtRazonSocial.Handle, &H100, New IntPtr(Keys.Escape), IntPtr.Zero)
            ' &H100 is WM_KEYDOWN. Sending Escape through PreProcessMessage lets the form's key
            ' handling see it as a real key press would.
            escaped.txtRazonSocial.PreProcessMessage(escape)
            Assert.True(escaped.IsDisposed)
        End Using
    End Sub
End Class
