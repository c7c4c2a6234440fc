Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraBars
Imports Elcomm
Imports ObneDor.EcoSun.Win.Pu.DokladVP.astCisla
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Sys.Enum
Imports ObneDor.Fw.Win.Base
Imports DevExpress.XtraEditors.Repository

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPolVE
    Inherits EditPol
    Implements iFiscalEcoSunForm

    Private Sub PonukniKusyVydajNorlazo()
        Dim pPrijemCelkom As Decimal
        Dim pVydajCelkom As Decimal
        Dim pPomocny As Decimal
        Dim pKusyVydaj As Decimal

        Dim crZakazka As tZakazka
        Dim crSkladKarta As tSkladKarta

        crZakazka = ParentDokladVE?.Zakazka
        crSkladKarta = EditPolozkaFS?.SkladKarta
        ' Nothing is suggested unless the document has an order and the line has a stock card.
        ' Plain Or is fine here because both operands are locals that are already evaluated.
        If crZakazka Is Nothing Or crSkladKarta Is Nothing Then Return

        Using pUnit As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaDataEcoSun)

            'koľko kusov tejto POLOŽKY prišlo na Norlazo
            pPrijemCelkom = (From pohyb As tPolFS In New XPQuery(Of tPolFS)(pUnit)
                             Where (pohyb.SkladKarta.Oid = crSkladKarta.Oid And pohyb.DokladFS.Zakazka.Oid = crZakazka.Oid And pohyb.DokladFS.Oid <> ParentDokladVE.Oid)).Sum(Function(x) x.Prijem)

            'koľko kusov tejto POLOŽKY ide subdodávateľovi
            pVydajCelkom = (From pohyb As tPolFS In New XPQuery(Of tPolFS)(pUnit)
                            Where (pohyb.SkladKarta.Oid = crSkladKarta.Oid And pohyb.DokladFS.Zakazka.Oid = crZakazka.Oid And pohyb.DokladFS.Oid <> ParentDokladVE.Oid)).Sum(Function(x) x.Vydaj)
        End Using


        'už vydané kusy našej polozky
        pPomocny = 0
        ' This document is left out of the database totals and counted from its in-memory lines,
        ' so unsaved edits are included. The edited line is skipped because its value is the one
        ' being set.
        For Each AktPoloz As tPolFS In DirectCast(ParentDokladVE, tDokladFS).Polozky
            If (AktPoloz.SkladKarta IsNot Nothing) AndAlso (AktPoloz.SkladKarta.Oid.Equals(crSkladKarta.Oid)) AndAlso (AktPoloz IsNot EditPolozkaFS) Then
                pPomocny += AktPoloz.Vydaj
            End If
        Next
        ' The suggested quantity is stock received minus stock issued on other documents, minus
        ' issues on this document's other lines. For example, 10 received, 3 issued elsewhere and
        ' 2 on other lines gives 5. A negative result is clamped to 0, so over-issued stock never
        ' yields a negative quantity.
        pKusyVydaj = pPrijemCelkom - pVydajCelkom - pPomocny
        If pKusyVydaj < 0 Then pKusyVydaj = 0
        EditPolozkaFS.Vydaj = pKusyVydaj
    End Sub

#Region "Prepočet benzolu"
    Public Overrides Sub SpustPrepocetObjemu()
        MyBase.SpustPrepocetObjemu()
        If EditPolozka.Katalog Is Nothing Then Exit Sub
        If pbSearchLookUpEditKarta.EditValue Is Nothing Then Exit Sub
        If TypeOf EditPolozka.DokladFenrevel Is tDokladVE Then            'ak je doklad Predaj FENREVEL
            If Not String.IsNullOrEmpty(EditPolozka.Katalog.JKPOV) Then   'prepočet sa spustí len ak je zadané JKPOV
                ' A line that is not a tPolFS ends the recalculation without a dialog or an error.
                Try
                    Dim prepocet = New BenzolPrepocetNafty(AplikaciaWin, DirectCast(EditPolozka, tPolFS))
                    prepocet.ShowDialog()
                Catch exp As InvalidCastException
                    'do nothing
                End Try
            End If
        End If
    End Sub

    Public Overrides Sub ViditelnostPrepocetObjemu()
        MyBase.ViditelnostPrepocetObjemu()

        ' These are the same conditions SpustPrepocetObjemu checks before opening the dialog,
        ' except the document type.
        BarButtonPrepocetNafty.Enabled = (EditPolozka.Katalog IsNot Nothing AndAlso pbSearchLookUpEditKarta.EditValue IsNot Nothing AndAlso Not String.IsNullOrEmpty(EditPolozka.Katalog.JKPOV))
    End Sub

