' Loads the Markisen.xml tables into a DataSet when an instance is built, checks the file against
' an XOR and a sum stored in its last Markisentypen row, and then answers Konsole searches for a
' given type, Breite, Ausfall, wind class, mounting and substrate. Konsole_suchen drives the
' chain: for each candidate Konsolennr and count K it calls Parameter_setzen, then
' Konsole_berechnen (FIXParameter_berechnen followed by Drehmoment_berechnen), then
' Zulässigkeit_Prüfen, which compares the force per fixing Fb with the table capacity, builds the
' label and price, and may recurse once to look for alternatives. Every step works on one
' struct_Markisenparameter passed ByRef and reads the tables through Konsolenparameter and
' Befestigungskräfte. The public Fehler flag makes the entry points return at once, and the reset
' routines clear it. The table generators repeat the search over grids of sizes, wind classes and
' substrates and write semicolon-separated files to the current directory.
Imports System.IO
Imports System.Net.Sockets
Imports System.Xml
Imports System.Text


''' <summary>
''' One instance serves consecutive searches, and the calls share Found2, Korrfakt, g_Rabatt,
''' Konsolen_Fix and Preisfaktor as class fields, so searches on one instance must run one after
''' another.
''' </summary>
Public Class clsBerechnungen

#Region "Strukturen"

    ''' <summary>
    ''' One row of the Markisentypen table. Markisennr is also the column index used by
    ''' Konsolenparameter and the block number in the force table. Amin, Bmin and Bmax are the
    ''' limits that Zulässigkeit_Prüfen checks for each row of that type, and one type may have
    ''' several rows.
    ''' </summary>
    Public Structure struct_Markise

        Dim Markisennr As Integer
        Dim Bezeichnung As String
        Dim Amin As Integer
        Dim Bmin As Integer
        Dim Bmax As Integer

    End Structure

    ''' <summary>
    ''' Carries one calculation through the whole chain and is passed ByRef, so each step sees what
    ''' the previous step wrote. Callers fill the inputs, the search fills the table values,
    ''' intermediate values and results, and the reset routines clear the derived part between
    ''' cases.
    ''' </summary>
    Public Structure struct_Markisenparameter

        '/*********************** Variable Parameter **********************/ 

        Dim Markisentyp As struct_Markise
        Dim Breite As Integer
        Dim Ausfall As Integer
        Dim Windklasse As Short
        Dim Wk As Double
        ''' <summary>
        ''' A VWS above 0 makes Parameter_setzen take both Ob and Ab from the Ab row group and makes
        ''' FIXParameter_berechnen set Korrfakt to 0. The table generators set it to 1 for substrate
        ''' 8, or for the whole second pass of the AS400 run.
        ''' </summary>
        Dim VWS As Double
        ''' <summary>
        ''' With 0 the search tries Konsolennr 1..4 and uses the plain Fb formula. With 1 it tries
        ''' 5..8 and adds the Fg term, which FIXParameter_berechnen sets to 0.
        ''' </summary>
        Dim Befestigungsart As Short 'Wand = 0,Decke =1 

        ''' <summary>
        ''' Used as a column offset into the force table, where column Befestigungsuntergrund + 1
        ''' holds the capacity. Offset 0 therefore reads column 1, the n value. The value 8 triggers
        ''' extra rejections for Konsolennr 2 in Zulässigkeit_Prüfen.
        ''' </summary>
        Dim Befestigungsuntergrund As Short
        Dim VPnenn As Double
        Dim Ob As Double
        Dim Ab As Double
        Dim Tm As Double    'wird aus der Datentabelle ausgelesen !
        Dim Ub As Double
        ''' <summary>
        ''' A cloth weight of 0 means the table default is used. FIXParameter_berechnen writes that
        ''' default back into these fields, and neither reset routine clears them. Once filled,
        ''' later calculations on the same structure reuse the value.
        ''' </summary>
        Dim Tuchgewicht As Double
        Dim Tuchgewicht_VP As Double
        ''' <summary>
        ''' With 0, FIXParameter_berechnen chooses 2 or 3 arms from the type and the width. A
        ''' positive value is kept as given and makes Konsole_suchen set Konsolen_Fix, which turns
        ''' on the minimum-width check.
        ''' </summary>
        Dim Anzahl_Arme As Short
        ''' <summary>
        ''' When True, Drehmoment_berechnen adds the Wkp row to every lever arm, whatever the
        ''' Konsolennr.
        ''' </summary>
        Dim Montageplatte As Boolean

        '/************ Wichtige Tabellenparameter *********************/ 

        Dim K As Short
        ''' <summary>
        ''' n is read from column 1 of the force table by Parameter_setzen, and Fb is divided by it.
        ''' A caller that presets K or n must preset both, as Konsole_suchen checks.
        ''' </summary>
        Dim n As Short
        ''' <summary>
        ''' Mges is the total moment from Drehmoment_berechnen, M is Mges divided by the arm count,
        ''' and Fb is compared with the capacity in Zulässigkeit_Prüfen.
        ''' </summary>
        Dim Mges As Double
        Dim M As Double
        Dim Fb As Double

        '/********************* Ergebnisparameter *********************/ 

        Dim Konsole As String
        Dim Konsolennr As Integer

        '/************************* Zwischenwerte *********************/ 

        Dim Anenn As Double
        Dim Adin As Double
        Dim Acount As Integer
        Dim Bnenn As Double
        ''' <summary>
        ''' Beff is Bnenn minus 0.13 and scales the cloth, front panel and wind forces. Fläche is
        ''' Adin times Bnenn and decides alpha.
        ''' </summary>
        Dim Beff As Double
        Dim Fläche As Double
        Dim Fvpt As Double
        Dim Fp As Double
        Dim Ft As Double
        Dim Fw As Double
        Dim Fa As Double
        Dim Fg As Double
        Dim q As Double
        Dim alpha As Double
        ''' <summary>
        ''' A text longer than one character makes Drehmoment_berechnen skip its work.
        ''' FIXParameter_berechnen sets it for an Ausfall above 4000 without raising the class-level
        ''' Fehler flag.
        ''' </summary>
        Dim Fehler As String
        ''' <summary>
        ''' Discounted price from Zulässigkeit_Prüfen. The table generators overwrite it with the
        ''' difference to a base cell.
        ''' </summary>
        Dim Preis As Double

    End Structure

    ''' <summary>
    ''' Returned by show_Version and has_new_Version. Aktuell comes from the Bmax of the last
    ''' Markisentypen row, Ländercode from its Bezeichnung, and the remaining fields from
    ''' Get_Version_Info and the constructor.
    ''' </summary>
    Public Structure struct_Version

        Dim Aktuell As String
        Dim Server As String
        Dim has_new As Boolean
        Dim has_new_PG As Boolean
        Dim Programmversion As String
        Dim Ländercode As String

    End Structure

#End Region

    ' Datagrid-Displayindex:
    Const GPm As Short = 1      'GesamtPunktmasse
    Const FE As Short = 2       'Eigen-Punktmasse
    Const FA As Short = 3       'Punktmasse Ausziehkraft
    Const GT As Short = 9       'Gewicht Tuch
    Const q As Short = 10       'Winddruck
    Const H As Short = 12       'Faktor H
    Const TM As Short = 19      'Kopfhöhe
    Const WK As Short = 20      'Windklasse
    Const Kmax As Short = 21    'Anzahl max. Konsolen
    Const n As Short = 22
    Const alpha As Short = 23   'Staudruckbewerter
    Const Gvp As Short = 25     'Gewicht Vorbaupatte
    Const Gfr As Short = 26     'Gewicht Tücherrahmen
    Const GvpT As Short = 27    'Gewicht Vorbaupatte+Tuch
    Const Fantr As Short = 28   'Antriebskraft
    Const Ob As Short = 29
    Const Wkp As Short = 37
    Const Ab As Short = 38
    Const KORR As Short = 49

    ''' <summary>
    ''' Type numbers. They equal Markisennr, select the column of Markisenparameter, and pick the
    ''' block in Befestigungskraefte. For example, type 3 with Konsolennr 2 uses index (3 - 1) * 8 +
    ''' 2 = 18, which is data row 17.
    ''' </summary>
    Const VIVA As Integer = 1
    Const VIVA_VP As Integer = 2
    Const Sola As Integer = 3
    Const B3000 As Integer = 4
    Const SOLA_VP As Integer = 5
    Const C2 As Integer = 6
    Const C2_VP As Integer = 7
    Const Areia As Integer = 8
    Const Areia_VP As Integer = 9
    Const Cleo5530 As Integer = 10
    Const Cleo7030 As Integer = 11
    Const Cleo7040 As Integer = 12
    Const Cleo7040VP As Integer = 13
    Const CP As Integer = 14
    Const PAN7040 As Integer = 15

    ''' <summary>
    ''' The constructor copies this into Programmversion, which show_Version and has_new_Version
    ''' report.
    ''' </summary>
    Const MyVersion As String = "14.1" '/* aktuelle Programmversion

    ''' <summary>
    ''' Public flags. The constructor sets Spezial_User to True once reading and the checksum both
    ''' succeed.
    ''' </summary>
    Public Intern As Boolean
    Public Spezial_User As Boolean
    Public Programmversion As String
    ''' <summary>
    ''' Percentage taken off every price. Konsole_suchen turns it into g_Rabatt at the start of each
    ''' search, so a change takes effect on the next call.
    ''' </summary>
    Public Rabatt As Integer

    Private Markisenanzahl As Integer
    ''' <summary>
    ''' Holds the Markisenparameter, Befestigungskraefte and Markisentypen tables after
    ''' Parameter_Einlesen, and every table lookup in the class reads it directly.
    ''' </summary>
    Dim dsDataset As New DataSet()

    '/*** Konstanten Markisenparameter ***/ 

    Private Max_Parameter As Integer
    Private Max_Markisen As Integer
    Private Max_Befestigungsuntergruende As Integer
    ''' <summary>
    ''' The force table has eight rows per type, so this is also its row stride.
    ''' </summary>
    Const Anzahl_Konsolentypen As Short = 8 'nur  4 Bohrlöcher auf Montageplatte 
    ''' <summary>
    ''' Used only for error texts raised while loading and checking the file. The calculation
    ''' methods declare a parameter of the same name, which hides this field inside them.
    ''' </summary>
    Private Markisenparameter As struct_Markisenparameter
    ''' <summary>
    ''' Index 0 is left as a default entry, so Markisenarten(i - 1) at i = 1 yields Markisennr 0.
    ''' Entries 1 and up hold every Markisentypen row except the last one, which carries the check
    ''' data.
    ''' </summary>
    Private MarkisenTypen() As struct_Markise
    ''' <summary>
    ''' Once True, Konsole_berechnen, Zulässigkeit_Prüfen, Konsole_suchen and the table methods
    ''' return at once. Both reset routines and the error branch of Konsole_suchen set it back to
    ''' False.
    ''' </summary>
    Public Fehler As Boolean

    '/********************* Fehlervariablen ***********************/ 

    Private has_init As Boolean
    ''' <summary>
    ''' Makes Zulässigkeit_Prüfen expand alternatives only once per search. It is set on the first
    ''' admissible result, so the recursive calls inside that expansion skip the block, and
    ''' intern_Parameter_Reset clears it for the next case.
    ''' </summary>
    Private Found2 As Boolean
    ''' <summary>
    ''' Written by FIXParameter_berechnen and read by Drehmoment_berechnen, so the two must run in
    ''' that order on the same case. It is subtracted from Ob in the Fb denominator.
    ''' </summary>
    Private Korrfakt As Double

    ''' <summary>
    ''' Expected check values from the last Markisentypen row. BCCsoll, taken from its Amin, must
    ''' equal the XOR of all character codes. BADsoll, taken from its Bmin, must equal their sum, as
    ''' computed by Parameterfile_Check.
    ''' </summary>
    Private BCCsoll As Integer
    Private BADsoll As Integer
    Private akt_Version As String
    Private Version As struct_Version
    ''' <summary>
    ''' Multiplied into Preis and into the alternative costs. The constructor's value of 1 only
    ''' lasts until the first search recomputes it.
    ''' </summary>
    Private g_Rabatt As Double
    ''' <summary>
    ''' The price factor of a table run. Outside one it is 1.
    ''' </summary>
    Private Preisfaktor As Double = 1

    ''' <summary>
    ''' Set by Konsole_suchen when the caller fixed the arm count. It turns on the minimum-width
    ''' check in Zulässigkeit_Prüfen.
    ''' </summary>
    Private Konsolen_Fix As Boolean = False

