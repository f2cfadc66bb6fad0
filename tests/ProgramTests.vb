<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ProgramTests
    Implements IDisposable

    ''' <summary>
    ''' Every test reads and writes this one config.xml, and the constructor and Dispose delete it
    ''' around each test, so each test starts with no file. The assembly attribute runs the tests
    ''' one at a time because they also share utils.config.
    ''' </summary>
    Private ReadOnly cfgFile As String = utils.currentDir() & "\config.xml"

    Public Sub New()
        File.Delete(cfgFile)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(cfgFile)
    End Sub

    ' Starts as Sub Main does: load the config, then show the dialog.
    Private Function start() As frmConfig
        utils.loadConfig()
        Dim frm As New frmConfig
        frm.Show()
        Return frm
    End Function

    <Fact>
    Public Sub StartShowsDefaultsThenTheSavedAddress()
        Dim frm = start()
        Assert.Equal("127.0.0.1", frm.txtConfigIPName.Text)
        Assert.Equal("9393", frm.txtConfigPort.Text)
        frm.Close()
        File.WriteAllText(cfgFile, "<config><server><IP>server</IP><port>8080</port></server></config>")
        frm = start()
        Assert.Equal("server", frm.txtConfigIPName.Text)
        Assert.Equal("8080", frm.txtConfigPort.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub OKSavesTheTypedAddressAndKeepsTheDialogForABadPort()
        Dim frm = start()
        frm.txtConfigIPName.Text = "10.0.0.5"
        frm.txtConfigPort.Text = "8080"
        ' A valid port makes OK write config.xml, update utils.config and dispose the form.
        frm.btnOK.PerformClick()
        Assert.True(frm.IsDisposed)
        Dim saved = XDocument.Load(cfgFile).Element("config").Element("server")
        Assert.Equal("10.0.0.5", saved.Element("IP").Value)
        Assert.Equal("8080", saved.Element("port").Value)
        Assert.Equal("10.0.0.5", utils.config.IP)
        Assert.Equal(8080, utils.config.port)

        Dim before = File.ReadAllText(cfgFile)
        frm = start()
        frm.txtConfigIPName.Text = "10.0.0.6"
        ' A port that is not a number keeps the dialog open and leaves both the file and
        ' utils.config.IP as the first save set them.
        frm.txtConfigPort.Text = "ab"
        frm.btnOK.PerformClick()
        Assert.False(frm.IsDisposed)
        Assert.Equal(before, File.ReadAllText(cfgFile))
        Assert.Equal("10.0.0.5", utils.config.IP)
        frm.Close()
    End Sub

    <Fact>
    Public Sub CancelClosesAndWritesNothing()
        Dim frm = start()
        frm.txtConfigIPName.Text = "10.0.0.5"
        frm.btnCancel.PerformClick()
        Assert.True(frm.IsDisposed)
        ' The constructor removed the file, so its absence shows that Cancel wrote nothing.
        Assert.False(File.Exists(cfgFile))
    End Sub

    <Fact>
    Public Sub LoadConfigFallsBackAsItsCommentsSay()
        File.WriteAllText(cfgFile, "<config><server><port>8080</port></server></config>")
        utils.loadConfig()
        ' A missing IP element leaves IP Nothing while the port is still read, but a bad port or
        ' malformed XML resets both to the defaults.
        Assert.Null(utils.config.IP)
        Assert.Equal(8080, utils.config.port)

        File.WriteAllText(cfgFile, "<config><server><IP>server</IP><port>x</port></server></config>")
        utils.loadConfig()
        Assert.Equal("127.0.0.1", utils.config.IP)
        Assert.Equal(9393, utils.config.port)

        utils.config.IP = "server"
        File.WriteAllText(cfgFile, "<config><server>")
        utils.loadConfig()
        Assert.Equal("127.0.0.1", utils.config.IP)
        Assert.Equal(9393, utils.config.port)
    End Sub

    <Fact>
    Public Sub ValidIPMatchesAddressWithPort()
        ' Only a dotted address with a port passes; a bare address or a host name does not.
        Assert.True(utils.validIP("192.168.0.10:9393"))
        Assert.False(utils.validIP("192.168.0.10"))
        Assert.False(utils.validIP("server:9393"))
        utils.config.IP = "server"
        utils.config.port = 8080
        ' An empty string fails and also puts the defaults back into utils.config, which the next
        ' two asserts check.
        Assert.False(utils.validIP(""))
        Assert.Equal("127.0.0.1", utils.config.IP)
        Assert.Equal(9393, utils.config.port)
        Assert.False(utils.validIP(Nothing))
    End Sub
End Class
