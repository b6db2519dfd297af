''' <summary>
''' Two table runs through the dialog, each in its own folder: at its preset factor 1,0, and at 2,0
''' under a culture whose decimal separator is a point.
''' </summary>
Public Class Tabellenlaeufe
    Implements IDisposable

    ''' <summary>
    ''' Collects the message texts of both runs; the tests expect none.
    ''' </summary>
    Public ReadOnly Meldungen As New List(Of String)
    ''' <summary>
    ''' Starts True and is ANDed with each run's IsDisposed, so one dialog left open makes it False.
    ''' </summary>
    Public Geschlossen As Boolean = True
    ''' <summary>
    ''' Field initialisers run in order, so Meldungen and Geschlossen exist before the runs; Nothing
    ''' keeps the dialog's preset factor 1,0.
    ''' </summary>
    Public ReadOnly Ordner1 As String = Lauf(Nothing)
    ''' <summary>
    ''' Passes the factor "2,0" under a culture with a point as decimal separator; the price test
    ''' expects this run's prices doubled.
    ''' </summary>
    Public ReadOnly Ordner2 As String = Lauf("2,0", "en-US")

    Private Function Lauf(ByVal Faktor As String, Optional ByVal Kultur As String = Nothing) As String
        ' Ordner makes the new folder the current directory, which is where this run's tables are
        ' written.
        Dim Pfad As String = Ordner()
        Dim Vorher = Globalization.CultureInfo.CurrentCulture
        If Kultur IsNot Nothing Then Globalization.CultureInfo.CurrentCulture = New Globalization.CultureInfo(Kultur)
        Using m As New Meldungen
            Dim Dialog As New Berechnung.Tabellen
            Dialog.Show()
            If Faktor IsNot Nothing Then Dialog.Controls("g_Faktor").Text = Faktor
            CType(Dialog.Controls("btnTabellen_erstellen"), Button).PerformClick()
            ' Lets queued window messages run, so the close caused by the click has happened
            ' before IsDisposed is read.
            Application.DoEvents()
            Geschlossen = Geschlossen And Dialog.IsDisposed
            Meldungen.AddRange(m.Texte)
        End Using
        ' Puts the culture back so later code on this thread does not run under en-US.
        Globalization.CultureInfo.CurrentCulture = Vorher
        Return Pfad
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Moves out of the folders first, because Windows will not delete a directory that is the
        ' current one.
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(Ordner1, True)
        Directory.Delete(Ordner2, True)
    End Sub

End Class

