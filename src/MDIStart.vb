Public Class MDIStart

    Private Sub ShowNewForm(ByVal sender As Object, ByVal e As EventArgs)
        ' Create a new instance of the form to be created.
        Dim ChildForm As System.Windows.Forms.Form = New System.Windows.Forms.Form

    End Sub

    Private Sub MDIStart_Load(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs) Handles MyBase.Load

        ' Declared as Object, so the culture property is resolved late bound at run time.
        Dim appCulture As Object
        Try

            ' Initialisierung der besonderen Sprach-Array-Deklarationen 
            ' --------------------------------------------------------
            Call InitialisiereSprachModul()
            Call IniVerfolgSprache()

            ' Culture of the Application
            ' --------------------------
            appCulture = My.Application.Culture
            ' nSprache 0 means German, 1 English; every non-German culture falls back to English.
            If appCulture.TwoLetterISOLanguageName = "de" Then
                nSprache = 0
            Else
                nSprache = 1
            End If
            If nSprache = 0 Then
                Me.Text = "Kundeninfosystem"
            Else
                Me.Text = "Customer info system"

            End If

            ' The default instance, which FrmZoomKundeninfo writes the edited note back to.
            Dim newMDIChild As FrmKundenverwaltung = FrmKundenverwaltung
            ' Set the Parent Form of the Child window.
            newMDIChild.MdiParent = Me
            ' Display the new form.
            newMDIChild.Show()


        Catch expErr As Exception
            ' Any failure during startup shows its message, then End stops the whole application.
            MsgBox(expErr.Message)
            End
        End Try
    End Sub
End Class
