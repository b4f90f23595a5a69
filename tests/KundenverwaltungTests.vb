Imports InfoSystem

Public Class KundenverwaltungTests
    <Fact>
    Public Sub Start_ZeigtErstenNichtAusgeblendetenKunden()
        Dim kv As FrmKundenverwaltung = Starte()
        Assert.Equal("Alpha Maschinenbau", kv.TxtFirma.Text)
        Assert.Equal("1 " & aDGVSucheKunden(67, nSprache) & " 5", kv.LblDatensatzNr.Text)
        Assert.Equal({"Albers", "Meier"}, kv.DGVAnsprechpartner.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("NAME").Value)))
        Assert.Equal({"Anruf", "Besuch"}, kv.DGVKundeninfo.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("Kategorie").Value)))
    End Sub
End Class
