' Handles events of an edit form for a tPamKmen record. On load it sets the ValidujPam flag and
' runs DatUplZmenyZdravStavu. When a tab page initialises, it builds the matching grid panel,
' links it to a child collection of the same EditObject and adds it to that page. A birth-date
' change may fill in the ZdravotnyStavOd date, and the statutory checkbox passes its state to
' NastavDatumyStatutara. Every handler works on the one shared EditObject.
Imports DevExpress.Snap.Extensions.Fields
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.XtraGrid
Imports DevExpress.Spreadsheet

Namespace EcoSun.Win.Pam
Partial Public Class EditKmen2
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private Sub EditKmen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The object is cast to tPamKmen and then to tOsoba to set ValidujPam, so a record that is
        ' not of both types raises InvalidCastException.
        DirectCast(DirectCast(EditObject, EcoSun.Data.tPamKmen), EcoSun.Data.tOsoba).ValidujPam = True
        DatUplZmenyZdravStavu()

    End Sub


    Private Sub BDateEditDatumNarodenia_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDatumNarodenia.EditValueChanged
        ' #1/1/0001# is the default Date value, so ZdravotnyStavOd is filled only while it is
        ' still unset and EditMod is 0. A date already there is never overwritten: entering
        ' 5/3/1980 sets it only while it is empty.
        If EditMod = 0 AndAlso DirectCast(EditObject, EcoSun.Data.tPamKmen).PamKmenParametre.ZdravotnyStavOd = #1/1/0001# Then
            ' A cleared date editor gives DBNull, which CDate cannot convert, so that case is
            ' skipped.
            If Not IsDBNull(BDateEditDatumNarodenia.EditValue) Then
                DirectCast(EditObject, EcoSun.Data.tPamKmen).PamKmenParametre.ZdravotnyStavOd = CDate(BDateEditDatumNarodenia.EditValue)
            End If
        End If
    End Sub

    Private Sub BXtraTabControlZamestnanec_PageInit(page As bXtraTabPage) Handles BXtraTabControlZamestnanec.PageInit
        ' page.Name is matched against each tab's Name, and a page with no match gets no panel.
        Select Case page.Name
            Case tabPracovnePomery.Name
                Dim pan1 = New uPanelGridPracovnyPomer

                'Vypínam Copy
                pan1.VypniCopy()

                'Init
                pan1.InitAsChildEdit(EditObject, "PracovnePomery", GetType(EditPracovnyPomer2), AplikaciaWin, True, Nothing, True)

                ' With EditMod 0, the New and Copy buttons of this grid are also hidden, on top of
                ' the VypniCopy call above.
                If EditMod = 0 Then
                    pan1.BarButtonItemNovy.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    pan1.BarButtonItemIkonaKopia.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                End If

                'Zneviditeľnenie
                pan1.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

                ' LayNew is passed with every panel added in this handler.
                page.AddPanel(pan1, LayNew)
            Case tabAdresy.Name
                Dim pan1 = New uPanelGridAdresaPam
                pan1.InitAsChildEdit(EditObject, "Adresy", GetType(EditAdresa), AplikaciaWin, True, Nothing, True)

                'Zneviditeľnenie
                pan1.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

                page.AddPanel(pan1, LayNew)
            Case tabRodinniPrislusnici.Name
                Dim pan1 = New uPanelGridRodinnyPrislusnici
                pan1.InitAsChildEdit(EditObject, "Rodina", GetType(EditRodinnyPrislusnik), AplikaciaWin, True, Nothing, True)
                page.AddPanel(pan1, LayNew)
            Case tabZrazky.Name
                Dim pan1 = New uPanelGridZrazky
                pan1.InitAsChildEdit(EditObject, "Zrazky", GetType(EditZrazky), AplikaciaWin, True, Nothing, True)
                page.AddPanel(pan1, LayNew)
            Case tabOsvedcenia.Name
                Dim pan1 = New uPanelGridOsvedcenieOsoba
                pan1.InitAsChildEdit(EditObject, "OsvedcenieOsoba", GetType(EditOsvedcenie), AplikaciaWin, True, Nothing, True)
                page.AddPanel(pan1, LayNew)
            Case tabPrilohy.Name
                Dim pan1 = New uPanelGridFileEcoSun
                pan1.InitAsChildEdit(EditObject, "Prilohy", Nothing, AplikaciaWin, True, Nothing, True)
                pan1.BarSubItemTlac.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

                page.AddPanel(pan1, LayNew)
        End Select
    End Sub

    Private Sub BCheckEditStatutar50Percent_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditStatutar50Percent.CheckedChanged
        ' The current checked state is passed on every change, so unchecking also calls
        ' NastavDatumyStatutara, with False.
        NastavDatumyStatutara(BCheckEditStatutar50Percent.Checked)

    End Sub

End Class
End Namespace
