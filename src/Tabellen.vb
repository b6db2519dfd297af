Public Class Tabellen

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form Designer erforderlich.
        InitializeComponent()

    End Sub

    Private Sub mit_Preisen_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnTabellen_erstellen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTabellen_erstellen.Click
        Dim bo_aw As New Berechnung.clsBerechnungen
        Dim st_mpar As Berechnung.clsBerechnungen.struct_Markisenparameter
        Dim Preisfaktor As Double
        st_mpar = Nothing
        ' The factor is read with a comma or a point as decimal separator, whatever the culture:
        ' "1,0" and "1.0" both give 1. Other text is refused and the dialog stays open.
        If Not Double.TryParse(g_Faktor.Text.Replace(",", "."), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, Preisfaktor) Then
            MsgBox("Bitte einen Preisfaktor wie 1,0 eingeben !", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        Meldetext.Visible = True
        ' Repaint now so the notice shows; generation below blocks the UI thread.
        Me.Refresh()
        bo_aw.Tabelle_generieren(st_mpar, Preisfaktor, mit_Alternativen.Checked)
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
