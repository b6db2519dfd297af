Public Class SuchenTests

    <Fact>
    Public Sub Konsole_zeigt_Preis_mit_Rabatt_auch_fuer_die_Alternative()
        Ordner()
        Dim b As New Berechnung.clsBerechnungen With {.Rabatt = 10}
        Dim m = Markise(b, "C2", 3000, 3000, 0, 1, Decke:=True)
        Assert.True(b.Konsole_suchen(m))
        ' 2 F at 46 EUR and 4 E at 34 EUR, each less 10 %.
        Assert.Equal(82.8, m.Preis, 6)
        Assert.Equal("2F / 83 EUR ; 4E / 122 EUR", m.Konsole)
    End Sub

End Class