#End Region

#Region "Prirážka percento"
    Private Sub BCalcEditPrirazkaPercento_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BCalcEditPrirazkaPercento.ButtonClick
        ' Only the button tagged "1" starts the markup entry.
        If e.Button.Tag = "1" Then
            If AplikaciaData.SpolocneAppData.Sezam = False Then
                If AplikaciaData.SpolocneAppData.Pelvino Then
                    ZadatPrirazku()
                End If
            End If
        End If
    End Sub

    Private Sub ZadatPrirazku()

        ' With a zero average cost any markup would still give a zero price, so input is refused.
        If DirectCast(EditPolozka, tPolFS).PriemernaCena = 0 Then
            Info.Zakaz("Priemerná cena je nulová")
            Exit Sub
        End If

        Dim pInpBox As New XtraInputBoxArgs
        pInpBox.Caption = "Výpočet jednotkovej ceny"
        pInpBox.Prompt = "Zadajte prirážku za riadok"
        pInpBox.DefaultButtonIndex = 0
        Dim pEdit As New bCalcEdit
        pEdit.Properties.Mask.EditMask = "n4"
        pEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        pInpBox.Editor = pEdit
        pInpBox.DefaultResponse = DirectCast(EditPolozka, tPolFS).PrirazkaPercento

        Dim pVysledok As Object = XtraInputBox.Show(pInpBox)
        ' A cancelled box leaves both the price and the block flag unchanged.
        If pVysledok IsNot Nothing Then
            Dim pMnozstvo As Decimal
            pMnozstvo = CType(pVysledok, Decimal)
            'Skuška či Predaj FENREVEL je zadávaný v cudzej mene
            If CType(EditPolozka.DokladFenrevel, tDokladFenrevelShop)?.ZadavatVCudzejMene Then

                Dim pKurzHospodarskyNastavenia = AplikaciaDataEcoSun.Nastavenia.GlobalOasis.KurzCZ 'tu máme kurz v hospodárskych nastaveniach, použije sa pri prepočte na tuzemskú

                ' The unit price is average cost times one plus the markup percent. For example,
                ' cost 80 with markup 25 gives 80 * 1.25 = 100.
                EditPolozka.CenaBezDph = DirectCast(EditPolozka, tPolFS).PriemernaCena * (pMnozstvo / 100 + 1)

                ' Only a virtual document in CZK uses the rate from the economic settings. A zero
                ' settings rate falls back to the document's own rate.
                If (pKurzHospodarskyNastavenia <> 0 AndAlso EditPolozka.DokladFenrevel?.Typ?.VirtualnyDoklad = True AndAlso EditPolozka.DokladFenrevel?.Mena?.KodMeny.ToUpper().Equals("CZK") = True) Then 'ak je virtuálny interný doklad a je v CM CZK, CM cena sa vypočíta podľa kurzu z hospodárskych nastavení
                    EditPolozka.CmCenaBezDph = PrepoctyOasis.DajCenuZTuzemskej(EditPolozka.CenaBezDph, pKurzHospodarskyNastavenia, EditPolozka.ZaokruhlenieCMpriPrepocte)
                Else
                    EditPolozka.CmCenaBezDph = PrepoctyOasis.DajCenuZTuzemskej(EditPolozka.CenaBezDph, DirectCast(EditPolozka.DokladFenrevel, tDokladFenrevelShop).Kurz, EditPolozka.ZaokruhlenieCMpriPrepocte)
                End If

            Else
                EditPolozka.CenaBezDph = DirectCast(EditPolozka, tPolFS).PriemernaCena * (pMnozstvo / 100 + 1)
            End If

            EditPolozka.BlokovanaCena = True
        End If
    End Sub
