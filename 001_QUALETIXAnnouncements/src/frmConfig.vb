Public Class frmConfig
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' The port field is an Integer: empty or non-numeric text keeps the dialog open to correct it.
        Dim port As Integer
        If Not Integer.TryParse(Me.txtConfigPort.Text, port) Then
            Me.txtConfigPort.Focus()
            Me.txtConfigPort.SelectAll()
            Return
        End If
        utils.config.IP = Me.txtConfigIPName.Text
        utils.config.port = port
        utils.saveConfig(utils.config)
        ' Reload so the shared config matches what the file now holds.
        utils.loadConfig()
        Me.Close()
    End Sub

    Private Sub frmConfig_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.txtConfigIPName.Text = utils.config.IP
        Me.txtConfigPort.Text = utils.config.port
    End Sub
End Class
