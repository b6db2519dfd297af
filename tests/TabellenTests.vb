Imports System.Text.RegularExpressions

''' <summary>
''' Two table runs through the dialog, at its preset factor 1,0 and at 2,0, each in its own folder.
''' </summary>
Public Class Tabellenlaeufe

    Public ReadOnly Meldungen As New List(Of String)
    Public Geschlossen As Boolean = True
    Public ReadOnly Ordner1 As String = Lauf(Nothing)
    Public ReadOnly Ordner2 As String = Lauf("2,0")

    Private Function Lauf(ByVal Faktor As String) As String
        Dim Pfad As String = Ordner()
        Using m As New Meldungen
            Dim Dialog As New Berechnung.Tabellen
            Dialog.Show()
            If Faktor IsNot Nothing Then Dialog.Controls("g_Faktor").Text = Faktor
            CType(Dialog.Controls("btnTabellen_erstellen"), Button).PerformClick()
            Application.DoEvents()
            Geschlossen = Geschlossen And Dialog.IsDisposed
            Meldungen.AddRange(m.Texte)
        End Using
        Return Pfad
    End Function

End Class

Public Class TabellenTests
    Implements IClassFixture(Of Tabellenlaeufe)

    Private ReadOnly Laeufe As Tabellenlaeufe

    Public Sub New(ByVal Laeufe As Tabellenlaeufe)
        Me.Laeufe = Laeufe
    End Sub

    Private Function Preise(ByVal Ordner As String, ByVal Datei As String, ByVal Muster As String) As List(Of Integer)
        Return Regex.Matches(File.ReadAllText(Path.Combine(Ordner, Datei)), Muster).Cast(Of Match).Select(Function(t) CInt(t.Groups(1).Value)).ToList()
    End Function

    <Fact>
    Public Sub Preisfaktor_verdoppelt_die_Preise_beider_Tabellenlaeufe()
        For Each Tabelle In {({"Konsolen_WK0.csv", "(-?\d+) EUR"}), ({"Konsolen_WK_quer1.csv", ";/; (-?\d+) ;"})}
            Dim Einfach = Preise(Laeufe.Ordner1, Tabelle(0), Tabelle(1))
            Dim Doppelt = Preise(Laeufe.Ordner2, Tabelle(0), Tabelle(1))
            Assert.Equal(Einfach.Count, Doppelt.Count)
            Assert.Contains(Einfach, Function(p) p <> 0)
            For i As Integer = 0 To Einfach.Count - 1
                Assert.InRange(Doppelt(i), 2 * Einfach(i) - 1, 2 * Einfach(i) + 1)
            Next
        Next
    End Sub

End Class
