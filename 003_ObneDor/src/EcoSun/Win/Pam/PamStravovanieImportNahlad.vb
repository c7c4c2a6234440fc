Imports System.Text
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class PamStravovanieImportNahlad

    Private ReadOnly _vysledok As PamStravovanieImportVysledok

    ''' <summary>
    ''' Konštruktor pre dizajnér formulárov.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Hlavný konštruktor — prijíma výsledok importu a nastaví GridControl.
    ''' </summary>
    ''' <param name="vysledok">Výsledok importu.</param>
    Public Sub New(ByVal vysledok As PamStravovanieImportVysledok)

        ' Me.New() must run first: it creates the grid, label and buttons set below, which are
        ' Nothing before it.
        Me.New()

        Me._vysledok = vysledok

        Me.GridControl1.DataSource = vysledok.Riadky
        ' Import stays disabled unless the result allows it, leaving only Cancel for invalid data.
        Me.BSimpleButtonImportovat.Enabled = vysledok.MozeImportovat
        Me.LabelControlStav.Text = ZostavStav(vysledok)
        ' Column widths are fitted only after DataSource is set, so there are generated columns to
        ' fit.
        Me.GridView1.BestFitColumns()

    End Sub

    ''' <summary>
    ''' Zostaví text pre LabelControlStav z výsledku importu.
    ''' </summary>
    Private Shared Function ZostavStav(ByVal vysledok As PamStravovanieImportVysledok) As String

        Dim sb As New StringBuilder()

        ' Riadky must be non-null. Example: "Súbor: a.csv | riadky: 12 | chyby: 3".
        sb.AppendFormat("Súbor: {0} | riadky: {1} | chyby: {2}", vysledok.NazovSuboru, vysledok.Riadky.Count, vysledok.PocetChyb)

        ' Each general error goes on its own line below the summary; none leaves one line.
        For Each vc As String In vysledok.VseobecneChyby
            sb.AppendLine()
            sb.Append(vc)
        Next

        Return sb.ToString()

    End Function

    ''' <summary>
    ''' Klik na tlačidlo Importovať — zatvorí dialóg s DialogResult.OK.
    ''' </summary>
    Private Sub BSimpleButtonImportovat_Click(ByVal sender As System.Object, _
                                              ByVal e As System.EventArgs) _
                                          Handles BSimpleButtonImportovat.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Klik na tlačidlo Zrušiť — zatvorí dialóg s DialogResult.Cancel.
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) _
                                      Handles BSimpleButtonZrusit.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
End Namespace