#Region "private Funktionen"

    ''' <summary>
    ''' Reads Markisen.xml from the current directory into dsDataset. It copies all but the last
    ''' Markisentypen row into MarkisenTypen from index 1, then takes the check values and version
    ''' data from that last row. Any exception returns False and shows a message, and the reader is
    ''' closed on both paths.
    ''' </summary>
    Private Function Parameter_Einlesen() As Boolean

        Dim MyDir As String
        Dim MyFile As String
        Dim MyStreamReader As StreamReader
        Dim i As Integer

        ' The leading backslash is needed because the name is appended directly to the directory
        ' path.
        MyFile = "\Markisen.xml"

        Try

            MyDir = Directory.GetCurrentDirectory
            MyStreamReader = New StreamReader(MyDir & MyFile)
            Dim MyXmlReader As XmlTextReader = New XmlTextReader(MyStreamReader)
            MyXmlReader.XmlResolver = Nothing

            dsDataset.ReadXml(MyXmlReader)

            Max_Parameter = dsDataset.Tables("Markisenparameter").Rows.Count
            Max_Markisen = dsDataset.Tables("Markisenparameter").Columns.Count
            Max_Befestigungsuntergruende = dsDataset.Tables("Befestigungskraefte").Columns.Count
            ' The three counts are joined with And, so the flag is set only when all three are
            ' zero, and reading continues afterwards.
            If Max_Parameter = 0 And Max_Markisen = 0 And Max_Befestigungsuntergruende = 0 Then
                Fehler = True
                Markisenparameter.Fehler = " Fehler beim Einlesen der Daten !"
            End If
            ' The upper bound Rows.Count - 1 gives one slot per row. The loop below fills slots
            ' 1..Count-1 from rows 0..Count-2: with three rows, slots 1 and 2 get rows 0 and 1,
            ' and row 2 is the check row.
            ReDim MarkisenTypen(dsDataset.Tables("Markisentypen").Rows.Count - 1)

            ' After the loop, i equals Rows.Count - 1, the index of the last row, which the lines
            ' below read. With a single row the body never runs and i stays 0. With no rows,
            ' Rows(0) throws, and the Catch reports it.
            For i = 0 To dsDataset.Tables("Markisentypen").Rows.Count - 2

                MarkisenTypen(i + 1).Markisennr = (dsDataset.Tables("Markisentypen").Rows(i).Item("Markisennr"))
                MarkisenTypen(i + 1).Bezeichnung = (dsDataset.Tables("Markisentypen").Rows(i).Item("Bezeichnung"))
                MarkisenTypen(i + 1).Amin = (dsDataset.Tables("Markisentypen").Rows(i).Item("Amin"))
                MarkisenTypen(i + 1).Bmin = (dsDataset.Tables("Markisentypen").Rows(i).Item("Bmin"))
                MarkisenTypen(i + 1).Bmax = (dsDataset.Tables("Markisentypen").Rows(i).Item("Bmax"))

            Next

            '/* letzte Zeile in Datentabelle zur Fehlerprüfung benutzt */

            BCCsoll = (dsDataset.Tables("Markisentypen").Rows(i).Item("Amin"))
            BADsoll = (dsDataset.Tables("Markisentypen").Rows(i).Item("Bmin"))

            ' The Bmax of the check row is formatted with "N", so it gets group separators and two
            ' decimals in the current culture, and is shown as the data version.
            akt_Version = String.Format("{0:N}", CDbl(dsDataset.Tables("Markisentypen").Rows(i).Item("Bmax")))
            Version.Ländercode = (dsDataset.Tables("Markisentypen").Rows(i).Item("Bezeichnung"))


        Catch ex As Exception

            ' Covers a missing file, malformed XML, a missing table or column, and a failed
            ' conversion. MyStreamReader is Nothing only when opening the file failed.
            Markisenparameter.Fehler = "Fehler beim Lesen der Parametertabelle ! :" & ex.Message
            Fehler = True
            If MyStreamReader IsNot Nothing Then MyStreamReader.Close()
            Errormessage(Markisenparameter.Fehler)
            Return False


        End Try


        MyStreamReader.Close()
        Return True

    End Function

    ''' <summary>
    ''' Recomputes the check values over the text of Markisen.xml and compares them with BCCsoll and
    ''' BADsoll, so it needs Parameter_Einlesen to have run first. Lines come from ReadLine, so line
    ''' breaks do not enter either sum.
    ''' </summary>
    Private Function Parameterfile_Check() As Boolean

        ' A relative path, resolved against the current directory, so it is the same file that
        ' Parameter_Einlesen opened.
        Dim MyStreamReader As New StreamReader("Markisen.xml")
        Dim inhalt As String
        Dim anzAS As Integer
        Dim AS0 As Integer = 0
        Dim AS1 As Integer = 0
        Dim i As Integer

        '/* ASCII Summe prüfen */

        Try

            ' AS0 accumulates the XOR and AS1 the sum of the Asc code of every character on every
            ' line.
            Do While MyStreamReader.Peek >= 0
                inhalt = MyStreamReader.ReadLine()
                anzAS = Len(inhalt)
                For i = 1 To anzAS
                    AS0 = AS0 Xor Asc(Mid(inhalt, i, 1))
                    AS1 = AS1 + Asc(Mid(inhalt, i, 1))
                Next
            Loop

            '/* BCC und BAD Kontrolle */

            inhalt = Trim(Str(BADsoll))
            anzAS = Len(inhalt)
            For i = 1 To anzAS
                AS1 = AS1 - (48 + (Val(Mid(inhalt, i, 1))))
                AS0 = AS0 Xor (48 + (Val(Mid(inhalt, i, 1))))

            Next
            AS1 = AS1 + 48
            AS0 = AS0 Xor 48

            inhalt = Trim(Str(BCCsoll))
            anzAS = Len(inhalt)
            For i = 1 To anzAS
                AS1 = AS1 - (48 + (Val(Mid(inhalt, i, 1))))
                AS0 = AS0 Xor (48 + (Val(Mid(inhalt, i, 1))))

            Next
            AS1 = AS1 + 48
            AS0 = AS0 Xor 48

            ' Both values must match. A mismatch, or any exception while reading, gives the same
            ' message and sets Fehler.
            If AS0 <> BCCsoll Or AS1 <> BADsoll Then
                Markisenparameter.Fehler = "Datentabelle wurde verändert !"
                Fehler = True
                MyStreamReader.Close()
                Errormessage(Markisenparameter.Fehler)
                Return False
            End If
        Catch ex As Exception

            Markisenparameter.Fehler = "Datentabelle wurde verändert !"
            Fehler = True
            MyStreamReader.Close()
            Errormessage(Markisenparameter.Fehler)
            Return False

        End Try

        MyStreamReader.Close()
        Return True

    End Function

#Region "xy()-Feld"

    ''' <summary>
    ''' Reads the value of parameter row Parameter (1-based, one of the row constants) in type
    ''' column Markisennr. For example, Konsolenparameter(3, TM) reads data row 18 in column 3.
    ''' Missing rows or columns throw.
    ''' </summary>
    Private Property Konsolenparameter(ByVal Markisennr As Integer, ByVal Parameter As Integer) As Double

        Get
            Konsolenparameter = dsDataset.Tables("Markisenparameter").Rows(Parameter - 1).Item(Markisennr)
        End Get

        Set(ByVal value As Double)
            dsDataset.Tables("Markisenparameter").Rows(Parameter - 1).Item(Markisennr + 1) = value

        End Set

    End Property

    ''' <summary>
    ''' Reads row Konsole - 1, column Befestigungsuntergrund + 1 of the force table. Callers pass
    ''' the block index (Markisennr - 1) * Anzahl_Konsolentypen + Konsolennr as Konsole. Column 1
    ''' (offset 0) gives n, the next columns give the capacity per substrate, and column
    ''' AnzBefestigungskräfte + 2 gives the price.
    ''' </summary>
    Private ReadOnly Property Befestigungskräfte(ByVal Befestigungsuntergrund As Integer, ByVal Konsole As Integer) As Double

        Get
            Befestigungskräfte = (dsDataset.Tables("Befestigungskraefte").Rows(Konsole - 1).Item(Befestigungsuntergrund + 1))
        End Get

    End Property

    ''' <summary>
    ''' Number of substrate columns: the table's column count minus five. The generators loop
    ''' substrates from 1 to this value, and Konsolenpreis reads the column after the last one.
    ''' Returns 0 before a successful initialisation or after an error.
    ''' </summary>
    Public ReadOnly Property AnzBefestigungskräfte() As Integer

        Get
            If has_init = True And Fehler = False Then
                Return (dsDataset.Tables("Befestigungskraefte").Columns.Count) - 5
            End If
        End Get

    End Property

#End Region

    ''' <summary>
    ''' Returns the given entry, or a default entry before initialisation. An Nr outside the array
    ''' throws, which Zulässigkeit_Prüfen relies on to detect the end of the list.
    ''' </summary>
    Public ReadOnly Property Markisenarten(ByVal Nr As Integer) As struct_Markise

        Get
            If has_init = True Then
                Return MarkisenTypen(Nr)
            End If

        End Get

    End Property
    ''' <summary>
    ''' Counts the filled type rows. Slot 0 is empty, so this is also the highest valid index.
    ''' </summary>
    Public ReadOnly Property AnzMarSaetze() As Integer

        Get
            If has_init = True And Fehler = False Then
                Return MarkisenTypen.Length - 1
            End If
        End Get

    End Property

    ''' <summary>
    ''' Sends an HTTP/1.0 GET for a text file over a raw TcpClient. It returns True only when the
    ''' four characters after the first "INT:" in the reply equal the expected value. Each attempt
    ''' polls DataAvailable for up to five seconds measured with Timer, and any exception closes the
    ''' client and returns False.
    ''' </summary>
    Private Function userlist() As Boolean

        Dim myclient As New TcpClient
        Dim has_data As Boolean

        Do While True

            has_data = False

            Try
                myclient.Connect("app-server.example", 85)
                Dim mystream As NetworkStream = myclient.GetStream()

                If mystream.CanWrite And mystream.CanRead Then

                    Dim sparams As [Byte]() = System.Text.Encoding.ASCII.GetBytes("GET /Spezialuser.txt HTTP/1.0" & vbLf & vbLf)
                    mystream.Write(sparams, 0, sparams.Length)

                    ' The array has ReceiveBufferSize + 1 bytes because VB array bounds are
                    ' inclusive, and the whole array is decoded, not only the bytes just read.
                    Dim bytes(myclient.ReceiveBufferSize) As Byte
                    Dim t As Double = Timer
                    Dim t1 As Double = t + 5

                    While Timer < t1

                        If mystream.DataAvailable Then

                            Dim readbytes As Integer = mystream.Read(bytes, 0, myclient.ReceiveBufferSize)
                            Dim ReturnData As String = System.Text.ASCIIEncoding.ASCII.GetString(bytes)
                            ' When the marker is missing, InStr returns 0, so Mid reads characters
                            ' 4 to 7 of the reply instead.
                            Dim user As String = Mid(ReturnData, InStr(ReturnData, "INT:") + 4, 4)
                            If user = "demo" Then
                                has_data = True
                                myclient.Close()
                                Return has_data
                            End If

                        End If

                    End While

                End If

            Catch exp As Exception
                myclient.Close()
                Return has_data
            End Try
            myclient.Close()

        Loop

    End Function

    ''' <summary>
    ''' Works exactly like userlist but requests a different text file. The same reply marker and
    ''' expected value decide the result.
    ''' </summary>
    Private Function Hausintern() As Boolean

        Dim myclient As New TcpClient
        Dim has_data As Boolean

        Do While True

            has_data = False

            Try
                myclient.Connect("app-server.example", 85)
                Dim mystream As NetworkStream = myclient.GetStream()

                If mystream.CanWrite And mystream.CanRead Then

                    Dim sparams As [Byte]() = System.Text.Encoding.ASCII.GetBytes("GET /Konsolenberechnung.txt HTTP/1.0" & vbLf & vbLf)
                    mystream.Write(sparams, 0, sparams.Length)

                    Dim bytes(myclient.ReceiveBufferSize) As Byte
                    Dim t As Double = Timer
                    Dim t1 As Double = t + 5

                    While Timer < t1

                        If mystream.DataAvailable Then

                            Dim readbytes As Integer = mystream.Read(bytes, 0, myclient.ReceiveBufferSize)
                            Dim ReturnData As String = System.Text.ASCIIEncoding.ASCII.GetString(bytes)
                            Dim user As String = Mid(ReturnData, InStr(ReturnData, "INT:") + 4, 4)
                            If user = "demo" Then
                                has_data = True
                                myclient.Close()
                                Return has_data
                            End If

                        End If

                    End While

                End If

            Catch exp As Exception
                myclient.Close()
                Return has_data
            End Try
            myclient.Close()

        Loop

    End Function

    ''' <summary>
    ''' Fills the shared Version field with the data version from the file, a fixed server value and
    ''' cleared update flags. The structure is a value type, so the caller receives a copy.
    ''' </summary>
    Private Function Get_Version_Info() As struct_Version

        Version.Aktuell = akt_Version
        Version.Server = "9999999"
        Version.has_new = False
        Version.has_new_PG = False

        Return Version

    End Function

