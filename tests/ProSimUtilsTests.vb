''' <summary>
''' Checks clsListOfTaggedControls on small forms. Tagged controls come back in walk order, with a
''' tagged panel before its children, and untagged ones are skipped. A non-string Tag stops the walk
''' and writes a FATAL line through the shared log to the same log.txt path clsLog uses.
''' </summary>
Public Class ProSimUtilsTests
    Private ReadOnly logFile As String = Application.StartupPath & "\log.txt"

    <Fact>
    Public Sub ListsTaggedControlsParentFirstAndSkipsUntagged()
        Dim frm As New Form
        Dim pnl As New Panel With {.Tag = "panel"}
        Dim txt As New TextBox With {.Tag = "text"}
        pnl.Controls.Add(txt)
        frm.Controls.Add(New Label)
        frm.Controls.Add(pnl)
        Dim btn As New Button With {.Tag = "button"}
        frm.Controls.Add(btn)
        Assert.Equal(New Control() {pnl, txt, btn}, New clsListOfTaggedControls(frm).getList())
    End Sub

    <Fact>
    Public Sub NonStringTagEndsTheWalkAndLogsFatal()
        ' Deleting the file first means it holds only this test's line, and the Finally removes it
        ' again.
        File.Delete(logFile)
        Try
            Dim frm As New Form
            Dim btn As New Button With {.Tag = "button"}
            frm.Controls.Add(btn)
            frm.Controls.Add(New Label With {.Tag = 5})
            frm.Controls.Add(New TextBox With {.Tag = "text"})
            Assert.Equal(New Control() {btn}, New clsListOfTaggedControls(frm).getList())
            Dim line = File.ReadAllText(logFile)
            Assert.Contains(" FATAL SYSTEM ", line)
            Assert.Contains("InvalidCastException", line)
        Finally
            File.Delete(logFile)
        End Try
    End Sub
End Class
