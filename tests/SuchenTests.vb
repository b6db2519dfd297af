''' <summary>
''' Checks the search end to end against Befestigungskraefte. It covers the text "count letter /
''' price EUR", letters A–D for wall and E–H for ceiling brackets, the price per bracket row and the
''' force limit. It also covers a rejected projection, a given mounting with the n/K error and
''' Parameter_Reset, and a discount that also applies to the alternative.
''' </summary>
Public Class SuchenTests

    <Fact>
    Public Sub Suche_findet_Wand_und_Deckenkonsole_mit_Anzahl_Buchstabe_und_Preis()
        Ordner()
        Dim b As New Berechnung.clsBerechnungen
        Dim Kräfte As DataTable = Daten().Tables("Befestigungskraefte")
        For Each Decke In {False, True}
            Dim m = Markise(b, "SOLA", 3000, 2500, 1, 2, Decke)
            Assert.True(b.Konsole_suchen(m))
            Dim Teile = Regex.Match(m.Konsole, "^(\d)([A-H]) / (\d+) EUR")
            Assert.True(Teile.Success, m.Konsole)
            ' Asc("A") is 65, so A to H map to bracket numbers 1 to 8, and a number above 4 means
            ' a ceiling bracket.
            Dim Nr As Integer = Asc(Teile.Groups(2).Value) - 64
            Assert.Equal(Decke, Nr > 4)
            ' Each type has eight rows, so for example type 3 with letter B is row (3 − 1) × 8 + 2
            ' − 1 = 17.
            Dim Zeile As DataRow = Kräfte.Rows((m.Markisentyp.Markisennr - 1) * 8 + Nr - 1)
            Assert.Equal(CInt(Teile.Groups(1).Value) * Zeile("Preis"), m.Preis)
            Assert.Equal(CStr(m.Preis), Teile.Groups(3).Value)
            Assert.InRange(m.Fb, 1, 1.05 * CDbl(Zeile("B2")))
        Next
        Dim Zu_weit = Markise(b, "SOLA", 3000, 4500, 1, 2)
        Assert.True(b.Konsole_suchen(Zu_weit))
        Assert.Equal({"--", "Falscher Ausfall"}, {Zu_weit.Konsole, Zu_weit.Fehler})
    End Sub

    <Fact>
    Public Sub Pruefung_einer_gegebenen_Befestigung_bis_zum_Parameter_Reset()
        Ordner()
        Dim b As New Berechnung.clsBerechnungen
        Dim m = Markise(b, "VIVA", 4000, 3000, 2, 1)
        m.K = 1 : m.n = 4 : m.Ob = 0.11 : m.Ab = 0.02
        Assert.True(b.Konsole_suchen(m))
        Assert.Equal("--", m.Konsole)
        Assert.True(m.M > 0)
        Assert.Equal(m.M / (0.11 - 0.01) / 4 / 1, m.Fb, 6)
        Dim ohne_n = Markise(b, "VIVA", 4000, 3000, 2, 1)
        ' Danach is a copy taken before K, Ob and Ab are set, so its later failure comes from what
        ' the failed search left in b, which lasts until Parameter_Reset.
        Dim Danach = ohne_n
        ohne_n.K = 1 : ohne_n.Ob = 0.11 : ohne_n.Ab = 0.02
        Assert.False(b.Konsole_suchen(ohne_n))
        Assert.Equal("Parameterfehler n/K", ohne_n.Fehler)
        Assert.False(b.Konsole_suchen(Danach))
        b.Parameter_Reset(Danach)
        Assert.True(b.Konsole_suchen(Danach))
        Assert.NotEqual("--", Danach.Konsole)
    End Sub

    <Fact>
    Public Sub Konsole_zeigt_Preis_mit_Rabatt_auch_fuer_die_Alternative()
        Ordner()
        Dim b As New Berechnung.clsBerechnungen With {.Rabatt = 10}
        Dim m = Markise(b, "C2", 3000, 3000, 0, 1, Decke:=True)
        Assert.True(b.Konsole_suchen(m))
        ' 2 F at 46 EUR and 4 E at 34 EUR, each less 10 %.
        Assert.Equal(82.8, m.Preis, 6)
        ' 82,8 shows rounded as 83, and the alternative 4 × 34 × 0,9 = 122,4 shows as 122.
        Assert.Equal("2F / 83 EUR ; 4E / 122 EUR", m.Konsole)
    End Sub

End Class
