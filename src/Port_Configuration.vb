Public Class Port_Configuration
    'Gets the available ports on the computer
    Sub GetSerialPortNames()

        ' Get a list of serial port names.
        Try
            Dim Port As String
            'If there are any available serial ports on the computer
            If My.Computer.Ports.SerialPortNames.Count <> 0 Then
                'Loop throught the list
                For Each Port In My.Computer.Ports.SerialPortNames
                    'Add the port names to the combobox
                    cb_ports.Items.Add(Port)
                Next
            End If
        Catch ex As Exception
            'If there was an error tell the user
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Selections are reset to these defaults on every load, so they need not match the settings of
    ''' a port that is already open.
    ''' </summary>
    Private Sub Port_Configuration_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Get/update the available serial ports
        GetSerialPortNames()
        'If the number of available ports is not equal to 0
        If My.Computer.Ports.SerialPortNames.Count <> 0 Then
            'set the selected port to the first port in the list
            cb_ports.SelectedItem = cb_ports.Items(0)
        End If

        'If there is already a port opened
        If HyperTerminal_CM_.comOpen Then
            'Disable the connect button
            btn_ports.Enabled = False
            'Enable the disconnect button
            btn_disc.Enabled = True
        End If

        'Set the combo boxes to the selected configurations
        cb_baud.SelectedItem = cb_baud.Items(6)
        ' Index 3 is "8". Connect passes the selected string to DataBits and BaudRate through
        ' implicit conversion, so items must stay numeric text.
        cb_data.SelectedItem = cb_data.Items(3)
        ' Parity item order must stay None, Odd, Even, Mark, Space, because connect assigns
        ' SelectedIndex straight to Parity (0 None through 4 Space).
        cb_parity.SelectedItem = cb_parity.Items(0)
        ' Connect sets StopBits to SelectedIndex + 1, so index 0 gives One (1), 1 gives Two (2)
        ' and 2 gives OnePointFive (3). The item order must not change.
        cb_stop.SelectedItem = cb_stop.Items(0)
        ' Flow control item order matches the Handshake values 0 to 3, which connect assigns by
        ' SelectedIndex.
        cb_hands.SelectedItem = cb_hands.Items(0)
    End Sub
    'When the connect button on the port configuration form is clicked
    Private Sub btn_ports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ports.Click
        'if the serial port is currently closed
        If Not HyperTerminal_CM_.sp1.IsOpen Then
            'start a try statement that tries to set up and open the serial port
            Try
                'Set the serial port to the user chosen options
                'set the port name
                HyperTerminal_CM_.sp1.PortName = cb_ports.SelectedItem
                'set the baudrate
                HyperTerminal_CM_.sp1.BaudRate = cb_baud.SelectedItem
                'set the stopbits
                HyperTerminal_CM_.sp1.StopBits = cb_stop.SelectedIndex + 1
                'set the parity
                HyperTerminal_CM_.sp1.Parity = cb_parity.SelectedIndex
                'set the data bits
                HyperTerminal_CM_.sp1.DataBits = cb_data.SelectedItem
                'set the handshake data
                HyperTerminal_CM_.sp1.Handshake = cb_hands.SelectedIndex
                'open the serial port
                HyperTerminal_CM_.sp1.Open()
                'once the com port is opened set the comopen boolean on the main form accordingly
                HyperTerminal_CM_.comOpen = HyperTerminal_CM_.sp1.IsOpen
                'enable/disable buttons on this form accordingly
                btn_disc.Enabled = True
                ' Buttons switch only when Open did not throw, so a failed open leaves Connect
                ' enabled for a retry.
                btn_ports.Enabled = False
                'catch any errors that may arrise during the connection or opening of the COM port
            Catch ex As Exception
                'if there are errors set the comOpen boolean to false (unopen)
                HyperTerminal_CM_.comOpen = False
                'give the user details of the error
                MsgBox(ex.Message)

            End Try
        End If
        'Change the status bar items on the main form to reflect what has been done on the configuration form
        If HyperTerminal_CM_.sp1.IsOpen Then
            ' The labels copy the dialog's selections, which are what sp1 was just configured
            ' with.
            HyperTerminal_CM_.ToolStripStatusLabel1.ForeColor = Color.FromArgb(0, 192, 0)
            HyperTerminal_CM_.ToolStripStatusLabel1.Text = "Connected"
            HyperTerminal_CM_.ToolStripStatusLabel1.Image = My.Resources.Resources.Check
            HyperTerminal_CM_.ToolStripStatusLabel2.Text = "BaudRate: [" & cb_baud.SelectedItem.ToString() & "]"
            HyperTerminal_CM_.ToolStripStatusLabel5.Text = "Data Bits: [" & cb_data.SelectedItem.ToString() & "]"
            HyperTerminal_CM_.ToolStripStatusLabel7.Text = "Parity: [" & cb_parity.SelectedItem.ToString() & "]"
            HyperTerminal_CM_.ToolStripStatusLabel9.Text = "Port: [" & cb_ports.SelectedItem.ToString() & "]"
            HyperTerminal_CM_.ToolStripStatusLabel11.Text = "Stop Bits: [" & cb_stop.SelectedItem.ToString() & "]"
            HyperTerminal_CM_.ToolStripStatusLabel14.Text = "Flow Control: [" & cb_hands.SelectedItem.ToString() & "]"
        End If
    End Sub
    'function to close COM port
    Private Sub btn_disc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_disc.Click
        'if COM port is open
        If HyperTerminal_CM_.sp1.IsOpen Then
            'start try statement that trys to close the COM port
            Try
                'close the COM port
                HyperTerminal_CM_.sp1.Close()
                'set the open com boolean in the main form to false (COM Closed)
                HyperTerminal_CM_.comOpen = HyperTerminal_CM_.sp1.IsOpen
                'set the enable feature on the ports and disconnect buttons on this form accordingly
                btn_ports.Enabled = True
                ' Buttons switch only when Close succeeded. On an error comOpen is forced True and
                ' Disconnect stays enabled.
                btn_disc.Enabled = False
                'catch any errors that arrise due to the close of the COM port
            Catch ex As Exception
                'set the open COM boolean in the main form to true (COM not closed)
                HyperTerminal_CM_.comOpen = True
                'give the user details of the error
                MsgBox(ex.Message)
            End Try
        End If
        'Change the status bar items on the main form to reflect what has been done on the configuration form
        If Not HyperTerminal_CM_.sp1.IsOpen Then
            ' This also runs when the port was already closed. Empty brackets show that no setting
            ' is active.
            HyperTerminal_CM_.ToolStripStatusLabel1.ForeColor = Color.FromArgb(255, 0, 0)
            HyperTerminal_CM_.ToolStripStatusLabel1.Text = "Disconnected"
            HyperTerminal_CM_.ToolStripStatusLabel1.Image = My.Resources.Resources.Xicon
            HyperTerminal_CM_.ToolStripStatusLabel2.Text = "BaudRate: []"
            HyperTerminal_CM_.ToolStripStatusLabel5.Text = "Data Bits: []"
            HyperTerminal_CM_.ToolStripStatusLabel7.Text = "Parity: []"
            HyperTerminal_CM_.ToolStripStatusLabel9.Text = "Port: []"
            HyperTerminal_CM_.ToolStripStatusLabel11.Text = "Stop Bits: []"
            HyperTerminal_CM_.ToolStripStatusLabel14.Text = "Flow Control: []"
        End If
    End Sub
End Class
