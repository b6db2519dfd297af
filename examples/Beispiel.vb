' Beispiel: does the caller's part for each job of the library. Arguments: see README.
Module Beispiel

    ''' <summary>
    ''' With no arguments it lists the types; "tabellen" opens the table dialog and "version" prints
    ''' the versions. Any other first argument is the 1-based index into Markisenarten, followed by
    ''' width, projection, wind class, surface and mounting, e.g. "3 4000 2000 1 2 0".
    ''' </summary>
    Sub Main(ByVal args() As String)

        ' False writes no byte order mark, so umlauts such as the one in AnzBefestigungskräfte
        ' print as plain UTF-8.
        Console.OutputEncoding = New Text.UTF8Encoding(False)
        ' The class created next reads Markisen.xml from the current directory, so the copy beside
        ' the executable is the one used.
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        Dim Berechnungen As New Berechnung.clsBerechnungen
        Dim Markise As New Berechnung.clsBerechnungen.struct_Markisenparameter
        Dim i As Integer

        If args.Length = 0 Then
            Console.WriteLine("AnzMarSaetze: " & Berechnungen.AnzMarSaetze)
            For i = 1 To Berechnungen.AnzMarSaetze
                Console.WriteLine(i & ": " & Berechnungen.Markisenarten(i).Markisennr & " " & Berechnungen.Markisenarten(i).Bezeichnung)
            Next
            Console.WriteLine("AnzBefestigungskräfte: " & Berechnungen.AnzBefestigungskräfte)
        ElseIf args(0) = "tabellen" Then
            Application.Run(New Berechnung.Tabellen)
        ElseIf args(0) = "version" Then
            Dim Version As Berechnung.clsBerechnungen.struct_Version = Berechnungen.show_Version()
            Console.WriteLine("Programmversion: " & Version.Programmversion & " / Datenversion: " & Version.Aktuell & " / " & Version.Ländercode)
            Berechnungen.has_new_Version(False)
        Else
            Markise.Markisentyp = Berechnungen.Markisenarten(CInt(args(0)))
            Markise.Breite = CInt(args(1))
            Markise.Ausfall = CInt(args(2))
            Markise.Windklasse = CShort(args(3))
            Markise.Befestigungsuntergrund = CShort(args(4))
            Markise.Befestigungsart = CShort(args(5))
            ' With more than six arguments all ten must be given, since K, n, Ob and Ab of a given
            ' mounting are read together.
            If args.Length > 6 Then
                Markise.K = CShort(args(6))
                Markise.n = CShort(args(7))
                Markise.Ob = CDbl(args(8))
                Markise.Ab = CDbl(args(9))
            End If
            ' Konsole_suchen fills the fields of Markise and prints True or False, so the next
            ' line prints the fields only after this search has run.
            Console.WriteLine("Konsole_suchen: " & Berechnungen.Konsole_suchen(Markise))
            Console.WriteLine("Konsole: " & Markise.Konsole & " / Preis: " & Markise.Preis & " / Fb: " & Markise.Fb & " / M: " & Markise.M & " / Mges: " & Markise.Mges & " / Anzahl_Arme: " & Markise.Anzahl_Arme & " / Fehler: " & Markise.Fehler)
        End If

    End Sub

End Module
