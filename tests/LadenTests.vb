''' <summary>
''' Checks what the constructor loads. Each test first calls Ordner, so a new instance reads its own
''' copy of Markisen.xml from the current directory, and Meldungen closes and records any message
''' boxes it shows. The shipped file must give types 1 to 15 without error, while a file changed by
''' one character or a missing file must set Fehler with the matching message. The type list must
''' match the file's rows and the count of B-digit columns, and show_Version must show one message
''' while has_new_Version(True) returns the same values without another.
''' </summary>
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
    Public Sub Um_ein_Zeichen_geaenderte_Datei_wird_abgewiesen()
        ' The edit turns the first "<Preis>30<" into "<Preis>31<": IndexOf plus 8 is the position
        ' of the 0, which the "1" replaces.
        Ordner(Ändern:=Function(s) s.Substring(0, s.IndexOf("<Preis>30<") + 8) & "1" & s.Substring(s.IndexOf("<Preis>30<") + 9))
        Using m As New Meldungen
            Dim b As New Berechnung.clsBerechnungen
            Assert.True(b.Fehler)
            Assert.Equal({"Datentabelle wurde verändert !"}, m.Texte)
            Assert.Equal(0, b.AnzMarSaetze)
        End Using
    End Sub

    <Fact>
    Public Sub Ordner_ohne_Datei_gibt_den_Lesefehler()
        Ordner(mit_Datei:=False)
        Using m As New Meldungen
            Dim b As New Berechnung.clsBerechnungen
            Assert.True(b.Fehler)
            Assert.StartsWith("Fehler beim Lesen der Parametertabelle ! :", Assert.Single(m.Texte))
        End Using
    End Sub

    <Fact>
    Public Sub Liste_stimmt_mit_der_Datei_ueberein()
        Ordner()
        Dim b As New Berechnung.clsBerechnungen
        Dim Datei As DataSet = Daten()
        Dim Typen As DataTable = Datei.Tables("Markisentypen")
        ' The type list holds one row fewer than the table, so the table's last row is not read as
        ' a type.
        Assert.Equal(Typen.Rows.Count - 1, b.AnzMarSaetze)
        For i As Integer = 1 To b.AnzMarSaetze
            Dim Zeile As DataRow = Typen.Rows(i - 1)
            Dim Typ = b.Markisenarten(i)
            Assert.Equal({Zeile("Markisennr"), Zeile("Bezeichnung"), Zeile("Amin"), Zeile("Bmin"), CInt(Zeile("Bmax"))}, {Typ.Markisennr, Typ.Bezeichnung, Typ.Amin, Typ.Bmin, Typ.Bmax})
        Next
        Assert.Equal(Datei.Tables("Befestigungskraefte").Columns.Cast(Of DataColumn).Count(Function(c) c.ColumnName Like "B#"), b.AnzBefestigungskräfte)
    End Sub

    <Fact>
    Public Sub Version_zeigt_Programm_und_Datenversion()
        Ordner()
        Dim b As New Berechnung.clsBerechnungen
        Using m As New Meldungen
            Dim Version = b.show_Version()
            Assert.Equal({"14.1", String.Format("{0:N}", 14.1), "DE"}, {Version.Programmversion, Version.Aktuell, Version.Ländercode})
            Assert.Equal({"Programmversion: 14.1 / Datenbankversion: " & Version.Aktuell}, m.Texte)
            Assert.Equal(Version, b.has_new_Version(True))
            Assert.Single(m.Texte)
        End Using
    End Sub

End Class
