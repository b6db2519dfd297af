Public Class Tabellen

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form Designer erforderlich.
        InitializeComponent()

    End Sub

    Private Sub mit_Preisen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnCompute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTabellen_erstellen.Click
        Dim bo_aw As New Berechnung.clsBerechnungen
        Dim st_mpar As Berechnung.clsBerechnungen.struct_Markisenparameter
        st_mpar = Nothing
        Meldetext.Visible = True
        ' Repaint now so the notice shows; generation below blocks the UI thread.
        Me.Refresh()
        ' CDbl uses the current culture: the default "1,0" reads as 1.0 only with a comma decimal
        ' separator. Non-numeric text throws.
        bo_aw.Tabelle_generieren(st_mpar, CDbl(g_Faktor.Text), mit_Alternativen.Checked)
        Meldetext.Visible = False
        Me.Close()
    End Sub

    Private Sub btnEnd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnd.Click
        Me.Close()
    End Sub

    Private Sub g_Faktor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles g_Faktor.TextChanged

    End Sub

    Private Sub Tabellen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