#End Region

    ''' <summary>
    ''' Derives every intermediate value of one case from the type's parameter column: the Ausfall
    ''' band, the widths, the arm count, the wind pressure, alpha, and the forces Ft, Fvpt, Fw, Fp
    ''' and Fa. It also sets the class field Korrfakt for Drehmoment_berechnen. An Ausfall above
    ''' 4000 stores a Fehler text and returns before any of this, leaving the earlier values in
    ''' place.
    ''' </summary>
    Private Sub FIXParameter_berechnen(ByRef Markisenparameter As struct_Markisenparameter)

        '/*** Eingangswerte ***/ 

        Select Case Markisenparameter.Ausfall
            Case Is <= 1500
                Markisenparameter.Anenn = 1.5
                Markisenparameter.Acount = 0
            Case Is <= 2000
                Markisenparameter.Anenn = 2
                Markisenparameter.Acount = 1
            Case Is <= 2500
                Markisenparameter.Anenn = 2.5
                Markisenparameter.Acount = 2
            Case Is <= 3000
                Markisenparameter.Anenn = 3
                Markisenparameter.Acount = 3
            Case Is <= 3500
                Markisenparameter.Anenn = 3.5
                Markisenparameter.Acount = 4
            Case Is <= 4000
                Markisenparameter.Anenn = 4
                Markisenparameter.Acount = 5
            Case Else
                Markisenparameter.Fehler = "Falscher Ausfall"
                Exit Sub
        End Select

        ' Adin is read from parameters H..H + 5 (12..17) according to the band, e.g. Acount 2
        ' reads parameter 14.
        Markisenparameter.Adin = Konsolenparameter(Markisenparameter.Markisentyp.Markisennr, H + Markisenparameter.Acount)
        ' For example, a Breite of 4500 gives Bnenn 4.5 and Beff 4.37.
        Markisenparameter.Bnenn = Markisenparameter.Breite / 1000
        Markisenparameter.Beff = Markisenparameter.Bnenn - 0.13
        Markisenparameter.Fläche = Markisenparameter.Adin * Markisenparameter.Bnenn

        '/** Anzahl Arme, FIX oder keintrag durch Anwender **/

        If Markisenparameter.Anzahl_Arme = 0 Then
            Markisenparameter.Anzahl_Arme = 2

            Select Case Markisenparameter.Markisentyp.Markisennr

                Case VIVA, VIVA_VP
                    If Markisenparameter.Bnenn > 6.5 Then Markisenparameter.Anzahl_Arme = 3

                Case C2, C2_VP, Areia, Areia_VP
                    If Markisenparameter.Bnenn > 6 Then Markisenparameter.Anzahl_Arme = 3

                Case Cleo5530
                    Markisenparameter.Anzahl_Arme = 2

                Case Cleo7030, Cleo7040, Cleo7040VP
                    If Markisenparameter.Bnenn > 6 Then Markisenparameter.Anzahl_Arme = 3

                Case PAN7040
                    If Markisenparameter.Bnenn > 6 Then Markisenparameter.Anzahl_Arme = 3

            End Select

        Else

            Markisenparameter.Ab = Markisenparameter.Ab  '/* die Varible AB wurd bei Aufruf übergeben */

        End If


        ' Wind class 1 reads parameter 11 and class 2 reads parameter 10, the rows before H.
        ' Class 0 means no wind load. Any other value, including a negative one, is stored back
        ' as 2.
        Select Case Markisenparameter.Windklasse

            Case 0
                Markisenparameter.q = 0
            Case 1, 2
                Markisenparameter.q = Konsolenparameter(Markisenparameter.Markisentyp.Markisennr, H - Markisenparameter.Windklasse)
            Case Else
                Markisenparameter.Windklasse = 2
                Markisenparameter.q = Konsolenparameter(Markisenparameter.Markisentyp.Markisennr, H - Markisenparameter.Windklasse)

        End Select

        ' The larger factor applies from the 3.5 band upwards, or for an area above 15.75. For
        ' example, Adin 3.2 times Bnenn 5 gives 16 and therefore 0.5.
        If Markisenparameter.Anenn >= 3.5 Or Markisenparameter.Fläche > 15.75 Then

            Markisenparameter.alpha = 0.5

        Else

            Markisenparameter.alpha = 0.4

        End If

        ' The GT row is read only while the field is still 0. A value set by the caller, or one
        ' written here by an earlier case, takes precedence.
        If Markisenparameter.Tuchgewicht = 0 Then

            Markisenparameter.Tuchgewicht = Konsolenparameter(Markisenparameter.Markisentyp.Markisennr, GT)

        End If

        ' Cloth force: weight times Beff times Anenn. For example, weight 3, Beff 4.37 and Anenn
        ' 2.5 give about 32.8.
        Markisenparameter.Ft = (Markisenparameter.Tuchgewicht * Markisenparameter.Beff * Markisenparameter.Anenn)

        If Markisenparameter.Tuchgewicht_VP = 0 Then

            Markisenparameter.Tuchgewicht_VP = Konsolenparameter(Markisenparameter.Markisentyp.Markisennr, GvpT)

        End If

        ' Any name containing "Vario", also at its start, gets the front-panel cloth force.
        If InStr(Markisenparameter.Markisentyp.Bezeichnung, "Vario") > 0 Then

            Markisenparameter.VPnenn = 1.5
            ' The front panel cloth uses the fixed length 1.5 instead of Anenn.
            Markisenparameter.Fvpt = Markisenparameter.Tuchgewicht_VP * Markisenparameter.Beff * Markisenparameter.VPnenn

        Else

            Markisenparameter.Fvpt = 0

        End If

        ' With VWS above 0 the Ob in the Fb denominator is used as it is. Otherwise 0.01 is
        ' subtracted, so an Ob of 0.2 becomes 0.19.
        If Markisenparameter.VWS > 0 Then

            Korrfakt = 0

        Else

            Korrfakt = 0.01

        End If

        ' Wind force alpha * q * Beff * Adin. Wind class 0 gives q = 0, so Fw is 0 as well.
        Markisenparameter.Fw = (Markisenparameter.alpha * Markisenparameter.q * Markisenparameter.Beff * Markisenparameter.Adin)
        ' Sums the three per-width rows GPm, Gvp and Gfr times Bnenn, the front panel cloth, the
        ' Fantr row and twice FE. Drehmoment_berechnen applies this load at the full arm length.
        Markisenparameter.Fp = ((Konsolenparameter(Markisenparameter.Markisentyp.Markisennr, GPm) + Konsolenparameter(Markisenparameter.Markisentyp.Markisennr, Gvp) + Konsolenparameter(Markisenparameter.Markisentyp.Markisennr, Gfr)) * Markisenparameter.Bnenn + Markisenparameter.Fvpt + Konsolenparameter(Markisenparameter.Markisentyp.Markisennr, Fantr) + (2 * Konsolenparameter(Markisenparameter.Markisentyp.Markisennr, FE)))
        ' The band also selects the pull-out force parameter, rows FA..FA + 5 (3..8). It is
        ' counted once per arm.
        Markisenparameter.Fa = Konsolenparameter(Markisenparameter.Markisentyp.Markisennr, FA + Markisenparameter.Acount) * Markisenparameter.Anzahl_Arme '/* Wechselfaktor */
        ' Because Fg is 0, the extra ceiling term in Drehmoment_berechnen adds nothing.
        Markisenparameter.Fg = 0              '/* zur Info: Befestigungskraft Wand durch Gravitationsmoment */

    End Sub

    ''' <summary>
    ''' Turns the forces from FIXParameter_berechnen into the moment Mges, the per-arm moment M and
    ''' the force per fixing Fb. It needs Ob, n and K from Parameter_setzen and Korrfakt from
    ''' FIXParameter_berechnen for the same case.
    ''' </summary>
    Private Sub Drehmoment_berechnen(ByRef Markisenparameter As struct_Markisenparameter)

        Dim akt_WKP As Double = 0

        ' If a Fehler text is set, M, Mges and Fb keep their old values. After a reset, the zero
        ' Adin then makes Konsole_berechnen reject the case.
        If Len(Markisenparameter.Fehler) > 1 Then
            Exit Sub
        End If

        ' akt_WKP lengthens every lever arm below. With Montageplatte it always applies. Otherwise
        ' Cleo5530 never gets it, the Cleo7030 group gets it only for Konsolennr 8, and all other
        ' types get it for Konsolennr 3, 4, 7 and 8.
        If Markisenparameter.Montageplatte = True Then

            akt_WKP = Konsolenparameter(Markisenparameter.Markisentyp.Markisennr, Wkp)   '/* Strom durch Montageplatte IX2 und X2 */

        Else

            Select Case Markisenparameter.Markisentyp.Markisennr

                Case Cleo5530
                    akt_WKP = 0
                Case Cleo7030, Cleo7040, Cleo7040VP

                    If Markisenparameter.Konsolennr = 8 Then
                        akt_WKP = Konsolenparameter(Markisenparameter.Markisentyp.Markisennr, Wkp)   '/* Strom durch Konsole Montageplatte IX2 */
                    Else
                        akt_WKP = 0
                    End If
                Case Else

                    If (Markisenparameter.Konsolennr = 3) Or (Markisenparameter.Konsolennr = 4) Or (Markisenparameter.Konsolennr = 7) Or (Markisenparameter.Konsolennr = 8) Then

                        akt_WKP = Konsolenparameter(Markisenparameter.Markisentyp.Markisennr, Wkp)   '/* Strom durch Konsole Montageplatte beim 2. Satz */

                    Else

                        akt_WKP = 0

                    End If

            End Select

        End If

        Markisenparameter.Tm = Konsolenparameter(Markisenparameter.Markisentyp.Markisennr, TM)
        ' Fp acts at the full length Adin and the other forces at half of it, each lever extended
        ' by Tm, Wk and akt_WKP. For example, Adin 3, Tm 0.2, Fp 100 and Fa + Ft + Fw = 200 give
        ' 3.2 * 100 + 1.7 * 200 = 660, so M = 330 with two arms.
        Markisenparameter.Mges = ((Markisenparameter.Adin + Markisenparameter.Tm + Markisenparameter.Wk + akt_WKP) * Markisenparameter.Fp) + ((0.5 * Markisenparameter.Adin + Markisenparameter.Tm + Markisenparameter.Wk + akt_WKP) * (Markisenparameter.Fa + Markisenparameter.Ft + Markisenparameter.Fw))
        Markisenparameter.M = (Markisenparameter.Mges / Markisenparameter.Anzahl_Arme)

        ' Continuing the example, M 330, Ob 0.2, Korrfakt 0.01, n 2 and K 1 give 330 / 0.19 / 2,
        ' about 868.4. The division is in Double, so an n or K of 0 yields infinity rather than an
        ' exception.
        If Markisenparameter.Befestigungsart = 0 Then

            Markisenparameter.Fb = Markisenparameter.M / (Markisenparameter.Ob - Korrfakt) / Markisenparameter.n / Markisenparameter.K

        Else

            Markisenparameter.Fb = Markisenparameter.M / (Markisenparameter.Ob - Korrfakt) / Markisenparameter.n / Markisenparameter.K + (Markisenparameter.Fg / (2 * Markisenparameter.K * Markisenparameter.n))

        End If

    End Sub

    ''' <summary>
    ''' Runs the two calculation steps in order and reports whether the result is usable. When Fa or
    ''' Adin is 0, as a missing table value or an Ausfall outside the bands after a reset produces,
    ''' it zeroes the arm count and the results and returns False.
    ''' </summary>
    Public Function Konsole_berechnen(ByRef Markisenparameter As struct_Markisenparameter) As Boolean

        If Fehler = True Then

            Return False

        End If

        FIXParameter_berechnen(Markisenparameter)
        Drehmoment_berechnen(Markisenparameter)

        '/*** These Plausibililtäts check ***/

        If Markisenparameter.Fa = 0 Or Markisenparameter.Adin = 0 Then
            Markisenparameter.Anzahl_Arme = 0
            Markisenparameter.M = 0
            Markisenparameter.Mges = 0
            Markisenparameter.Fb = 0
            Return False
        Else
            Return True
        End If


    End Function

    ''' <summary>
    ''' Loads the geometry for the current Konsolennr (Ob, Ab and their difference Ub) and n from
    ''' column 1 of the force table. It must run before Konsole_berechnen for each candidate,
    ''' because Fb divides by these values.
    ''' </summary>
    Private Function Parameter_setzen(ByRef Markisenparameter As struct_Markisenparameter) As Boolean

        Dim akt_Index As Integer

        If Fehler = True Then
            Return False
        End If

        ' For example, Konsolennr 3 with VWS 0 reads Ob from row 31 and Ab from row 40. With VWS 1
        ' both come from row 40, so Ub becomes 0.
        If Markisenparameter.VWS > 0 Then

            akt_Index = Ab + Markisenparameter.Konsolennr - 1
            Markisenparameter.Ab = Konsolenparameter(Markisenparameter.Markisentyp.Markisennr, akt_Index)
            Markisenparameter.Ob = Markisenparameter.Ab

        Else

            akt_Index = Ob + Markisenparameter.Konsolennr - 1
            Markisenparameter.Ob = Konsolenparameter(Markisenparameter.Markisentyp.Markisennr, akt_Index)
            Markisenparameter.Ab = Konsolenparameter(Markisenparameter.Markisentyp.Markisennr, akt_Index + 9)

        End If


        Markisenparameter.Ub = Markisenparameter.Ob - Markisenparameter.Ab

        ' For example, type 2 with Konsolennr 5 reads index (2 - 1) * 8 + 5 = 13, which is data
        ' row 12, column 1.
        Markisenparameter.n = Befestigungskräfte(0, (Markisenparameter.Markisentyp.Markisennr - 1) * Anzahl_Konsolentypen + Markisenparameter.Konsolennr)

    End Function

    ''' <summary>
    ''' Price of one Konsole of the current Konsolennr, read from the column after the last
    ''' substrate column of the same force-table row.
    ''' </summary>
    Private Function Konsolenpreis(ByVal Markisenparameter As struct_Markisenparameter) As Double

        Konsolenpreis = Befestigungskräfte(AnzBefestigungskräfte + 1, (Markisenparameter.Markisentyp.Markisennr - 1) * Anzahl_Konsolentypen + Markisenparameter.Konsolennr)

    End Function

    ''' <summary>
    ''' Decides whether the current candidate is acceptable. As side effects it sets Preis and the
    ''' Konsole label and may replace the candidate with a cheaper alternative. The order is: the
    ''' type-row limits, then price and label, then the type-specific rules, then the capacity
    ''' check. The early checks return False directly, and otherwise only the capacity check decides
    ''' the result.
    ''' </summary>
    Private Function Zulässigkeit_Prüfen(ByRef Markisenparameter As struct_Markisenparameter) As Boolean

        Dim i As Integer
        Dim akt_Konsole, org_Konsole As String
        Dim int_Konsole As Integer
        Dim Kond As Double
        Dim Konskosten As Double
        Dim Befestigung As struct_Markisenparameter
        Dim Zulässig As Boolean

        '/* Prüfung der max bzw min Parameter */

        If Fehler = True Then
            Return False
        End If

        ' Every Markisentypen row of the same type is checked, from the last to the first, and any
        ' failed rule rejects the case. Slot 0 has Markisennr 0, so at i = 1 the previous-row
        ' tests always treat that row as the first of its type.
        For i = (AnzMarSaetze()) To 1 Step -1

            If Markisenarten(i).Markisennr = Markisenparameter.Markisentyp.Markisennr Then

                '/* Gibt es in der Markisentabelle für den gewünschten Ausfall Werte */

                If Markisenparameter.Ob = 0 Then

                    Return False

                End If

                '/* Frontbalken >= doppelter AAnenn ? */

                If (Konsolen_Fix = True) And ((Markisenparameter.Anzahl_Arme * ((Markisenparameter.Anenn * 1000) / 2)) > Markisenparameter.Breite) Then

                    Return False  '/* Breite zu klein für FIX */

                End If

                '/* Breitenmaxwert überschritten */

                If Markisenparameter.Breite > Markisenarten(i).Bmax Then

                    Return False

                End If

                '/* Ausfall <-> Breite */

                If (Markisenparameter.Ausfall >= Markisenarten(i).Amin) And (Markisenparameter.Breite < Markisenarten(i).Bmin) Then

                    Return False

                End If

                '/* Wenn es keinen vorhergehenden Parametersatz gibt und die Breite  * zu klein ist  */

                If (Markisenarten(i - 1).Markisennr <> Markisenparameter.Markisentyp.Markisennr) And (Markisenparameter.Breite < Markisenarten(i).Bmin) Then

                    Return False

                End If

                '/* Wenn es keinen vorhergehenden Parametersatz gibt und der Ausfall zu klein ist  */

                If (Markisenarten(i - 1).Markisennr <> Markisenparameter.Markisentyp.Markisennr) And (Markisenparameter.Ausfall < Markisenarten(i).Amin) Then

                    Return False

                End If

                '/* Wenn es einen folgenden Parametersatz gibt und der Ausfall größer als Amin nächste Satzes ist. */

                Try

                    ' On the last row of a type, its Amin is the upper bound for Ausfall, so with
                    ' the rows above an Ausfall of 3500 is rejected. Reading past the end of the
                    ' array throws, and the Catch applies the same bound.
                    If (Markisenarten(i + 1).Markisennr <> Markisenparameter.Markisentyp.Markisennr) And (Markisenparameter.Ausfall > Markisenarten(i).Amin) Then

                        Return False

                    End If

                Catch Parameter_Exception As Exception

                    If (Markisenparameter.Ausfall > Markisenarten(i).Amin) Then

                        Return False

                    End If

                End Try

            End If

        Next

        '/*** Prüfung Konsolenanzahl untere und obere Konsolenbelastbarkeit ***/

        '/*** Kosten und Konsole in Markisenparameter packen ****/

        Markisenparameter.Preis = (Markisenparameter.K * Markisenparameter.Anzahl_Arme) * Konsolenpreis(Markisenparameter) * g_Rabatt

        ' The format is the total count, a letter A..H for bracket 1..8, " / ", the price and
        ' " EUR". The string handling below assumes a one-digit count.
        Markisenparameter.Konsole = CStr(Markisenparameter.K * Markisenparameter.Anzahl_Arme) + CStr(Chr(65 + Markisenparameter.Konsolennr - 1)) + " / " + CType(Markisenparameter.Preis, Integer).ToString + " EUR"
        ' org_Konsole is the odd member of the Konsolennr pair: 1 and 2 give A, 3 and 4 give C, 5
        ' and 6 give E, and 7 and 8 give G. It is used for the "+1" options below.
        int_Konsole = (Markisenparameter.K * Markisenparameter.Anzahl_Arme)
        Select Case Markisenparameter.Konsolennr
            Case 1
                org_Konsole = "A"
            Case 2
                org_Konsole = "A"
            Case 3
                org_Konsole = "C"
            Case 4
                org_Konsole = "C"
            Case 5
                org_Konsole = "E"
            Case 6
                org_Konsole = "E"
            Case 7
                org_Konsole = "G"
            Case 8
                org_Konsole = "G"
        End Select

        ' *** Markisenspezifischer Konsolencode ***

        Try

            Select Case Markisenparameter.Markisentyp.Markisennr

                Case VIVA, VIVA_VP


                    ' For these types, a single Konsole per arm is rejected above an M of 750, and
                    ' substrate 8 excludes Konsolennr 2.
                    If Markisenparameter.K = 1 And Markisenparameter.M > 750 Then
                        Return False
                    End If

                    If Markisenparameter.Befestigungsuntergrund = 8 And Markisenparameter.Konsolennr = 2 Then
                        Return False
                    End If

                    ' From Bnenn 4 upwards, with two arms of one Konsole each, the count is raised
                    ' by one. For an even Konsolennr an option with the original count plus one of
                    ' the odd neighbour is appended: Konsolennr 2 gives "3B / p EUR ; 2B + 1A / c
                    ' EUR", where c = (2 * price B + price A) * g_Rabatt. From Anenn 3.5 upwards,
                    ' a total below four is rejected instead.
                    If Markisenparameter.Bnenn > 4 Then
                        If Markisenparameter.Anenn < 3.5 Then
                            If Markisenparameter.Anzahl_Arme = 2 And Markisenparameter.K = 1 Then
                                akt_Konsole = Left(Markisenparameter.Konsole, 2)
                                Markisenparameter.Preis = (int_Konsole + 1) * Konsolenpreis(Markisenparameter) * g_Rabatt
                                Markisenparameter.Konsole = CStr(int_Konsole + 1) & CStr(Chr(65 + Markisenparameter.Konsolennr - 1)) & " / " + CType(Markisenparameter.Preis, Integer).ToString + " EUR"

                                If org_Konsole <> Mid(Markisenparameter.Konsole, 2, 1) Then

                                    Markisenparameter.Konsole = Markisenparameter.Konsole & " ; " & akt_Konsole & " + 1" & org_Konsole
                                    Konskosten = (int_Konsole * Konsolenpreis(Markisenparameter) + Befestigungskräfte(AnzBefestigungskräfte + 1, ((Markisenparameter.Markisentyp.Markisennr - 1) * Anzahl_Konsolentypen + (Asc(Left(org_Konsole, 1)) - 65 + 1)))) * g_Rabatt
                                    Markisenparameter.Konsole = Markisenparameter.Konsole & " / " + CType(Konskosten, Integer).ToString + " EUR"

                                End If

                            End If

                        Else

                            If int_Konsole < 4 Then

                                Return False

                            End If

                        End If

                    End If

                ' The same count increase as above, decided only by width, one Konsole per arm and
                ' two arms, without the M and substrate limits.
                Case Sola, SOLA_VP

                    If (Markisenparameter.Bnenn > 4 And Markisenparameter.K = 1) Then

                        If Markisenparameter.Anzahl_Arme = 2 Then

                            akt_Konsole = Left(Markisenparameter.Konsole, 2)
                            Markisenparameter.Preis = (int_Konsole + 1) * Konsolenpreis(Markisenparameter) * g_Rabatt
                            Markisenparameter.Konsole = CStr(int_Konsole + 1) & CStr(Chr(65 + Markisenparameter.Konsolennr - 1)) & " / " + CType(Markisenparameter.Preis, Integer).ToString + " EUR"

                            If org_Konsole <> Mid(Markisenparameter.Konsole, 2, 1) Then

                                Markisenparameter.Konsole = Markisenparameter.Konsole & " ; " & akt_Konsole & " + 1" & org_Konsole
                                Konskosten = (int_Konsole * Konsolenpreis(Markisenparameter) + Befestigungskräfte(AnzBefestigungskräfte + 1, ((Markisenparameter.Markisentyp.Markisennr - 1) * Anzahl_Konsolentypen + (Asc(Left(org_Konsole, 1)) - 65 + 1)))) * g_Rabatt
                                Markisenparameter.Konsole = Markisenparameter.Konsole & " / " + CType(Konskosten, Integer).ToString + " EUR"

                            End If

                        End If

                    End If

                Case C2, C2_VP

                    ' For C2, Konsolennr 5 from Anenn 3 upwards needs at least four in total.
                    ' Konsolennr 4 with K above 1 is rejected for the 3.5 band up to Bnenn 5 and
                    ' for the 4 band up to Bnenn 5.5.
                    If ((Markisenparameter.Konsolennr = 5) And (Markisenparameter.Anenn >= 3)) Then

                        If int_Konsole < 4 Then

                            Return False

                        End If

                    End If

                    If ((Markisenparameter.Anenn = 3.5 And Markisenparameter.Bnenn <= 5 And Markisenparameter.K > 1 And Markisenparameter.Konsolennr = 4) Or (Markisenparameter.Anenn = 4 And Markisenparameter.Bnenn <= 5.5 And Markisenparameter.K > 1 And Markisenparameter.Konsolennr = 4)) Then

                        Return False

                    End If

                Case Areia, Areia_VP 'Areia

                    If Markisenparameter.K = 1 And Markisenparameter.M > 750 Then
                        Return False
                    End If

                    If (Markisenparameter.Befestigungsuntergrund = 8 And Markisenparameter.Konsolennr = 2) Then
                        Return False
                    End If

                    ' Unlike the VIVA branch, the count increase applies here at every Anenn and
                    ' has no minimum-total rule.
                    If Markisenparameter.Bnenn > 4 Then
                        If Markisenparameter.Anzahl_Arme = 2 And Markisenparameter.K = 1 Then
                            akt_Konsole = Left(Markisenparameter.Konsole, 2)
                            Markisenparameter.Preis = (int_Konsole + 1) * Konsolenpreis(Markisenparameter) * g_Rabatt
                            Markisenparameter.Konsole = CStr(int_Konsole + 1) & CStr(Chr(65 + Markisenparameter.Konsolennr - 1)) & " / " + CType(Markisenparameter.Preis, Integer).ToString + " EUR"
                            If org_Konsole <> Mid(Markisenparameter.Konsole, 2, 1) Then
                                Markisenparameter.Konsole = Markisenparameter.Konsole & " ; " & akt_Konsole & " + 1" & org_Konsole
                                Konskosten = (int_Konsole * Konsolenpreis(Markisenparameter) + Befestigungskräfte(AnzBefestigungskräfte + 1, ((Markisenparameter.Markisentyp.Markisennr - 1) * Anzahl_Konsolentypen + (Asc(Left(org_Konsole, 1)) - 65 + 1)))) * g_Rabatt
                                Markisenparameter.Konsole = Markisenparameter.Konsole & " / " + CType(Konskosten, Integer).ToString + " EUR"
                            End If

                        End If

                    End If

                ' Only the second character of the label changes, E to A and F to B. The price,
                ' Konsolennr and capacity check still refer to the original Konsolennr.
                Case Cleo5530
                    akt_Konsole = Markisenparameter.Konsole
                    Select Case Markisenparameter.Konsole.Substring(1, 1)
                        Case "E" : akt_Konsole = Markisenparameter.Konsole.Substring(0, 1) & "A" & Markisenparameter.Konsole.Substring(2)
                        Case "F" : akt_Konsole = Markisenparameter.Konsole.Substring(0, 1) & "B" & Markisenparameter.Konsole.Substring(2)
                    End Select
                    Markisenparameter.Konsole = akt_Konsole
            End Select

        Catch ex As Exception
        End Try


        ' The capacity gets a 5% margin: a table value of 2000 accepts an Fb of up to 2100.
        Kond = (1.05) * Befestigungskräfte(Markisenparameter.Befestigungsuntergrund, ((Markisenparameter.Markisentyp.Markisennr - 1) * Anzahl_Konsolentypen + Markisenparameter.Konsolennr))

        '/* Prüfung auf Fb(Befestigungskraft) Kond gegenüber Parameter Fb */

        Zulässig = (Kond >= Markisenparameter.Fb)

        ' Runs only on the first admissible result since the last reset. If K is still below Kmax,
        ' only the local copy changes. Otherwise each later Konsolennr of the same group, up to 4
        ' or 8, is tried with K 1 and 2 through the whole chain, and Found2 stops any deeper
        ' recursion.
        If (Zulässig And (Not (Found2))) Then

            '/*********************************************************************************/
            '/* Konsolencode eingeschränkt, weil VIVA und C2 nur durch Konsoleneinbau geht ?  */
            '/* Konsole A oder B, wenn es der gleiche Preis ist, Konsole B nehmen ????????    */
            '/*********************************************************************************/

            Befestigung = Markisenparameter

            Found2 = True

            If Markisenparameter.K < CShort(Konsolenparameter(Markisenparameter.Markisentyp.Markisennr, Kmax)) Then

                Befestigung.K = (Markisenparameter.K + 1) 'Konsolenzahl erhöhen 

            Else

                Befestigung.Konsolennr = (Markisenparameter.Konsolennr + 1) 'Konsolenzahl erhöhen 
                Befestigung.K = 1
                If Markisenparameter.Konsole = "" Then Markisenparameter.Konsole = " "
                If Markisenparameter.Konsolennr < 4 Or Markisenparameter.Konsolennr > 4 And Markisenparameter.Konsolennr < 8 Then

                    Dim max As Integer
                    If Markisenparameter.Konsolennr <= 4 Then max = 4 Else max = 8
                    For Befestigung.Konsolennr = Markisenparameter.Konsolennr + 1 To max 'jede Konsole probieren die noch geht
                        For Befestigung.K = 1 To 2
                            Dim Part_Befestigung As struct_Markisenparameter
                            Parameter_setzen(Befestigung)
                            If Befestigung.Konsole = "" Then Befestigung.Konsole = " "
                            If Konsole_berechnen(Befestigung) And Zulässigkeit_Prüfen(Befestigung) Then
                                ' The first character of a label is its count digit, so only
                                ' alternatives with a smaller total are considered. Such an
                                ' alternative becomes the main result only if it is also cheaper,
                                ' and in both cases the other label is appended after " ; ".
                                If Asc(Left(Befestigung.Konsole, 1)) < Asc(Left(Markisenparameter.Konsole, 1)) Then
                                    If Markisenparameter.Preis > Befestigung.Preis Then
                                        Part_Befestigung = Markisenparameter
                                        Markisenparameter = Befestigung
                                        Befestigung = Part_Befestigung
                                    End If
                                    Markisenparameter.Konsole = Markisenparameter.Konsole & " ; " & Befestigung.Konsole
                                End If
                            End If
                        Next
                    Next

                End If

            End If

        End If


        ' Only the capacity check decides the result; the alternative search does not change it.
        Return Zulässig

    End Function

    ''' <summary>
    ''' Shows a modal message only while Fehler is True, so callers raise the flag before calling.
    ''' </summary>
    Private Sub Errormessage(ByVal Fehlertext As String)

        If Fehler = True Then

            MsgBox(Fehlertext, vbCritical, "FEHLERMELDUNG")

        End If

    End Sub

    ''' <summary>
    ''' Clears Found2, the Fehler flag and every derived value, but keeps the inputs: type, sizes,
    ''' wind class, mounting, substrate, Anzahl_Arme, K, n, Wk, VWS, Montageplatte and cloth
    ''' weights. Parameter_Reset differs in also clearing Anzahl_Arme, K, n and Wk and in leaving
    ''' Found2 alone.
    ''' </summary>
    Private Sub intern_Parameter_Reset(ByRef Markisenparameter As struct_Markisenparameter)

        Found2 = False
        Markisenparameter.Fb = 0
        Markisenparameter.Konsole = ""
        Markisenparameter.Konsolennr = 0
        Markisenparameter.Anenn = 0
        Markisenparameter.Adin = 0
        Markisenparameter.Acount = 0
        Markisenparameter.Bnenn = 0
        Markisenparameter.Beff = 0
        Markisenparameter.Fläche = 0
        Markisenparameter.Fvpt = 0
        Markisenparameter.Fp = 0
        Markisenparameter.Ft = 0
        Markisenparameter.Fw = 0
        Markisenparameter.Fa = 0
        Markisenparameter.Fg = 0
        Markisenparameter.M = 0
        Markisenparameter.Mges = 0
        Markisenparameter.q = 0
        Markisenparameter.Ob = 0
        Markisenparameter.Ab = 0
        Markisenparameter.Tm = 0
        Markisenparameter.Ub = 0
        Markisenparameter.alpha = 0
        Markisenparameter.Preis = 0
        Markisenparameter.Fehler = ""
        Fehler = False

    End Sub
    ''' <summary>
    ''' Writes nine semicolon-separated files: Konsole labels, Fb with arm counts, and Mges, one
    ''' file of each per wind class 0..2. Each file covers every type, wall and ceiling mounting and
    ''' substrate over a grid of Breite 1000..7000 and Ausfall 1500..4000, and the transposed set
    ''' follows via Tabelle_generieren_quer. The caller's structure is overwritten case by case and
    ''' ends holding the last case.
    ''' </summary>
    Public Sub Tabelle_generieren(ByRef Markisenparameter As struct_Markisenparameter, ByVal g_Faktor As Double, ByVal mit_Alternativen As Boolean)

        Dim Zeile As String
        Dim Ausfallspalte As Integer
        Dim Breitenspalte As Integer
        Dim Markisenspalte As Integer
        Dim Windklasse As Integer
        Dim Befestigungsuntergrund As Integer
        Dim Befestigungsstreifen As Integer
        Dim Befestigungsklammern As Integer
        Dim Konsolenwerte(6, 30) As Double
        Dim i As Integer
        Dim FileKonsolen As System.IO.StreamWriter
        Dim ix As Integer


        ' ********************* Generieren der 6 Konsolentabellen

        If Fehler = True Then
            Exit Sub
        End If

        ' Konsole_suchen recomputes g_Rabatt from Rabatt and this factor at its start, so the
        ' prices written below follow both.
        Preisfaktor = g_Faktor


        For Windklasse = 0 To 2

            For i = 1 To 3

                Select Case i

                    ' StreamWriter replaces existing files in the current directory. There is no
                    ' Catch here, so a locked file throws out of the method.
                    Case 1 : FileKonsolen = New System.IO.StreamWriter("Konsolen_WK" & CStr(Windklasse) & ".csv")
                    Case 2 : FileKonsolen = New System.IO.StreamWriter("Ausziehkräfte_WK" & CStr(Windklasse) & ".csv")
                    Case 3 : FileKonsolen = New System.IO.StreamWriter("Momente_WK" & CStr(Windklasse) & ".csv")

                End Select

                ' Each type number must occur in MarkisenTypen, because the lookup below keeps the
                ' first entry with that number.
                For Markisenspalte = 1 To Max_Markisen - 1

                    ' Only 0 runs, so Anzahl_Arme stays 0, arm counts are chosen automatically,
                    ' and the FIX branches below do not apply in this run.
                    For Befestigungsklammern = 0 To 0


                        For Befestigungsstreifen = 1 To 2

                            For Befestigungsuntergrund = 1 To AnzBefestigungskräfte

                                ' The moments file (i = 3) gets substrate 1 only, while the other
                                ' two files get every substrate.
                                If i <> 3 Or Befestigungsuntergrund = 1 Then

                                    FileKonsolen.WriteLine(";") '/** Leereine fügen ***/
                                    FileKonsolen.WriteLine(";") '/** Leereine fügen ***/
                                    intern_Parameter_Reset(Markisenparameter)

                                    For ix = 1 To MarkisenTypen.Length - 1
                                        If MarkisenTypen(ix).Markisennr = Markisenspalte Then
                                            Exit For
                                        End If
                                    Next

                                    Markisenparameter.Markisentyp = MarkisenTypen(ix)

                                    If Befestigungsklammern > 0 And Not (Markisenparameter.Markisentyp.Bezeichnung.Contains("VIVA") Or Markisenparameter.Markisentyp.Bezeichnung.Contains("AREIA") Or Markisenparameter.Markisentyp.Bezeichnung.Contains("CLEO_7")) Then
                                        Exit For
                                    End If

                                    FileKonsolen.WriteLine(";") '/** Leereine fügen ***/
                                    FileKonsolen.WriteLine(";") '/** Leereine fügen ***/

                                    Select Case Befestigungsstreifen

                                        Case 1 : Zeile = "Wandbefestigung "
                                            Markisenparameter.Befestigungsart = 0

                                        Case 2 : Zeile = "Deckenbefestigung "
                                            Markisenparameter.Befestigungsart = 1

                                    End Select


                                    Select Case Befestigungsklammern

                                        Case 1 : Zeile = Zeile + "3 Arme FIX ! "
                                        Case 2 : Zeile = Zeile + "4 Arme FIX ! "

                                    End Select

                                    FileKonsolen.WriteLine(Markisenparameter.Markisentyp.Bezeichnung & " - " & Zeile & " - Windklasse " & CStr(Windklasse) & " - Befestigungsuntergrund " & CStr(Befestigungsuntergrund) & ";")
                                    FileKonsolen.WriteLine(";") '/** Leereine fügen ***/

                                    Select Case i
                                        Case 1 : Zeile = "Kons;"
                                        Case 2 : Zeile = "FB(Anz_Kons);"
                                        Case 3 : Zeile = "Mges;"
                                    End Select

                                    '/** Spaltenüberschriften auslegen ***/

                                    For Ausfallspalte = 0 To 5
                                        Zeile = Zeile & CStr(1500 + (Ausfallspalte * 500)) & ";"
                                    Next
                                    FileKonsolen.WriteLine(Zeile)
                                    FileKonsolen.Flush()

                                    ' 25 rows, Breite 1000 to 7000 in steps of 250.
                                    For Breitenspalte = 0 To 24

                                        Zeile = CStr(1000 + (Breitenspalte * 250)) & ";"

                                        For Ausfallspalte = 0 To 5

                                            intern_Parameter_Reset(Markisenparameter)
                                            Markisenparameter.Breite = 1000 + (Breitenspalte * 250)
                                            Markisenparameter.Ausfall = 1500 + (Ausfallspalte * 500)
                                            Markisenparameter.Befestigungsuntergrund = Befestigungsuntergrund
                                            Markisenparameter.K = 0
                                            Markisenparameter.n = 0
                                            Markisenparameter.Windklasse = Windklasse

                                            '/*** Belegmarkise ***/

                                            Select Case Befestigungsklammern

                                                Case 0 : Markisenparameter.Anzahl_Arme = 0
                                                Case 1 : Markisenparameter.Anzahl_Arme = 3
                                                Case 2 : Markisenparameter.Anzahl_Arme = 4

                                            End Select
                                            ' Substrate 8 is computed with VWS 1, which changes
                                            ' the Ob and Ab rows and sets Korrfakt to 0.
                                            If Befestigungsuntergrund = 8 Then
                                                Markisenparameter.VWS = 1
                                            Else
                                                Markisenparameter.VWS = 0
                                            End If
                                            '/*** Suchmarkise ***/
                                            If Not Konsole_suchen(Markisenparameter) Then
                                                FileKonsolen.Close()
                                                Preisfaktor = 1
                                                MsgBox("Fehler", MsgBoxStyle.OkOnly)
                                                Exit Sub
                                            End If

                                            '/* Preis nach Markisensatz und Wandverstärkung bereinigen */

                                            Try

                                                ' The wall cell for substrate 1 is the base: its
                                                ' price is stored in Konsolenwerte and shown as 0,
                                                ' and later cells of the same type and size show the
                                                ' difference. For example, a base of 120 and a
                                                ' ceiling price of 150 print 30. The label keeps its
                                                ' first five characters, such as "2A / ", followed
                                                ' by the new price.
                                                If Befestigungsstreifen = 1 And Befestigungsuntergrund = 1 Then
                                                    Konsolenwerte(Ausfallspalte, Breitenspalte) = Markisenparameter.Preis 'Vormerken der Konsolenpreise
                                                    Markisenparameter.Preis = 0 '/* Der Preis aller weiteren Markisensatz und Wandverstärkung ist 0 */

                                                    If Mid(Markisenparameter.Konsole, 1, 1) <> "-" Then Markisenparameter.Konsole = Mid(Markisenparameter.Konsole, 1, 5) & CType(Markisenparameter.Preis, Integer).ToString + " EUR"

                                                Else

                                                    Markisenparameter.Preis -= Konsolenwerte(Ausfallspalte, Breitenspalte)
                                                    If Mid(Markisenparameter.Konsole, 1, 1) <> "-" Then Markisenparameter.Konsole = Mid(Markisenparameter.Konsole, 1, 5) & CType(Markisenparameter.Preis, Integer).ToString + " EUR"

                                                End If

                                            Catch Kon_Generierungs_Exception As Exception
                                            End Try

                                            Select Case i

                                                Case 1

                                                    If Markisenparameter.Konsole <> "--" Then

                                                        If mit_Alternativen Then

                                                            Zeile = Zeile & Markisenparameter.Konsole & ";"

                                                        Else

                                                            ' Without alternatives, the cell ends at the first
                                                            ' "R", which is the end of " EUR" in a single label.
                                                            Zeile = Zeile & Left(Markisenparameter.Konsole, InStr(Markisenparameter.Konsole, "R")) & ";"

                                                        End If

                                                    Else

                                                        Zeile = Zeile & "-" & ";"

                                                    End If

                                                Case 2

                                                    If (Markisenparameter.Fb > 0) Then

                                                        ' Fb is shown divided by 1000 with three decimals,
                                                        ' so 868.4 prints as 0.868, using the current
                                                        ' culture's separators.
                                                        Zeile = Zeile & String.Format("{0:#,###0.000}", (Markisenparameter.Fb / 1000))

                                                    Else

                                                        Zeile = Zeile & " - "

                                                    End If

                                                    If (Markisenparameter.Anzahl_Arme > 0) Then

                                                        Zeile = Zeile & " (" & CStr(Markisenparameter.Anzahl_Arme) & ")" & ";"

                                                    Else

                                                        Zeile = Zeile & " ( - )" & ";"

                                                    End If

                                                Case 3

                                                    ' Fix truncates toward zero, so 660.9 prints as 660.
                                                    Zeile = Zeile & CStr(Fix(Markisenparameter.Mges)) & ";"

                                            End Select

                                        Next

                                        FileKonsolen.WriteLine(Zeile)
                                        FileKonsolen.Flush()

                                    Next

                                End If

                            Next

                        Next

                    Next

                Next

                FileKonsolen.Close()

            Next

        Next


        ' The transposed tables use the same Preisfaktor. The factor is reset to 1 afterwards,
        ' also when the transposed run stops early.
        Tabelle_generieren_quer(Markisenparameter, mit_Alternativen)
        Preisfaktor = 1


    End Sub


    ''' <summary>
    ''' The same sweep as Tabelle_generieren, but with Ausfall in the rows and Breite in the columns
    ''' (1500 to 7000 in steps of 500), written to the _quer files. Each Konsole cell is split over
    ''' four columns. Every substrate is written to the moments file here, and Montageplatte is
    ''' forced to False. A file that cannot be created sets Fehler and ends the run.
    ''' </summary>
    Private Sub Tabelle_generieren_quer(ByRef Markisenparameter As struct_Markisenparameter, ByVal mit_Alternativen As Boolean)

        Dim Zeile As String
        Dim Ausfallspalte As Integer
        Dim Breitenspalte As Integer
        Dim Markisenspalte As Integer
        Dim Windklasse As Integer
        Dim Befestigungsuntergrund As Integer
        Dim Befestigungsstreifen As Integer
        Dim Befestigungsklammern As Integer
        Dim Konsolenwerte(6, 30) As Double
        Dim i As Integer
        Dim FileKonsolen As System.IO.StreamWriter
        Dim ix As Integer

        ' ********************* Generieren der 6 Konsolentabellen

        If Fehler = True Then
            Exit Sub
        End If


        For Windklasse = 0 To 2

            For i = 1 To 3

                Try

                    Select Case i

                        Case 1 : FileKonsolen = New System.IO.StreamWriter("Konsolen_WK_quer" & CStr(Windklasse) & ".csv")
                        Case 2 : FileKonsolen = New System.IO.StreamWriter("Ausziehkräfte_WK_quer" & CStr(Windklasse) & ".csv")
                        Case 3 : FileKonsolen = New System.IO.StreamWriter("Momente_WK_quer" & CStr(Windklasse) & ".csv")

                    End Select

                Catch Kon_Exception As Exception

                    Markisenparameter.Fehler = "Fehler beim Anlegen der Tabelle (Tabelle schon geöffnet ?)"
                    Fehler = True
                    Errormessage(Markisenparameter.Fehler)
                    Exit Sub

                End Try

                For Markisenspalte = 1 To Max_Markisen - 1

                    For Befestigungsklammern = 0 To 0

                        For Befestigungsstreifen = 1 To 2

                            For Befestigungsuntergrund = 1 To AnzBefestigungskräfte

                                FileKonsolen.WriteLine(";") '/** Leereine fügen ***/
                                FileKonsolen.WriteLine(";") '/** Leereine fügen ***/

                                intern_Parameter_Reset(Markisenparameter)

                                For ix = 1 To MarkisenTypen.Length - 1
                                    If MarkisenTypen(ix).Markisennr = Markisenspalte Then
                                        Exit For
                                    End If
                                Next

                                Markisenparameter.Markisentyp = MarkisenTypen(ix)

                                If Befestigungsklammern > 0 And Not (Markisenparameter.Markisentyp.Bezeichnung.Contains("VIVA") Or Markisenparameter.Markisentyp.Bezeichnung.Contains("AREIA") Or Markisenparameter.Markisentyp.Bezeichnung.Contains("CLEO_7")) Then
                                    Exit For
                                End If

                                FileKonsolen.WriteLine(";") '/** Leereine fügen ***/
                                FileKonsolen.WriteLine(";") '/** Leereine fügen ***/


                                Select Case Befestigungsstreifen

                                    Case 1 : Zeile = "Wandbefestigung "
                                        Markisenparameter.Befestigungsart = 0

                                    Case 2 : Zeile = "Deckenbefestigung "
                                        Markisenparameter.Befestigungsart = 1

                                End Select


                                Select Case Befestigungsklammern

                                    Case 1 : Zeile = Zeile + "3 Arme FIX ! "
                                    Case 2 : Zeile = Zeile + "4 Arme FIX ! "

                                End Select

                                Markisenparameter.Montageplatte = False

                                FileKonsolen.WriteLine(Markisenparameter.Markisentyp.Bezeichnung & " - " & Zeile & " - Windklasse " & CStr(Windklasse) & " - Befestigungsuntergrund " & CStr(Befestigungsuntergrund) & ";")
                                FileKonsolen.WriteLine(";") '/** Leereine fügen ***/

                                Select Case i
                                    Case 1 : Zeile = "Kons;"
                                    Case 2 : Zeile = "FB(Anz_Kons);"
                                    Case 3 : Zeile = "Mges;"
                                End Select

                                '/** Spaltenüberschriften auslegen ***/

                                Select Case i

                                    Case 1

                                        ' There are 12 width columns from 1500 to 7000. Each bracket
                                        ' column spans four cells.
                                        For Breitenspalte = 0 To 11
                                            Zeile = Zeile & CStr(1500 + (Breitenspalte * 500)) & ";" & ";" & ";" & ";"
                                        Next

                                    Case 2, 3

                                        For Breitenspalte = 0 To 11
                                            Zeile = Zeile & CStr(1500 + (Breitenspalte * 500)) & ";"
                                        Next

                                End Select

                                FileKonsolen.WriteLine(Zeile)
                                FileKonsolen.Flush()

                                For Ausfallspalte = 0 To 5

                                    Zeile = CStr(1500 + (Ausfallspalte * 500)) & ";"

                                    For Breitenspalte = 0 To 11

                                        intern_Parameter_Reset(Markisenparameter)
                                        Markisenparameter.Breite = 1500 + (Breitenspalte * 500)
                                        Markisenparameter.Ausfall = 1500 + (Ausfallspalte * 500)
                                        Markisenparameter.Befestigungsuntergrund = Befestigungsuntergrund
                                        Markisenparameter.K = 0
                                        Markisenparameter.n = 0
                                        Markisenparameter.Windklasse = Windklasse

                                        '/*** Belegmarkise ***/

                                        Select Case Befestigungsklammern

                                            Case 0 : Markisenparameter.Anzahl_Arme = 0
                                            Case 1 : Markisenparameter.Anzahl_Arme = 3
                                            Case 2 : Markisenparameter.Anzahl_Arme = 4

                                        End Select
                                        If Befestigungsuntergrund = 8 Then
                                            Markisenparameter.VWS = 1
                                        Else
                                            Markisenparameter.VWS = 0
                                        End If
                                        '/*** Suchmarkise ***/
                                        If Not Konsole_suchen(Markisenparameter) Then
                                            FileKonsolen.Close()
                                            MsgBox("Fehler", MsgBoxStyle.OkOnly)
                                            Exit Sub
                                        End If

                                        '/* Preis nach Markisensatz und Wandverstärkung bereinigen */

                                        Try

                                            ' The base price is kept per cell in this method's own
                                            ' Konsolenwerte, so the deltas here use the quer
                                            ' grid's sizes.
                                            If Befestigungsstreifen = 1 And Befestigungsuntergrund = 1 Then
                                                Konsolenwerte(Ausfallspalte, Breitenspalte) = Markisenparameter.Preis 'Vormerken der Konsolenpreise
                                                Markisenparameter.Preis = 0 '/* Der Preis aller weiteren Markisensatz und Wandverstärkung ist 0 */

                                                If Mid(Markisenparameter.Konsole, 1, 1) <> "-" Then Markisenparameter.Konsole = Mid(Markisenparameter.Konsole, 1, 5) & CType(Markisenparameter.Preis, Integer).ToString + " EUR"

                                            Else

                                                Markisenparameter.Preis -= Konsolenwerte(Ausfallspalte, Breitenspalte)
                                                If Mid(Markisenparameter.Konsole, 1, 1) <> "-" Then Markisenparameter.Konsole = Mid(Markisenparameter.Konsole, 1, 5) & CType(Markisenparameter.Preis, Integer).ToString + " EUR"

                                            End If

                                        Catch Kon_Generierungs_Exception As Exception
                                        End Try

                                        Select Case i
                                            Case 1

                                                If Markisenparameter.Konsole <> "--" Then

                                                    If mit_Alternativen Then

                                                        Zeile = Zeile & Markisenparameter.Konsole & ";" & ";" & ";" & ";"

                                                    Else
                                                        ' For example, "2A / 120 EUR" gives lh "2A / 120 ",
                                                        ' which is written as "2;A;/; 120 ;". InStr is
                                                        ' 1-based and Substring 0-based, so the text starts
                                                        ' just after "/". An lh of two characters or fewer
                                                        ' is written without separators.
                                                        Dim lh As String = Left(Markisenparameter.Konsole, InStr(Markisenparameter.Konsole, "EUR") - 1)
                                                        If lh.Length > 2 Then
                                                            Zeile = Zeile & lh.Substring(0, 1) & ";" & lh.Substring(1, 1) & ";/;" & lh.Substring(InStr(lh, "/")) & ";"
                                                        Else
                                                            Zeile = Zeile & lh
                                                        End If
                                                    End If

                                                Else

                                                    ' A cell without a result still takes four columns,
                                                    ' so the columns stay aligned with the headers.
                                                    Zeile = Zeile & ";" & ";" & ";" & ";"

                                                End If

                                            Case 2

                                                If (Markisenparameter.Fb > 0) Then

                                                    Zeile = Zeile & String.Format("{0:#,###0.000}", (Markisenparameter.Fb / 1000))

                                                Else

                                                    Zeile = Zeile & " - "

                                                End If

                                                If (Markisenparameter.Anzahl_Arme > 0) Then

                                                    Zeile = Zeile & " (" & CStr(Markisenparameter.Anzahl_Arme) & ")" & ";"

                                                Else

                                                    Zeile = Zeile & " ( - )" & ";"

                                                End If

                                            Case 3

                                                Zeile = Zeile & CStr(Fix(Markisenparameter.Mges)) & ";"

                                        End Select

                                    Next

                                    FileKonsolen.WriteLine(Zeile)
                                    FileKonsolen.Flush()

                                Next


                            Next

                        Next

                    Next

                Next

                FileKonsolen.Close()

            Next

        Next


    End Sub

    ''' <summary>
    ''' Writes three flat files with one line per combination of VWS pass, type, fixed-arm mode,
    ''' mounting, wind class, Ausfall and Breite. Each line has one cell per substrate: the
    ''' two-character Konsole code, Mges / 1000 and Fb / 1000. Each line starts with a key built
    ''' from the type name, mounting, pass, wind class and the two sizes. Preisfaktor is not changed
    ''' here.
    ''' </summary>
    Private Sub AS400_Tabelle_generieren(ByRef Markisenparameter As struct_Markisenparameter)

        Dim Ausfallspalte As Integer
        Dim Breitenspalte As Integer
        Dim Markisenspalte As Integer
        Dim Windklasse As Integer
        Dim Befestigungsuntergrund As Integer
        Dim Befestigungsstreifen As Integer
        Dim Befestigungsklammern As Integer
        Dim i As Integer
        Dim FileKonsolenAS400 As System.IO.StreamWriter
        Dim FileKraefteAS400 As System.IO.StreamWriter
        Dim FileMomentenAS400 As System.IO.StreamWriter
        Dim Zeile As String
        Dim Zeile1 As String
        Dim Zeile2 As String
        Dim ix As Integer

        ' ********************* Generieren der 6 Konsolentabellen
        If Fehler = True Then
            Exit Sub
        End If

        Try

            FileKonsolenAS400 = New System.IO.StreamWriter("Konsolen_AS400.csv")
            FileMomentenAS400 = New System.IO.StreamWriter("Momente_AS400.csv")
            FileKraefteAS400 = New System.IO.StreamWriter("Kraefte_AS400.csv")

            For i = 0 To 1

                For Markisenspalte = 1 To Max_Markisen - 1

                    ' Modes 1 and 2 fix 3 or 4 arms and run only for names containing the listed
                    ' substrings. For other types, Exit For leaves the Breite loop, so that
                    ' Ausfall produces no lines.
                    For Befestigungsklammern = 0 To 2

                        For Befestigungsstreifen = 1 To 2

                            For Windklasse = 0 To 2

                                For Ausfallspalte = 0 To 5

                                    ' 24 widths, from 1250 to 7000 in steps of 250.
                                    For Breitenspalte = 0 To 23

                                        intern_Parameter_Reset(Markisenparameter)
                                        For ix = 1 To MarkisenTypen.Length - 1
                                            If MarkisenTypen(ix).Markisennr = Markisenspalte Then
                                                Exit For
                                            End If
                                        Next

                                        Markisenparameter.Markisentyp = MarkisenTypen(ix)

                                        If Befestigungsklammern > 0 And Not (Markisenparameter.Markisentyp.Bezeichnung.Contains("VIVA") Or Markisenparameter.Markisentyp.Bezeichnung.Contains("AREIA") Or Markisenparameter.Markisentyp.Bezeichnung.Contains("CLEO_7") Or Markisenparameter.Markisentyp.Bezeichnung.Contains("PAN_7")) Then
                                            Exit For
                                        End If

                                        '/** Markisenbezeichnung übergeben */

                                        Select Case UCase(Markisenparameter.Markisentyp.Bezeichnung)
                                            Case "CLEO_7030"
                                                Zeile = "KOCLM"
                                            Case "CLEO_7040"
                                                Zeile = "KOCLL"
                                            Case "CP"
                                                Zeile = "KOCP"
                                            Case Else
                                                Zeile = "KO" & UCase(Mid(Markisenparameter.Markisentyp.Bezeichnung, 1, 2))
                                        End Select

                                        '/** Markisenbezeichnung übergeben */

                                        If InStr(Markisenparameter.Markisentyp.Bezeichnung, "Vario") > 0 Then

                                            Zeile = Zeile & "VP"

                                        End If

                                        Select Case Befestigungsstreifen

                                            Case 1 : Zeile = Zeile & "W"
                                                Markisenparameter.Befestigungsart = 0

                                            Case 2 : Zeile = Zeile & "D"
                                                Markisenparameter.Befestigungsart = 1

                                        End Select

                                        If i = 1 Then
                                            Zeile = Zeile & "V"
                                        End If
                                        Zeile = Zeile & ";WK" & CStr(Windklasse) & ";"
                                        Markisenparameter.Breite = 1250 + (Breitenspalte * 250)
                                        Markisenparameter.Ausfall = 1500 + (Ausfallspalte * 500)
                                        Markisenparameter.Windklasse = Windklasse

                                        Markisenparameter.Montageplatte = False

                                        Zeile = Zeile & CStr(Markisenparameter.Ausfall) & ";"
                                        Zeile = Zeile & CStr(Markisenparameter.Breite) & ";"

                                        Select Case Befestigungsklammern

                                            ' Fixed-arm lines replace the leading "KO" with "K3"
                                            ' or "K4".
                                            Case 1 : Zeile = "K3" & Zeile.Substring(2, Zeile.Length - 2)
                                            Case 2 : Zeile = "K4" & Zeile.Substring(2, Zeile.Length - 2)

                                        End Select

                                        ' All three files start from the same key, and each
                                        ' substrate then appends one cell to each of the three
                                        ' lines.
                                        Zeile1 = Zeile
                                        Zeile2 = Zeile

                                        For Befestigungsuntergrund = 1 To AnzBefestigungskräfte

                                            intern_Parameter_Reset(Markisenparameter)

                                            Markisenparameter.Befestigungsuntergrund = Befestigungsuntergrund
                                            Markisenparameter.K = 0
                                            Markisenparameter.n = 0
                                            ' VWS follows the pass for every substrate: 0 in the
                                            ' first pass and 1 in the second, which the key marks
                                            ' with "V".
                                            Markisenparameter.VWS = i

                                            '/*** Belegmarkise ***/

                                            Select Case Befestigungsklammern

                                                Case 0 : Markisenparameter.Anzahl_Arme = 0
                                                Case 1 : Markisenparameter.Anzahl_Arme = 3
                                                Case 2 : Markisenparameter.Anzahl_Arme = 4

                                            End Select

                                            '/*** Suchmarkise ***/

                                            If Not Konsole_suchen(Markisenparameter) Then
                                                FileKonsolenAS400.Close()
                                                FileMomentenAS400.Close()
                                                FileKraefteAS400.Close()
                                                MsgBox("Fehler", MsgBoxStyle.OkOnly)
                                                Exit Sub
                                            End If

                                            Console.WriteLine(Zeile)
                                            If Markisenparameter.Konsole <> "--" Then
                                                Zeile = Zeile & Left(Markisenparameter.Konsole, 2) & ";"
                                            Else

                                                Zeile = Zeile & "-" & ";"

                                            End If

                                            Zeile1 = Zeile1 & String.Format("{0:#,###0.000}", (Markisenparameter.Mges / 1000)) & ";"
                                            Zeile2 = Zeile2 & String.Format("{0:#,###0.000}", (Markisenparameter.Fb / 1000)) & ";"

                                        Next

                                        FileKonsolenAS400.WriteLine(Zeile)
                                        FileKonsolenAS400.Flush()

                                        FileMomentenAS400.WriteLine(Zeile1)
                                        FileMomentenAS400.Flush()

                                        FileKraefteAS400.WriteLine(Zeile2)
                                        FileKraefteAS400.Flush()

                                    Next

                                Next

                            Next

                        Next

                    Next

                Next

            Next

            FileKonsolenAS400.Close()
            FileMomentenAS400.Close()
            FileKraefteAS400.Close()


        Catch AS400_Exception As Exception

            ' Any exception during the whole run, including opening the files, ends here with the
            ' same message.
            Markisenparameter.Fehler = "Fehler beim Anlegen der Tabelle (Tabelle schon geöffnet ?)"
            Fehler = True
            Errormessage(Markisenparameter.Fehler)
            Exit Sub

        End Try


    End Sub

    '/*** Kompare von 2 Tabellen ***/

    Private Sub Tabellen_vergleichen()

        ' Compares Konsolen_WK2.csv with ALT_Konsolen_WK2.csv character by character and writes
        ' Konsolendifferenz_WK2.csv. Separators are kept, equal characters become "-" and
        ' differing ones become "new\old". A line whose first character has Val 0, meaning text or
        ' a leading 0, is copied whole.
        Dim FileKonsolen As System.IO.StreamReader
        Dim FileKonsolen1 As System.IO.StreamReader
        Dim FileKonsolen2 As System.IO.StreamWriter
        Dim Konsolenzeile As String
        Dim Konsolenzeile1 As String
        Dim Zeile As String
        Dim Spaltennummer As Integer

        If Fehler = True Then

            Exit Sub

        End If

        Dim k As Integer = 2

        FileKonsolen = New System.IO.StreamReader("Konsolen_WK" & CStr(k) & ".csv")        'Konsolentabelle neu
        FileKonsolen1 = New System.IO.StreamReader("ALT_Konsolen_WK" & CStr(k) & ".csv")   'Konsolentabelle alt
        FileKonsolen2 = New System.IO.StreamWriter("Konsolendifferenz_WK" & CStr(k) & ".csv") 'Differenzdatei Konsaolen

        Konsolenzeile = "_"

        ' For strings, <> Nothing is also False for "", so the loop ends after the first empty
        ' line or at the end of the file. That last pass still writes one empty line.
        Do While Konsolenzeile <> Nothing

            Try

                Konsolenzeile = FileKonsolen.ReadLine()          'Zeile aus Konsolentabelle neu
                Konsolenzeile1 = FileKonsolen1.ReadLine()        'zeile aus Konsolentabelle alt
                Zeile = ""

                For Spaltennummer = 1 To Len(Konsolenzeile)

                    If Not Mid(Konsolenzeile, Spaltennummer, 1) = ";" Then

                        If Spaltennummer = 1 And Val(Mid(Konsolenzeile, Spaltennummer, 1)) = 0 Then

                            Zeile = Konsolenzeile

                            Exit For

                        End If

                        ' Characters are compared by position, so a shift in one line marks
                        ' everything after it. Where the old line is shorter, Mid returns "" and
                        ' the cell shows "x\".
                        If Mid(Konsolenzeile, Spaltennummer, 1) = Mid(Konsolenzeile1, Spaltennummer, 1) Then

                            Zeile = Zeile & "-"

                        Else

                            Zeile = Zeile & Mid(Konsolenzeile, Spaltennummer, 1) & "\" & Mid(Konsolenzeile1, Spaltennummer, 1)

                        End If

                    Else

                        Zeile = Zeile & ";"

                    End If

                Next

                FileKonsolen2.WriteLine(Zeile)
                FileKonsolen2.Flush()

            Catch Vergleichs_Exception As Exception

                Exit Sub

            End Try

        Loop

    End Sub
    ''' <summary>
    ''' Full reset of the caller's structure. It clears results, intermediate values, K, n,
    ''' Anzahl_Arme, Wk and the Fehler flag, and keeps type, sizes, wind class, mounting, substrate,
    ''' VWS, Montageplatte and cloth weights.
    ''' </summary>
    Public Sub Parameter_Reset(ByRef Markisenparameter As struct_Markisenparameter)

        Markisenparameter.Fb = 0
        Markisenparameter.Konsole = ""
        Markisenparameter.Konsolennr = 0
        Markisenparameter.Anzahl_Arme = 0
        Markisenparameter.Anenn = 0
        Markisenparameter.Adin = 0
        Markisenparameter.Acount = 0
        Markisenparameter.Bnenn = 0
        Markisenparameter.Beff = 0
        Markisenparameter.Fläche = 0
        Markisenparameter.Fvpt = 0
        Markisenparameter.n = 0
        Markisenparameter.K = 0
        Markisenparameter.Fp = 0
        Markisenparameter.Ft = 0
        Markisenparameter.Fw = 0
        Markisenparameter.Fa = 0
        Markisenparameter.Fg = 0
        Markisenparameter.M = 0
        Markisenparameter.Mges = 0
        Markisenparameter.q = 0
        Markisenparameter.Ob = 0
        Markisenparameter.Ab = 0
        Markisenparameter.Tm = 0
        Markisenparameter.Ub = 0
        Markisenparameter.alpha = 0
        Markisenparameter.Preis = 0
        Markisenparameter.Fehler = ""
        Markisenparameter.Wk = 0
        Fehler = False

    End Sub

    ''' <summary>
    ''' Public entry point. If K, n, Ob or Ab is set, it checks that fixed configuration: it
    ''' completes Ob, Ab and Ub, computes once, and returns True with Konsole "--", Konsolennr 0 and
    ''' Preis 0, leaving the results in M, Mges and Fb. Otherwise it searches the wall (1..4) or
    ''' ceiling (5..8) group with K from 1 to Kmax and stops at the first admissible candidate. A
    ''' search without a fit also returns True with "--".
    ''' </summary>
    Public Function Konsole_suchen(ByRef Markisenparameter As struct_Markisenparameter) As Boolean

        '
        '/********************** Zwischenwerte mit 0 vorbelegen **********************/ 
        '
        Dim Zulässig As Boolean
        Dim i As Integer
        Dim arrayindex As Integer

        ' g_Rabatt is recomputed from Rabatt and the price factor on every search. For
        ' example, Rabatt 15 gives 0.85, and 1.7 with a table run's factor 2.
        g_Rabatt = (100 - Rabatt) / 100 * Preisfaktor
        ' Must be set before the search, because Zulässigkeit_Prüfen reads it for every candidate.
        If Markisenparameter.Anzahl_Arme > 0 Then
            Konsolen_Fix = True
        Else
            Konsolen_Fix = False
        End If

        If Fehler = True Then
            Return False
        End If

        Zulässig = False

        '/********************* Fehlervariablen ***********************/ 
        If Markisenparameter.K > 0 Or Markisenparameter.n > 0 Or Markisenparameter.Ob > 0 Or Markisenparameter.Ab > 0 Then

            ' A mismatch raises the flag here, and the n/K test below then returns False, unless
            ' the Ob/Ab test returns first.
            If Markisenparameter.K = 0 And Markisenparameter.n > 0 Or Markisenparameter.K > 0 And Markisenparameter.n = 0 Then
                Fehler = True
                Markisenparameter.Fehler = " n oder K ist 0"
            End If

            ' For example, Ab 0.15 and Ub 0.05 with Ob 0 complete Ob to 0.2.
            If Markisenparameter.Ob = 0 Then Markisenparameter.Ob = (Markisenparameter.Ab + Markisenparameter.Ub)
            If Markisenparameter.Ab = 0 Then Markisenparameter.Ab = (Markisenparameter.Ob - Markisenparameter.Ub)
            Markisenparameter.Ub = Markisenparameter.Ob - Markisenparameter.Ab

            If Markisenparameter.Ob = 0 Or Markisenparameter.Ab = 0 Then

                Fehler = True
                Markisenparameter.Fehler = "Parameterfehler OB/AB/UB"

                Return False

            End If

            If Markisenparameter.n = 0 Or Markisenparameter.K = 0 Then

                Fehler = True
                Markisenparameter.Fehler = "Parameterfehler n/K"

                Return False

            End If

            '/** Überprüfung des Parametersatzes ***/

            Konsole_berechnen(Markisenparameter)
            Markisenparameter.Konsolennr = 0
            Markisenparameter.Konsole = "--"
            Markisenparameter.Preis = 0

        Else

            ' This clears Fehler and Found2, which is why the Fehler test above has to come first.
            intern_Parameter_Reset(Markisenparameter)

            '/*** Markisenparameter **/
            arrayindex = 1

            If Markisenparameter.Befestigungsart = 1 Then
                arrayindex = arrayindex + 4
                i = 8
            Else
                i = 4
            End If

            For Markisenparameter.Konsolennr = arrayindex To i

                ' Candidates run in order of Konsolennr first and then K, so the first fit has the
                ' lowest Konsolennr and, for that Konsolennr, the fewest Konsolen per arm.
                For Markisenparameter.K = 1 To (Konsolenparameter(Markisenparameter.Markisentyp.Markisennr, Kmax))

                    Parameter_setzen(Markisenparameter)

                    If Konsole_berechnen(Markisenparameter) Then

                        Zulässig = Zulässigkeit_Prüfen(Markisenparameter)

                    End If

                    If Zulässig = True Then

                        Exit For

                    End If

                Next

                If Zulässig = True Then

                    Exit For

                End If

                ' After an inner loop without a fit, K is Kmax + 1, and stepping it back leaves
                ' the last value tried. The line after the outer loop does the same for
                ' Konsolennr.
                If Markisenparameter.K > CShort(Konsolenparameter(Markisenparameter.Markisentyp.Markisennr, Kmax)) Then
                    Markisenparameter.K = Markisenparameter.K - 1

                End If

            Next

            If Markisenparameter.Konsolennr > i Then Markisenparameter.Konsolennr -= 1

            ' Fehler here comes from a data problem among the candidates. The message is shown and
            ' the flag is cleared, so the next call can run.
            If Zulässig = False Or Fehler = True Then

                Markisenparameter.Konsole = "--"

                If Fehler = True Then

                    Errormessage(Markisenparameter.Fehler)
                    Fehler = False

                    Return False

                End If

            End If

        End If

        Return True


    End Function

    ''' <summary>
    ''' Shows the program and data versions in a message box and returns a copy of the filled
    ''' Version.
    ''' </summary>
    Public Function show_Version() As struct_Version

        Version = Get_Version_Info()
        Version.Programmversion = Programmversion
        MsgBox("Programmversion: " & Programmversion & " / Datenbankversion: " & Version.Aktuell)
        Return Version

    End Function

    Public Function has_new_Version(ByVal silent As Boolean) As struct_Version

        Version = Get_Version_Info()
        Version.Programmversion = Programmversion

        ' Server is converted to a number for this comparison. Values below 10000 lead to the data
        ' and program version messages, and anything else to the connection message.
        ' Get_Version_Info sets 9999999, which takes the Else branch.
        If Version.Server < 10000 Then

            If Version.has_new Then
                MsgBox("Ihre Datenbank ist veraltet, bitte laden Sie die neue Datenbank vom DOWNLOADBEREICH in app-server.example !")
            Else
                If Not silent Then MsgBox("Ihre Datenbankversion ist aktuell !", MsgBoxStyle.OkOnly, "Internetverbindung")
            End If

            If Version.has_new_PG Then
                MsgBox("Ihre Programmversion ist veraltet, bitte laden Sie die neue Programmversion vom DOWNLOADBEREICH in app-server.example !")
            Else
                If Not silent Then MsgBox("Ihre Programmversion ist aktuell !", MsgBoxStyle.OkOnly, "Internetverbindung")
            End If

        Else

            If Not silent Then MsgBox("Verbindung zum BRARELIA-Server fehlgeschlagen", MsgBoxStyle.OkOnly, "Internetverbindung")

        End If

        Return Version

    End Function

    ''' <summary>
    ''' Reads and checks the data file. The instance is usable only when both steps succeed, which
    ''' sets has_init to True and Fehler to False. Any failure leaves Fehler True, after which the
    ''' search and table methods return at once.
    ''' </summary>
    Public Sub New()

        Programmversion = MyVersion
        g_Rabatt = 1
        Spezial_User = False
        Intern = False
        Markisenparameter = Nothing
        Parameter_Reset(Markisenparameter)
        ' One empty slot stands in until Parameter_Einlesen re-dimensions the array from the
        ' table.
        ReDim MarkisenTypen(0)
        MarkisenTypen(0) = Nothing

        If Parameter_Einlesen() Then

            ' The check needs BCCsoll and BADsoll from the read, so it runs only after a
            ' successful read.
            If Parameterfile_Check() Then

                Spezial_User = True
                Fehler = False
                has_init = True

            Else

                Fehler = True

            End If


        Else

            Fehler = True

        End If


    End Sub

End Class
