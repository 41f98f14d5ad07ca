<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Port_Configuration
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Port_Configuration))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cb_hands = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cb_stop = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cb_parity = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cb_data = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cb_ports = New System.Windows.Forms.ComboBox()
        Me.btn_ports = New System.Windows.Forms.Button()
        Me.cb_baud = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn_disc = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.cb_hands)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.cb_stop)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cb_parity)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cb_data)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.cb_ports)
        Me.GroupBox1.Controls.Add(Me.btn_ports)
        Me.GroupBox1.Controls.Add(Me.cb_baud)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.SlateGray
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(330, 247)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Serial Port Set-Up"
        '
        'cb_hands
        '
        Me.cb_hands.BackColor = System.Drawing.SystemColors.Info
        Me.cb_hands.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_hands.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_hands.ForeColor = System.Drawing.Color.Black
        Me.cb_hands.FormattingEnabled = True
        Me.cb_hands.Items.AddRange(New Object() {"None", "XOnXOff", "RequestToSend", "RequestToSendXOnXoff"})
        Me.cb_hands.Location = New System.Drawing.Point(126, 205)
        Me.cb_hands.Name = "cb_hands"
        Me.cb_hands.Size = New System.Drawing.Size(179, 28)
        Me.cb_hands.TabIndex = 16
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label5.Location = New System.Drawing.Point(28, 211)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 16)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Flow Control:"
        '
        'cb_stop
        '
        Me.cb_stop.BackColor = System.Drawing.SystemColors.Info
        Me.cb_stop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_stop.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_stop.ForeColor = System.Drawing.Color.Black
        Me.cb_stop.FormattingEnabled = True
        Me.cb_stop.Items.AddRange(New Object() {"One", "Two", "OnePointFive"})
        Me.cb_stop.Location = New System.Drawing.Point(126, 171)
        Me.cb_stop.Name = "cb_stop"
        Me.cb_stop.Size = New System.Drawing.Size(179, 28)
        Me.cb_stop.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label4.Location = New System.Drawing.Point(51, 177)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 16)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Stop Bits:"
        '
        'cb_parity
        '
        Me.cb_parity.BackColor = System.Drawing.SystemColors.Info
        Me.cb_parity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_parity.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_parity.ForeColor = System.Drawing.Color.Black
        Me.cb_parity.FormattingEnabled = True
        Me.cb_parity.Items.AddRange(New Object() {"None", "Odd", "Even", "Mark", "Space"})
        Me.cb_parity.Location = New System.Drawing.Point(126, 137)
        Me.cb_parity.Name = "cb_parity"
        Me.cb_parity.Size = New System.Drawing.Size(179, 28)
        Me.cb_parity.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3.Location = New System.Drawing.Point(73, 143)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 16)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Parity:"
        '
        'cb_data
        '
        Me.cb_data.BackColor = System.Drawing.SystemColors.Info
        Me.cb_data.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_data.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_data.ForeColor = System.Drawing.Color.Black
        Me.cb_data.FormattingEnabled = True
        Me.cb_data.Items.AddRange(New Object() {"5", "6", "7", "8"})
        Me.cb_data.Location = New System.Drawing.Point(126, 103)
        Me.cb_data.Name = "cb_data"
        Me.cb_data.Size = New System.Drawing.Size(179, 28)
        Me.cb_data.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label6.Location = New System.Drawing.Point(50, 109)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 16)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Data Bits:"
        '
        'cb_ports
        '
        Me.cb_ports.BackColor = System.Drawing.SystemColors.Info
        Me.cb_ports.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_ports.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_ports.ForeColor = System.Drawing.Color.Black
        Me.cb_ports.FormattingEnabled = True
        Me.cb_ports.Location = New System.Drawing.Point(126, 35)
        Me.cb_ports.Name = "cb_ports"
        Me.cb_ports.Size = New System.Drawing.Size(98, 28)
        Me.cb_ports.TabIndex = 3
        '
        'btn_ports
        '
        Me.btn_ports.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btn_ports.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_ports.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.btn_ports.Location = New System.Drawing.Point(230, 35)
        Me.btn_ports.Name = "btn_ports"
        Me.btn_ports.Size = New System.Drawing.Size(75, 28)
        Me.btn_ports.TabIndex = 4
        Me.btn_ports.Text = "Connect"
        Me.btn_ports.UseVisualStyleBackColor = False
        '
        'cb_baud
        '
        Me.cb_baud.BackColor = System.Drawing.SystemColors.Info
        Me.cb_baud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cb_baud.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cb_baud.ForeColor = System.Drawing.Color.Black
        Me.cb_baud.FormattingEnabled = True
        Me.cb_baud.Items.AddRange(New Object() {"300", "600", "1200", "1800", "2400", "7200", "9600", "14400", "19200", "38400", "57600", "115200", "230400", "460800", "921600"})
        Me.cb_baud.Location = New System.Drawing.Point(126, 69)
        Me.cb_baud.Name = "cb_baud"
        Me.cb_baud.Size = New System.Drawing.Size(179, 28)
        Me.cb_baud.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label1.Location = New System.Drawing.Point(85, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Port:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label2.Location = New System.Drawing.Point(3, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 16)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Bits per Second:"
        '
        'btn_disc
        '
        Me.btn_disc.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_disc.Enabled = False
        Me.btn_disc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_disc.ForeColor = System.Drawing.Color.Lime
        Me.btn_disc.Location = New System.Drawing.Point(12, 265)
        Me.btn_disc.Name = "btn_disc"
        Me.btn_disc.Size = New System.Drawing.Size(330, 30)
        Me.btn_disc.TabIndex = 13
        Me.btn_disc.Text = "Disconnect"
        Me.btn_disc.UseVisualStyleBackColor = False
        '
        'Port_Configuration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(355, 297)
        Me.Controls.Add(Me.btn_disc)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(371, 335)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(371, 335)
        Me.Name = "Port_Configuration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Port_Configuration"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cb_hands As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cb_stop As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cb_parity As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cb_data As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cb_ports As System.Windows.Forms.ComboBox
    Friend WithEvents btn_ports As System.Windows.Forms.Button
    Friend WithEvents cb_baud As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn_disc As System.Windows.Forms.Button
End Class
