''' <summary>
''' On OK, copies this form's note text into the default customer-management form's note box, then
''' closes this form.
''' </summary>
Public Class FrmZoomKundeninfo

    Private Sub FrmZoomKundeninfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click


        FrmKundenverwaltung.TxtKundeninfo.Text = TxtKundeninfo.Text

        ' Forces an immediate repaint of the target box before this form closes.
        FrmKundenverwaltung.TxtKundeninfo.Refresh()
        Me.Close()

    End Sub
End Class