#End Region

    Private Sub BLookUpEditXpcSklad_DataSourceChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcSklad.DataSourceChanged
        If BLookUpEditXpcSklad.Properties.DataSource IsNot Nothing Then
            ' Finished-goods warehouses are hidden only when the order-driven setting is on and
            ' the parent document has the order flag.
            If ZakazatSkladHotovychVyrobkov() Then
                If EditMod = EditMod.NewMod OrElse EditMod = EditMod.CopyMod Then
                    Dim pSkladyHotovychVyrobkov = From f In New XPQuery(Of tSklad)(EditUnitOfWork) Where f.SkladHotovychVyrobkov = True Select f.Oid

                    ' The exclusion is ANDed onto the existing criteria, and only in new or copy
                    ' mode, so saved lines still show their stored warehouse.
                    CType(BLookUpEditXpcSklad.Properties.DataSource, XPBaseCollection).Criteria = CType(BLookUpEditXpcSklad.Properties.DataSource, XPBaseCollection).Criteria And CriteriaOperator.FromLambda(Of tSklad)(Function(f) Not pSkladyHotovychVyrobkov.Contains(f.Oid))
                End If
            End If
        End If
    End Sub

    Private Function ZakazatSkladHotovychVyrobkov() As Boolean
        Return AplikaciaDataEcoSun.Nastavenia.GlobalOasis.OdbytHotovychVyrobkovPodlaObjednavok AndAlso ParentDoklad.PriznakOBJ
    End Function

    Private Sub BarButtonItemZadatCelkovuSumu_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZadatCelkovuSumu.ItemClick
        EditPolozka.ZadatCelkovuSumu()
    End Sub

    Private Sub BCalcEditCena_Validated(sender As Object, e As EventArgs) Handles BCalcEditCena.Validated
        'za každú zmenu, ktorej dôjdem na tuzemskej mene ulož cenu do cennika
        If AplikaciaDataEcoSun.SpolocneAppData.Valravio Then
            DirectCast(EditPolozka, tPolFS).ulozCenuDoCennika(DirectCast(EditPolozka, tPolFS).Cena)
        End If

        'Predchádzajúca cena kvôli histórii pri blokovanej zmene ceny
        Dim pEditPolozka As tPol = EditObject
        ' The previous price is kept only once, while the stored value is still 0, and only when
        ' the price went down. For example, 120 to 100 stores 120, and later changes do not
        ' overwrite it.
        If BCalcEditCena.IsModified AndAlso pEditPolozka.CenaBezDphPredZlP = 0 Then
            If CType(BCalcEditCena.OldEditValue, Decimal) > CType(BCalcEditCena.EditValue, Decimal) Then
                pEditPolozka.CenaBezDphPredZlP = CType(BCalcEditCena.OldEditValue, Decimal)
            End If
        End If
    End Sub

    Private Sub BCalcEditCenaZah_Validated(sender As Object, e As EventArgs) Handles BCalcEditCenaZah.Validated
        ' This is the foreign-currency counterpart of the price-list save done for the domestic
        ' price.
        If AplikaciaDataEcoSun.SpolocneAppData.Valravio Then
            DirectCast(EditPolozka, tPolFS).ulozCenuDoCennikaCM(DirectCast(EditPolozka, tPolFS).CmCena)
        End If
    End Sub

#Region "Fiskalizácia POKLADNICA"


    Private Sub PolozkaZobrazLCD(ByVal pPolozka As tPolFS)
        If pPolozka Is Nothing Then Exit Sub
        If Not DisplayPouzit Then Exit Sub
        Fiscal.DisplayPolozka(pPolozka.Nazov, pPolozka.Vydaj, pPolozka.CenaDph)
    End Sub


    ''' <summary>
    ''' The display is updated after save so it shows the stored name, quantity and price.
    ''' </summary>
    Private Sub EditPolVE_AfterSave() Handles Me.AfterSave
        PolozkaZobrazLCD(EditPolozkaFS)
    End Sub

#End Region

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZadatPrirazku.ItemClick
        If AplikaciaData.SpolocneAppData.Sezam = False Then
            EditPolozka.ZadatPrirazku()
        End If
    End Sub
End Class
End Namespace
