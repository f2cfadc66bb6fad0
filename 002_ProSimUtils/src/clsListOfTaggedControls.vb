' Recursively walks a parent control's descendants at construction and collects those with a
' non-empty Tag, returned by getList.
Option Compare Text

''' <summary>
''' Recherche les contrôles d'une form pour en faire une collection
''' </summary>
Public Class clsListOfTaggedControls
    Inherits List(Of Control)

    Private logsource As String = "SYSTEM"
    Private listcontrols As New List(Of Control)
    Public Sub New(parent As Control)
        FillList(parent)
    End Sub

    ''' <summary>
    ''' Depth-first, so a tagged control precedes its own descendants in the list.
    ''' </summary>
    Private Sub FillList(x As Control)
        Try
            For Each cn As Control In x.Controls
                If cn.Tag <> "" Then listcontrols.Add(cn)
                If cn.HasChildren Then FillList(cn)
            Next
        Catch ex As Exception
            ' An exception ends the walk and is logged as FATAL; controls already collected stay
            ' in the list.
            mySYS.log.addlog(ex.ToString, clsLog.Level.FATAL, logsource)
        End Try
    End Sub

    Public Function getList() As List(Of Control)
        Return listcontrols
    End Function

End Class