Public Class TabellenTests
    Implements IClassFixture(Of Tabellenlaeufe)

    Private ReadOnly Laeufe As Tabellenlaeufe

    Public Sub New(ByVal Laeufe As Tabellenlaeufe)
        Me.Laeufe = Laeufe
    End Sub

    ''' <summary>
    ''' Returns the first group of each match as a number, in file order, so two runs can be
    ''' compared position by position.
    ''' </summary>
    Private Function Preise(ByVal Ordner As String, ByVal Datei As String, ByVal Muster As String) As List(Of Integer)
        Return Regex.Matches(File.ReadAllText(Path.Combine(Ordner, Datei)), Muster).Cast(Of Match).Select(Function(t) CInt(t.Groups(1).Value)).ToList()
    End Function

    ''' <summary>
    ''' Finds the exact title line, expects the header two lines below it, and looks for the row
    ''' among the lines up to the next line that is only ";".
    ''' </summary>
    Private Sub Block(ByVal Datei As String, ByVal Titel As String, ByVal Kopf As String, ByVal Zeile As String)
        Dim Zeilen = File.ReadAllLines(Path.Combine(Laeufe.Ordner1, Datei))
        Dim i As Integer = Array.IndexOf(Zeilen, Titel)
        Assert.True(i >= 0, Titel)
        Assert.Equal(Kopf, Zeilen(i + 2))
        Assert.Contains(Zeile, Zeilen.Skip(i + 3).TakeWhile(Function(z) z <> ";"))
    End Sub

    <Fact>
    Public Sub Erstellen_schreibt_die_achtzehn_Tabellen_und_schliesst()
        Assert.True(Laeufe.Geschlossen)
        Assert.Empty(Laeufe.Meldungen)
        ' 3 kinds × 2 orientations × 3 wind classes give 18 file names.
        Dim Namen = From Art In {"Konsolen_WK", "Ausziehkräfte_WK", "Momente_WK"} From Quer In {"", "_quer"} From Wk In {0, 1, 2} Select Art & Quer & Wk & ".csv"
        Assert.Equal(Namen.OrderBy(Function(n) n), Directory.GetFiles(Laeufe.Ordner1, "*.csv").Select(Function(d) Path.GetFileName(d)).OrderBy(Function(n) n))
        Dim Titel As String = "VIVA - Wandbefestigung  - Windklasse 0 - Befestigungsuntergrund "
        ' Surface 2 shows what it costs more than surface 1: 2B at 84 EUR against 2A at 60 EUR.
        Block("Konsolen_WK0.csv", Titel & "2;", "Kons;1500;2000;2500;3000;3500;4000;", "4000;2B / 24 EUR;2B / 0 EUR;4B / 48 EUR;4B / 0 EUR;4B / 0 EUR;4C / 64 EUR;")
        Block("Ausziehkräfte_WK0.csv", Titel & "1;", "FB(Anz_Kons);1500;2000;2500;3000;3500;4000;", "2000;2,485 (2);1,554 (2);2,063 (2);0,577 (2);0,712 (2);0,860 (2);")
        Block("Momente_WK0.csv", Titel & "1;", "Mges;1500;2000;2500;3000;3500;4000;", "2000;795;1119;1485;1938;2392;2888;")
        ' Widths run from 1500 to 7000 in steps of 500, each followed by ";;;;" because a cross
        ' cell spreads over four columns: count, letter, "/" and price.
        Block("Konsolen_WK_quer0.csv", Titel & "2;", "Kons;" & String.Concat(Enumerable.Range(3, 12).Select(Function(i) i * 500 & ";;;;")), "2000;2;B;/; 0 ;2;B;/; 0 ;2;B;/; 0 ;2;B;/; 0 ;2;B;/; 0 ;2;B;/; 0 ;3;B;/; 6 ;3;B;/; 6 ;3;B;/; 6 ;4;B;/; 48 ;4;B;/; 48 ;3;B;/; 0 ;")
    End Sub

    <Fact>
    Public Sub Ende_schliesst_ohne_Tabellen()
        Dim Pfad As String = Ordner()
        Dim Dialog As New Berechnung.Tabellen
        Dialog.Show()
        CType(Dialog.Controls("btnEnd"), Button).PerformClick()
        Application.DoEvents()
        Assert.True(Dialog.IsDisposed)
        Assert.Empty(Directory.GetFiles(Pfad, "*.csv"))
    End Sub

    <Fact>
    Public Sub Erstellen_weist_einen_Faktor_ohne_Zahl_ab()
        Dim Pfad As String = Ordner()
        Dim Dialog As New Berechnung.Tabellen
        Using m As New Meldungen
            Dialog.Show()
            Dialog.Controls("g_Faktor").Text = "abc"
            CType(Dialog.Controls("btnTabellen_erstellen"), Button).PerformClick()
            Application.DoEvents()
            Assert.Equal({"Bitte einen Preisfaktor wie 1,0 eingeben !"}, m.Texte)
        End Using
        ' A rejected factor leaves the dialog open and writes nothing, so it is closed here.
        Assert.False(Dialog.IsDisposed)
        Assert.Empty(Directory.GetFiles(Pfad, "*.csv"))
        Dialog.Close()
    End Sub

    <Fact>
    Public Sub Preisfaktor_verdoppelt_die_Preise_beider_Tabellenlaeufe()
        For Each Tabelle In {({"Konsolen_WK0.csv", "(-?\d+) EUR"}), ({"Konsolen_WK_quer1.csv", ";/; (-?\d+) ;"})}
            Dim Einfach = Preise(Laeufe.Ordner1, Tabelle(0), Tabelle(1))
            Dim Doppelt = Preise(Laeufe.Ordner2, Tabelle(0), Tabelle(1))
            Assert.Equal(Einfach.Count, Doppelt.Count)
            Assert.Contains(Einfach, Function(p) p <> 0)
            For i As Integer = 0 To Einfach.Count - 1
                ' ±1 leaves room for rounding to whole euros, so for example 24 may become 47, 48
                ' or 49.
                Assert.InRange(Doppelt(i), 2 * Einfach(i) - 1, 2 * Einfach(i) + 1)
            Next
        Next
    End Sub

End Class
