Imports System.IO
Imports InfoSystem
Imports Mono.Data.Sqlite

''' <summary>
''' Makes Adressen.mdb in the program's folder (the test output folder) from the shipped schema
''' plus the tests' own rows, and starts the program's windows as the program does.
''' </summary>
Friend Module TestData
    Friend ReadOnly Ordner As String = Global.InfoSystem.My.MyProject.Application.Info.DirectoryPath

    Friend Sub NeueDatenbank()
        File.Delete(Path.Combine(Ordner, "Adressen.mdb"))
        Ausfuehren(File.ReadAllText(Path.Combine(Ordner, "Adressen.sql")) & File.ReadAllText(Path.Combine(Ordner, "TestData.sql")))
    End Sub

    ''' <summary>Runs SQL on the program's database, as another user of the file would.</summary>
    Friend Sub Ausfuehren(ByVal sql As String)
        Using conn As New SqliteConnection("Data Source=" & Path.Combine(Ordner, "Adressen.mdb"))
            conn.Open()
            Using cmd As New SqliteCommand(sql, conn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>A fresh database, plus the rows of sql, and the main window, which opens the customer window.</summary>
    Friend Function Starte(Optional ByVal sql As String = Nothing) As FrmKundenverwaltung
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            f.Close()
            f.Dispose()
        Next
        NeueDatenbank()
        If sql IsNot Nothing Then Ausfuehren(sql)
        ' The program's shared objects as a fresh start has them.
        Kundenstamm = New CKunden
        APartner = New CAnsprechpartner
        KdInfo = New CKundeninfo
        Verfolg = New CFaktura
        Positionen = New CPositionsdaten
        Global.InfoSystem.My.MyProject.Forms.MDIStart.Show()
        Return CType(Global.InfoSystem.My.MyProject.Forms.MDIStart.MdiChildren(0), FrmKundenverwaltung)
    End Function

    ''' <summary>Runs a step and returns how many message boxes it showed; each is closed, so the test goes on.</summary>
    Friend Function Meldungen(ByVal schritt As Action) As Integer
        Using uhr As New Timer With {.Interval = 100}
            AddHandler uhr.Tick, Sub()
                                     For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToArray()
                                         Meldungen += 1
                                         f.Close()
                                     Next
                                 End Sub
            uhr.Start()
            schritt()
        End Using
    End Function
End Module
