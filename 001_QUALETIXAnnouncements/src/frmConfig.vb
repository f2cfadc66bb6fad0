Public Class frmConfig
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        utils.config.IP = Me.txtConfigIPName.Text
        ' The port field is an Integer, so empty or non-numeric text throws here and nothing gets
        ' saved.
        utils.config.port = Me.txtConfigPort.Text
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
