Option Compare Text

Imports System.IO
Imports System.Text.Encoding
Imports System.Xml
Imports System.Xml.Linq

Module utils
    Structure _config
        Dim IP As String
        Dim port As Integer
    End Structure

    Dim cfgFile As String = currentDir() & "\config.xml"

    Public config As _config

    Sub Main()
        loadConfig()
        Application.Run(New frmConfig)
    End Sub

    Public Function currentDir() As String
        Return Application.StartupPath
    End Function

    Public Sub loadConfig()
        Try
            If File.Exists(cfgFile) Then
                Dim xml = XDocument.Load(cfgFile)
                config.IP = CType(xml.Element("config").Element("server").Element("IP"), String)
                ' If the port element is absent, the Integer conversion throws, and the catch
                ' resets both fields to defaults.
                config.port = CType(xml.Element("config").Element("server").Element("port"), Integer)
            Else
                config.IP = "127.0.0.1"
                config.port = 9393
            End If
        Catch ex As Exception
            config.IP = "127.0.0.1"
            config.port = 9393
        End Try
    End Sub

    Public Function validIP(address As String) As Boolean
        Try
            Dim regexPattern As String = "^(([0-9]|[1-9][0-9]|1[0-9]{2}|2[0-4][0-9]|25[0-4])\.){3}([0-9]|[1-9][0-9]|1[0-9]{2}|2[0-4][0-9]|25[0-4]):[0-9]{4}$"
            If (IsNothing(address) Or address = "") Then
                config.IP = "127.0.0.1"
                config.port = 9393
            End If
            ' A Nothing address makes IsMatch throw, so the catch returns False.
            Return Regex.IsMatch(address, regexPattern)
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Sub saveConfig(config As _config)
        Dim x As Xml.Linq.XElement = New XElement("config",
                                                     New XElement("server",
                                                                    New XElement("IP", config.IP),
                                                                    New XElement("port", config.port)))
        ' Replaces the whole file, using the config/server nesting that loadConfig reads.
        File.WriteAllText(cfgFile, x.ToString)
    End Sub
End Module
