Imports System.Diagnostics
Imports System.Drawing
Imports System.IO.Ports
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports HyperTerminal_CM
Imports Xunit

' The jobs as a user does them: the program's own start and default form instances, the dialog
' opened from the main window's menu, the serial-port stand-in (stubs/serial-port) picked by name.
Public Class FormsTests
    ''' <summary>
    ''' The port name is read once from the environment. PickStubPort fails the test when it is null
    ''' or empty, and the connect tests select it and also pass it to stty.
    ''' </summary>
    Private Shared ReadOnly StubPort As String = Environment.GetEnvironmentVariable("SERIAL_STUB_PORT")

    ' Each test runs on a thread of its own, so it gets fresh default form instances.
    Private Shared Sub OnUiThread(body As Action)
        ' The thread's closure sets this, so an exception thrown by body is carried back to the
        ' calling thread instead of escaping on the worker thread.
        Dim failure As Exception = Nothing
        Dim ui As New Thread(Sub()
                                 Try
                                     body()
                                 Catch ex As Exception
                                     failure = ex
                                 Finally
                                     ' Cleanup runs whether body passed or failed. It takes this
                                     ' thread's default main form, closes its port if it is open,
                                     ' then closes every open form, so the next test starts with
                                     ' the port closed.
                                     Dim main = Global.HyperTerminal_CM.My.MyProject.Forms.HyperTerminal_CM_
                                     If main.sp1.IsOpen Then main.sp1.Close()
                                     ' ToList copies the collection first, because closing a form
                                     ' removes it from Application.OpenForms while the loop is
                                     ' walking it.
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                         f.Close()
                                     Next
                                 End Try
                             End Sub)
        ' Windows Forms controls and the modal message box need a single-threaded apartment. Join
        ' blocks the test until body and cleanup have both finished.
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ui.Join()
        ' ExceptionDispatchInfo rethrows the captured exception with its original stack trace, so
        ' xUnit reports the real assertion failure and where it happened.
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ' Shows the main window, opens the dialog from its menu and returns both.
    Private Shared Function OpenDialog() As (Main As HyperTerminal_CM_, Dialog As Port_Configuration)
        Dim main = Global.HyperTerminal_CM.My.MyProject.Forms.HyperTerminal_CM_
        main.Show()
        ' The menu handler calls Port_Configuration.Show() on the default instance. The dialog is
        ' therefore read only after the click, and the returned value is that same instance.
        main.PortConfigurationToolStripMenuItem.PerformClick()
        Return (main, Global.HyperTerminal_CM.My.MyProject.Forms.Port_Configuration)
    End Function

    Private Shared Sub PickStubPort(dialog As Port_Configuration)
        ' This message is shown when SERIAL_STUB_PORT is unset. The Contains check proves the
        ' dialog actually listed the port before it is selected by value.
        Assert.False(String.IsNullOrEmpty(StubPort), "run the tests through stubs/serial-port")
        Assert.Contains(StubPort, dialog.cb_ports.Items.Cast(Of String))
        dialog.cb_ports.SelectedItem = StubPort
    End Sub

    ' The status bar's setting labels, in their order on the bar.
    Private Shared Function SettingTexts(main As HyperTerminal_CM_) As String()
        ' The order matches the expected arrays in AssertDisconnected and
        ' ConnectOpensPortWithChosenSettings: baud, data bits, parity, port, stop bits, flow
        ' control.
        Return {main.ToolStripStatusLabel2.Text, main.ToolStripStatusLabel5.Text, main.ToolStripStatusLabel7.Text,
                main.ToolStripStatusLabel9.Text, main.ToolStripStatusLabel11.Text, main.ToolStripStatusLabel14.Text}
    End Function

    Private Shared Sub AssertDisconnected(main As HyperTerminal_CM_)
        ' The disconnected state is red text, an image on the label, and every setting label with
        ' empty brackets.
        Assert.Equal("Disconnected", main.ToolStripStatusLabel1.Text)
        Assert.Equal(Color.FromArgb(255, 0, 0), main.ToolStripStatusLabel1.ForeColor)
        Assert.NotNull(main.ToolStripStatusLabel1.Image)
        Assert.Equal({"BaudRate: []", "Data Bits: []", "Parity: []", "Port: []", "Stop Bits: []", "Flow Control: []"}, SettingTexts(main))
    End Sub

    <Fact>
    Public Sub StartShowsMainWindowDisconnected()
        OnUiThread(Sub()
                       ' Startup is reproduced by creating the application object and invoking its
                       ' non-public OnCreateMainForm through reflection. The protected MainForm
                       ' property is then read to get the window it chose.
                       Dim app As New Global.HyperTerminal_CM.My.MyApplication()
                       Dim flags = BindingFlags.Instance Or BindingFlags.NonPublic
                       GetType(Global.HyperTerminal_CM.My.MyApplication).GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
                       Dim main = CType(app.GetType().GetProperty("MainForm", flags).GetValue(app), HyperTerminal_CM_)
                       main.Show()
                       Assert.True(main.Visible)
                       AssertDisconnected(main)
                   End Sub)
    End Sub

    <Fact>
    Public Sub DialogFromMenuListsPortsAndSelectsDefaults()
        OnUiThread(Sub()
                       Dim dialog = OpenDialog().Dialog
                       Assert.True(dialog.Visible)
                       ' The list must equal the system's port names in the same order, with the
                       ' first entry selected.
                       Assert.Equal(SerialPort.GetPortNames(), dialog.cb_ports.Items.Cast(Of String).ToArray())
                       Assert.Equal(0, dialog.cb_ports.SelectedIndex)
                       ' The expected defaults are in the order baud, data bits, parity, stop
                       ' bits, handshake.
                       Assert.Equal({"9600", "8", "None", "One", "None"},
                                    {dialog.cb_baud.Text, dialog.cb_data.Text, dialog.cb_parity.Text, dialog.cb_stop.Text, dialog.cb_hands.Text})
                       Assert.True(dialog.btn_ports.Enabled)
                       Assert.False(dialog.btn_disc.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ConnectOpensPortWithChosenSettings()
        OnUiThread(Sub()
                       Dim opened = OpenDialog()
                       Dim main = opened.Main, dialog = opened.Dialog
                       PickStubPort(dialog)
                       ' Every combo gets a non-default value, so the checks on sp1 and on the
                       ' status bar prove the choices were applied and not just left at their
                       ' defaults.
                       dialog.cb_baud.SelectedItem = "19200"
                       dialog.cb_data.SelectedItem = "7"
                       dialog.cb_parity.SelectedItem = "Even"
                       dialog.cb_stop.SelectedItem = "Two"
                       dialog.cb_hands.SelectedItem = "RequestToSend"
                       dialog.btn_ports.PerformClick()

                       Assert.True(main.sp1.IsOpen)
                       Assert.True(main.comOpen)
                       ' Baud rate is not compared on sp1 here. It is checked on the status bar
                       ' and, below, by the device itself.
                       Assert.Equal({"7", "Even", "Two", "RequestToSend"},
                                    {main.sp1.DataBits.ToString(), main.sp1.Parity.ToString(), main.sp1.StopBits.ToString(), main.sp1.Handshake.ToString()})
                       Assert.False(dialog.btn_ports.Enabled)
                       Assert.True(dialog.btn_disc.Enabled)
                       Assert.Equal("Connected", main.ToolStripStatusLabel1.Text)
                       ' The colour is green, in place of the red expected by AssertDisconnected.
                       Assert.Equal(Color.FromArgb(0, 192, 0), main.ToolStripStatusLabel1.ForeColor)
                       Assert.Equal({"BaudRate: [19200]", "Data Bits: [7]", "Parity: [Even]", "Port: [" & StubPort & "]", "Stop Bits: [Two]", "Flow Control: [RequestToSend]"},
                                    SettingTexts(main))

                       ' The device itself reports the baud rate, the stop bits and the flow control.
                       Dim stty = Process.Start(New ProcessStartInfo("stty", "-F " & StubPort & " -a") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                       ' stty -a prints the device's current line settings. The leading space in "
                       ' cstopb" and " crtscts" avoids matching "-cstopb" or "-crtscts", which
                       ' stty prints when a flag is off. These flags mean two stop bits and
                       ' RTS/CTS flow control.
                       Dim settings = stty.StandardOutput.ReadToEnd()
                       Assert.Contains("speed 19200 baud", settings)
                       Assert.Contains(" cstopb", settings)
                       Assert.Contains(" crtscts", settings)

                       ' Opened again while connected, the dialog offers only Disconnect.
                       dialog.Close()
                       Dim again = OpenDialog().Dialog
                       ' Closing the dialog disposes the default instance, so the menu creates a
                       ' new one. That new instance must still reflect the connected state.
                       Assert.NotSame(dialog, again)
                       Assert.False(again.btn_ports.Enabled)
                       Assert.True(again.btn_disc.Enabled)
                   End Sub)
    End Sub

    <Fact>
    Public Sub DisconnectClosesPortAndClearsStatusBar()
        OnUiThread(Sub()
                       Dim opened = OpenDialog()
                       Dim main = opened.Main, dialog = opened.Dialog
                       PickStubPort(dialog)
                       dialog.btn_ports.PerformClick()
                       ' The test connects first, so Disconnect has an open port to close.
                       Assert.True(main.comOpen)

                       dialog.btn_disc.PerformClick()
                       Assert.False(main.sp1.IsOpen)
                       Assert.False(main.comOpen)
                       Assert.True(dialog.btn_ports.Enabled)
                       Assert.False(dialog.btn_disc.Enabled)
                       ' After Disconnect the status bar returns to exactly the state checked at
                       ' startup.
                       AssertDisconnected(main)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ConnectRefusedByDeviceShowsErrorAndStaysDisconnected()
        OnUiThread(Sub()
                       Dim opened = OpenDialog()
                       Dim main = opened.Main, dialog = opened.Dialog
                       PickStubPort(dialog)
                       ' This baud rate is expected to be refused when the port opens, so Connect
                       ' must fail.
                       dialog.cb_baud.SelectedItem = "7200"
                       ' The error's message box is modal: a timer in its message loop reads and closes it.
                       Dim shown As String = Nothing
                       ' A Windows Forms timer ticks through the UI thread's message loop. The
                       ' modal box keeps that loop pumping while PerformClick is blocked inside
                       ' it. Every 200 ms the timer looks for open forms whose type name contains
                       ' MessageBox.
                       Dim closer As New Windows.Forms.Timer With {.Interval = 200}
                       AddHandler closer.Tick, Sub()
                                                   For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name.Contains("MessageBox")).ToList()
                                                       ' The texts of the box's controls are joined, so
                                                       ' shown stays Nothing unless a box was found and
                                                       ' closed.
                                                       shown = String.Join(" ", box.Controls.Cast(Of Control).Select(Function(c) c.Text))
                                                       box.Close()
                                                   Next
                                               End Sub
                       closer.Start()
                       ' This call returns only after the timer has closed the error box.
                       dialog.btn_ports.PerformClick()

                       Assert.NotNull(shown)
                       Assert.False(main.sp1.IsOpen)
                       Assert.False(main.comOpen)
                       Assert.True(dialog.btn_ports.Enabled)
                       Assert.False(dialog.btn_disc.Enabled)
                       AssertDisconnected(main)

                       ' A computer with no serial port leaves the list empty: Connect reports that too.
                       shown = Nothing
                       ' With the list empty no port is selected, which matches a machine without
                       ' serial ports.
                       dialog.cb_ports.Items.Clear()
                       dialog.btn_ports.PerformClick()
                       ' The timer is stopped only after the second box has been handled, so it
                       ' stays active through both failing connects.
                       closer.Stop()
                       Assert.NotNull(shown)
                       Assert.False(main.comOpen)
                       AssertDisconnected(main)
                   End Sub)
    End Sub
End Class
