Partial Class Tabellen
    Inherits System.Windows.Forms.Form

    'Die Form überschreibt den Löschvorgang der Basisklasse, um Komponenten zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.g_Faktor = New System.Windows.Forms.TextBox
        Me.Faktor = New System.Windows.Forms.Label
        Me.mit_Alternativen = New System.Windows.Forms.CheckBox
        Me.btnTabellen_erstellen = New System.Windows.Forms.Button
        Me.btnEnd = New System.Windows.Forms.Button
        Me.Meldetext = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'g_Faktor
        '
        Me.g_Faktor.Location = New System.Drawing.Point(163, 83)
        Me.g_Faktor.Name = "g_Faktor"
        Me.g_Faktor.Size = New System.Drawing.Size(29, 22)
        Me.g_Faktor.TabIndex = 1
        Me.g_Faktor.Text = "1,0"
        '
        'Faktor
        '
        Me.Faktor.Location = New System.Drawing.Point(230, 83)
        Me.Faktor.Name = "Faktor"
        Me.Faktor.Size = New System.Drawing.Size(202, 27)
        Me.Faktor.TabIndex = 2
        Me.Faktor.Text = "Preisfaktor (Preis x Faktor)"
        '
        'mit_Alternativen
        '
        Me.mit_Alternativen.Location = New System.Drawing.Point(173, 9)
        Me.mit_Alternativen.Name = "mit_Alternativen"
        Me.mit_Alternativen.Size = New System.Drawing.Size(230, 28)
        Me.mit_Alternativen.TabIndex = 3
        Me.mit_Alternativen.Text = "          mit Alternativen"
        '
        'btnTabellen_erstellen
        '
        Me.btnTabellen_erstellen.Location = New System.Drawing.Point(278, 148)
        Me.btnTabellen_erstellen.Name = "btnTabellen_erstellen"
        Me.btnTabellen_erstellen.Size = New System.Drawing.Size(137, 31)
        Me.btnTabellen_erstellen.TabIndex = 8
        Me.btnTabellen_erstellen.Text = "&Erstellen"
        '
        'btnEnd
        '
        Me.btnEnd.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEnd.Location = New System.Drawing.Point(48, 148)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(136, 31)
        Me.btnEnd.TabIndex = 9
        Me.btnEnd.Text = "&Ende"
        '
        'Meldetext
        '
        Me.Meldetext.ForeColor = System.Drawing.Color.Red
        Me.Meldetext.Location = New System.Drawing.Point(38, 120)
        Me.Meldetext.Name = "Meldetext"
        Me.Meldetext.Size = New System.Drawing.Size(423, 18)
        Me.Meldetext.TabIndex = 10
        Me.Meldetext.Text = "Tabellen werden im Programmverzeichnis erstellt !!!! Bitte warten"
        Me.Meldetext.Visible = False
        '
        'Tabellen
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(480, 208)
        Me.Controls.Add(Me.Meldetext)
        Me.Controls.Add(Me.btnEnd)
        Me.Controls.Add(Me.btnTabellen_erstellen)
        Me.Controls.Add(Me.mit_Alternativen)
        Me.Controls.Add(Me.Faktor)
        Me.Controls.Add(Me.g_Faktor)
        Me.Name = "Tabellen"
        Me.Text = "Tabellen"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Faktor As System.Windows.Forms.Label
    Friend WithEvents mit_Alternativen As System.Windows.Forms.CheckBox
    Friend WithEvents btnTabellen_erstellen As System.Windows.Forms.Button
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents g_Faktor As System.Windows.Forms.TextBox
    Friend WithEvents Meldetext As System.Windows.Forms.Label
End Class
