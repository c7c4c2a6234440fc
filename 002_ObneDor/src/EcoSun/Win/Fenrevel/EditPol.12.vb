' Part of the EditPol item editor that reacts to a card-lookup change notice and to two toolbar
' buttons. The packaging-return command first checks broken rules through VratPorusenePodmienky
' and lists them instead of running. Otherwise it measures how the parent document's matching
' issue quantity changes across VratPolozkyObalovParameterDobaSledovania and adds that change to
' the pieces field. The other button hands off to SpustPrepocetObjemu.
Imports DevExpress.Data.Helpers
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports System.Linq.Expressions
Imports DevExpress.Data.WcfLinq.Helpers
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data.DataSpolFun
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Trieda
Imports ObneDor.Fw.Base.ZJazyk
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraRichEdit.Fields
Imports DevExpress.XtraBars
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering.Helpers
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.Office
Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPol
    Inherits Fw.Win._frmEditDetail

    Private Sub pbSearchLookUpEditKarta_MenilNaFormulari() Handles pbSearchLookUpEditKarta.MenilNaFormulari
        ' BeginInvoke queues the value-changed handler on the form's message loop, so it runs
        ' after the current event finishes; the disposed check keeps it from posting to a closed
        ' form.
        If Me.IsDisposed Then Return
        BeginInvoke(New InvokeDelegateKatalog(AddressOf SearchLookUpEditKarta_EditValueChanged), True)
    End Sub

    Private Sub BarButtonVratenieObalov_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonVratenieObalov.ItemClick
        VratenieObalov()
    End Sub

    Private Sub VratenieObalov()
        ' Holds the quantity change that is added to the pieces field.
        Dim nesp As Decimal = 0

        Cursor = Cursors.WaitCursor

        ' When any rule is broken, the violations are shown in a list dialog and nothing else
        ' changes.
        Dim plist = VratPorusenePodmienky(EditPolozka)
        If plist.Count > 0 Then
            ListInicializacia("Porušené pravidlá", "Nemožno spustiť funkciu", True, Integer.MinValue, Integer.MaxValue)
            For Each rSurovka In plist
                ListRiadokPridat(rSurovka)
            Next
            ListShowDialog(False)
        Else
            ' Sums Vydaj over parent items with the same stock card whose DokladFS is DL and FA,
            ' FA with a ZbernaPolozka, or DL and Dobropis.
            Dim spolZaloh = ParentDoklad.PolozkyBase.Cast(Of tPolFS)().Where(Function(x) x.SkladKarta.Oid = EditPolozka.SkladKarta.Oid AndAlso (x.DokladFS.DL AndAlso x.DokladFS.FA OrElse (x.DokladFS.FA AndAlso x.ZbernaPolozka IsNot Nothing) OrElse (x.DokladFS.DL AndAlso x.DokladFS.Dobropis))).Sum(Function(x) x.Vydaj)
            Dim pocetDniObalNaDatum As Integer = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.DobaSledovaniaPohybovObalu
            Dim currDatum As Date = ParentDoklad.DatumV.Date
            ' The tracking setting is subtracted as months, not days, from the document date.
            Dim priorDatum As Date = currDatum.AddMonths(-pocetDniObalNaDatum)
            Dim found As Integer = VratPolozkyObalovParameterDobaSledovania(EditPolozka, priorDatum, currDatum)
            ' With nothing found, only a message is shown and the pieces value stays unchanged.
            If found = 0 Then
                Oznam("Na organizáciu " & DirectCast(ParentDoklad, tDokladFenrevelShop).Organizacia.Nazov & " nie je vydaný od " & priorDatum.ToShortDateString & " do " & currDatum.ToShortDateString & " žiadny obal " & EditPolozka.SkladKarta.Katalog.CisloNazov)
            Else
                ' The sum taken before the lookup call minus the same sum taken after it; for
                ' example, 10 before and 4 after gives 6.
                nesp = spolZaloh
                spolZaloh = ParentDoklad.PolozkyBase.Cast(Of tPolFS)().Where(Function(x) x.SkladKarta.Oid = EditPolozka.SkladKarta.Oid AndAlso (x.DokladFS.DL AndAlso x.DokladFS.FA OrElse (x.DokladFS.FA AndAlso x.ZbernaPolozka IsNot Nothing) OrElse (x.DokladFS.DL AndAlso x.DokladFS.Dobropis))).Sum(Function(x) x.Vydaj)
                nesp = nesp - spolZaloh

                ' Adds the change to the existing pieces value rather than replacing it.
                pbCalcEditKusy.EditValue = CDec(pbCalcEditKusy.EditValue) + nesp
                ' Any original invoice number is cleared once return items are generated.
                If pbTextEditCisloPovodnejFA IsNot Nothing Then
                    If Fw.Data.DataSpolFun.MaHodnotu(pbTextEditCisloPovodnejFA.EditValue) Then
                        pbTextEditCisloPovodnejFA.EditValue = Nothing
                    End If
                End If
                Oznam("Položky obalu na vrátenie boli vygenerované.")
            End If
        End If
        ' Restored on every path that does not throw.
        Cursor = Cursors.Default
    End Sub

    Private Sub BarButtonPrepocetNafty_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPrepocetNafty.ItemClick
        SpustPrepocetObjemu()
    End Sub

End Class
End Namespace
