''' <summary>
''' Checks the rules of Konsole_suchen on the shipped data, with one search per call of Suche, which
''' fills the inputs as a caller would and requires the search to succeed. The expected numbers are
''' read back from Markisenparameter by Parameter, so the tests follow the data file. They cover
''' which projection band and Adin row a projection picks and how many arms a type and width need.
''' They also cover which wind pressure a wind class gives, which widths and projections a type's
''' rows allow, and how bracket text, count and price come out for wall and ceiling mounting.
''' </summary>
Public Class RegelnTests

    Private ReadOnly b As Berechnung.clsBerechnungen

    Public Sub New()
        ' xUnit builds a new instance for every test, so each test gets its own folder and a
        ' freshly loaded class.
        Ordner()
        b = New Berechnung.clsBerechnungen
    End Sub

    Private Function Suche(ByVal Bezeichnung As String, ByVal Breite As Integer, ByVal Ausfall As Integer, Optional ByVal Windklasse As Short = 0, Optional ByVal Untergrund As Short = 1, Optional ByVal Decke As Boolean = False, Optional ByVal Arme As Short = 0, Optional ByVal VWS As Double = 0) As Berechnung.clsBerechnungen.struct_Markisenparameter
        Dim m = Markise(b, Bezeichnung, Breite, Ausfall, Windklasse, Untergrund, Decke)
        m.Anzahl_Arme = Arme
        m.VWS = VWS
        Assert.True(b.Konsole_suchen(m))
        Return m
    End Function

    ''' <summary>
    ''' Nr is the 1-based row of Markisenparameter and Typ its column; for example Parameter("VIVA",
    ''' 12) reads Rows(11) of the VIVA column, reloading the shipped file on each call.
    ''' </summary>
    Private Function Parameter(ByVal Typ As String, ByVal Nr As Integer) As Double
        Return Daten().Tables("Markisenparameter").Rows(Nr - 1)(Typ)
    End Function

    ''' <summary>
    ''' 1500 still falls in band 1,5 with row 12, while 1501 already moves to band 2 with row 13.
    ''' </summary>
    <Theory>
    <InlineData(1500, 1.5, 12)>
    <InlineData(1501, 2, 13)>
    <InlineData(4000, 4, 17)>
    Public Sub Ausfall_waehlt_Band_und_Adin(ByVal Ausfall As Integer, ByVal Anenn As Double, ByVal Adin_Parameter As Integer)
        Dim m = Suche("VIVA", 4000, Ausfall)
        Assert.Equal({Anenn, Parameter("VIVA", Adin_Parameter)}, {m.Anenn, m.Adin})
    End Sub

    <Fact>
    Public Sub Band_ohne_Tabellenwerte_gibt_keine_Konsole()
        Dim m = Suche("B3000", 3000, 3000)
        Assert.Equal({"--", "0", "0", "0", "0"}, {m.Konsole, CStr(m.Mges), CStr(m.M), CStr(m.Fb), CStr(m.Anzahl_Arme)})
    End Sub

    <Theory>
    <InlineData("VIVA", 6500, 2)>
    <InlineData("VIVA", 6750, 3)>
    <InlineData("C2", 6000, 2)>
    <InlineData("C2", 6250, 3)>
    <InlineData("CLEO_5530", 7000, 2)>
    <InlineData("SOLA", 7000, 2)>
    Public Sub Armzahl_nach_Typ_und_Breite(ByVal Typ As String, ByVal Breite As Integer, ByVal Arme As Integer)
        Assert.Equal(Arme, Suche(Typ, Breite, 2000).Anzahl_Arme)
    End Sub

    <Fact>
    Public Sub Windklasse_waehlt_den_Winddruck()
        Assert.Equal(0, Suche("VIVA", 4000, 2000, 0).q)
        Assert.Equal(Parameter("VIVA", 11), Suche("VIVA", 4000, 2000, 1).q)
        Assert.Equal(Parameter("VIVA", 10), Suche("VIVA", 4000, 2000, 2).q)
        ' A wind class above 2 is written back as 2 and takes the same pressure as class 2.
        Dim Andere = Suche("VIVA", 4000, 2000, 5)
        Assert.Equal({2, Parameter("VIVA", 10)}, {CDbl(Andere.Windklasse), Andere.q})
    End Sub

    <Theory>
    <InlineData("VIVA", 1500, 1500, 1250, 1500)>
    <InlineData("VIVA", 3000, 3000, 2750, 3000)>
    <InlineData("VIVA", 2000, 1500, 2000, 1000)>
    <InlineData("VIVA Vario", 6000, 2000, 6250, 2000)>
    <InlineData("SOLA", 3000, 3000, 3000, 3500)>
    Public Sub Zeilen_des_Typs_begrenzen_Breite_und_Ausfall(ByVal Typ As String, ByVal Breite As Integer, ByVal Ausfall As Integer, ByVal Breite_nein As Integer, ByVal Ausfall_nein As Integer)
        Assert.NotEqual("--", Suche(Typ, Breite, Ausfall).Konsole)
        Assert.Equal("--", Suche(Typ, Breite_nein, Ausfall_nein).Konsole)
    End Sub

    <Fact>
    Public Sub VIVA_braucht_ueber_750_zwei_Konsolen_je_Arm()
        Dim Viva = Suche("VIVA", 4000, 3000)
        Dim C2 = Suche("C2", 4000, 3000)
        Assert.True(Viva.M > 750)
        Assert.Equal(C2.M, Viva.M)
        Assert.Equal({"4B / 168 EUR", "2B / 84 EUR"}, {Viva.Konsole, C2.Konsole})
    End Sub

    <Fact>
    Public Sub Ueber_4_m_eine_Konsole_mehr_mit_gemischtem_Angebot()
        ' 4500 exceeds 4 m, so three brackets are offered, alongside a cheaper mix of two B and
        ' one A.
        Assert.Equal("3B / 126 EUR ; 2B + 1A / 114 EUR", Suche("VIVA", 4500, 2000, Untergrund:=2).Konsole)
    End Sub

    <Fact>
    Public Sub Feste_Armzahl_braucht_Breite()
        Assert.Equal("--", Suche("VIVA", 4000, 3000, Arme:=3).Konsole)
        Dim Breit = Suche("VIVA", 4500, 3000, Arme:=3)
        Assert.Equal({"3", "6A / 180 EUR"}, {CStr(Breit.Anzahl_Arme), Breit.Konsole})
    End Sub

    <Fact>
    Public Sub Deckenmontage_nach_Typ()
        Assert.Equal("2A / 68 EUR", Suche("CLEO_5530", 4000, 2500, 1, Decke:=True).Konsole)
        Assert.Equal("2E / 68 EUR", Suche("SOLA", 3000, 3000, Decke:=True).Konsole)
        Assert.StartsWith("2F", Suche("C2", 3000, 3000, Decke:=True).Konsole)
    End Sub

    <Fact>
    Public Sub VWS_setzt_Ob_gleich_Ab_ohne_Korrektur()
        Dim m = Suche("VIVA", 2000, 1500, VWS:=1)
        Assert.Equal(m.Ab, m.Ob)
        Assert.True(m.Ab > 0)
        ' With VWS set, Ob equals Ab, and the force is the moment divided by lever, count and K
        ' with no further correction.
        Assert.Equal(m.M / m.Ab / m.n / m.K, m.Fb, 6)
    End Sub

End Class
