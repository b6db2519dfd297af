Public Class LadenTests

    <Fact>
    Public Sub Geliefertes_Markisen_xml_laedt_fuenfzehn_Typen()
        Ordner()
        Dim b As New Berechnung.clsBerechnungen
        Assert.False(b.Fehler)
        Dim Typen As New HashSet(Of Integer)
        For i As Integer = 1 To b.AnzMarSaetze
            Typen.Add(b.Markisenarten(i).Markisennr)
        Next
        Assert.Equal(Enumerable.Range(1, 15), Typen.OrderBy(Function(x) x))
    End Sub

    <Fact>
    Public Sub Geaenderte_Datei_wird_abgewiesen()
        Ordner(Ändern:=Function(s) s.Replace("<Preis>30<", "<Preis>31<"))
        Using m As New Meldungen
            Dim b As New Berechnung.clsBerechnungen
            Assert.True(b.Fehler)
            Assert.Equal({"Datentabelle wurde verändert !"}, m.Texte)
        End Using
    End Sub

End Class
