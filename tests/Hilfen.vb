' Test helpers: a fresh working folder with the shipped Markisen.xml, and a closer for MsgBox windows.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Hilfen

    ''' <summary>
    ''' Makes a new folder, copies the shipped Markisen.xml into it (changed by Ändern where given)
    ''' and makes it the current directory.
    ''' </summary>
    Function Ordner(Optional ByVal mit_Datei As Boolean = True, Optional ByVal Ändern As Func(Of String, String) = Nothing) As String
        Dim Pfad As String = Path.Combine(Path.GetTempPath(), "Berechnung.Tests", Path.GetRandomFileName())
        Directory.CreateDirectory(Pfad)
        If mit_Datei Then
            Dim Inhalt As String = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Markisen.xml"))
            If Ändern IsNot Nothing Then Inhalt = Ändern(Inhalt)
            File.WriteAllText(Path.Combine(Pfad, "Markisen.xml"), Inhalt)
        End If
        Directory.SetCurrentDirectory(Pfad)
        Return Pfad
    End Function

    ''' <summary>
    ''' The shipped data file, read as it is.
    ''' </summary>
    Function Daten() As DataSet
        Dim ds As New DataSet
        ds.ReadXml(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Markisen.xml"))
        Return ds
    End Function

    ''' <summary>
    ''' The inputs of one search for the first row of the type named, as a caller fills them.
    ''' </summary>
    Function Markise(ByVal b As Berechnung.clsBerechnungen, ByVal Bezeichnung As String, ByVal Breite As Integer, ByVal Ausfall As Integer, ByVal Windklasse As Short, ByVal Untergrund As Short, Optional ByVal Decke As Boolean = False) As Berechnung.clsBerechnungen.struct_Markisenparameter
        Dim m As New Berechnung.clsBerechnungen.struct_Markisenparameter
        m.Markisentyp = Enumerable.Range(1, b.AnzMarSaetze).Select(Function(i) b.Markisenarten(i)).First(Function(t) t.Bezeichnung = Bezeichnung)
        m.Breite = Breite
        m.Ausfall = Ausfall
        m.Windklasse = Windklasse
        m.Befestigungsuntergrund = Untergrund
        m.Befestigungsart = If(Decke, 1S, 0S)
        Return m
    End Function

End Module

''' <summary>
''' While it lives, closes every message box that opens on this thread and keeps its text.
''' </summary>
Friend Class Meldungen
    Implements IDisposable

    Public ReadOnly Texte As New List(Of String)
    Private WithEvents Uhr As New Timer With {.Interval = 50}

    Public Sub New()
        Uhr.Start()
    End Sub

    Private Sub Uhr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Uhr.Tick
        For Each Fenster As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Fenster.GetType().Name = "MessageBoxForm" Then
                Texte.Add(CStr(Fenster.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Fenster)))
                Fenster.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Uhr.Dispose()
    End Sub

End Class
