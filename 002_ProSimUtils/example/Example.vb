''' <summary>
''' Lists the tagged controls of a small form: txtIP and txtPort sit in the tagged panel
''' pnlServer, lblTitle has no tag and is skipped.
''' </summary>
Module Example
    Sub Main()
        Dim frm As New Form
        Dim pnlServer As New Panel With {.Name = "pnlServer", .Tag = "server"}
        pnlServer.Controls.Add(New TextBox With {.Name = "txtIP", .Tag = "IP"})
        pnlServer.Controls.Add(New TextBox With {.Name = "txtPort", .Tag = "port"})
        frm.Controls.Add(New Label With {.Name = "lblTitle"})
        frm.Controls.Add(pnlServer)
        frm.Controls.Add(New Button With {.Name = "btnOK", .Tag = "OK"})
        For Each cn As Control In New ProSimUtils.clsListOfTaggedControls(frm).getList()
            Console.WriteLine(cn.Name)
        Next
    End Sub
End Module
