Public Class HyperTerminal_CM_
    'True while sp1 is open; the port configuration form reads and sets it
    Public comOpen As Boolean

    'Opens the port configuration form
    Private Sub PortConfigurationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PortConfigurationToolStripMenuItem.Click
        Port_Configuration.Show()
    End Sub
End Class
