' Part of a user control that binds a detail form's price editors either to a catalogue item or to
' a stock card. Nabinduj must run first: it stores the form, works out where the prices live and
' which VAT rate applies, and turns that into a field-path prefix and suffix. NabindujPolia uses
' that prefix and suffix for every binding. RefreshCien later re-resolves the price source and
' refreshes ten price levels. NastavNakupnyCennik shows the first price-list entry of the edited
' object.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelPredajneCeny
    Inherits ObneDor.Fw.Win.bXtraUserControl

    ''' <summary>
    ''' Returns the price source directly when it is a catalogue; otherwise it is cast to tKarta and
    ''' its Katalog is returned.
    ''' </summary>
    Private ReadOnly Property oKatalog As tKatalog
        Get
            If TypeOf oEditObjectKatalog Is tKatalog Then
                Return DirectCast(oEditObjectKatalog, tKatalog)
            Else
                Return DirectCast(oEditObjectKatalog, tKarta).Katalog
            End If
        End Get
    End Property

    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return ofrmEditDetail.AplikaciaData
        End Get
    End Property

    ''' <summary>
    ''' Order matters: the rate, prefix and suffix must all be set before NabindujPolia runs.
    ''' </summary>
    Public Sub Nabinduj(lofrmEditDetail As _frmEditDetail)

        ofrmEditDetail = lofrmEditDetail
        ' Makes the controls read-only or editable according to the form's edit mode.
        BLayoutControlPredajneCeny.ZmenReadOnlyAllControls(lofrmEditDetail.EditMod)

        If TypeOf lofrmEditDetail.EditObject Is tKatalog Then
            lSomKatalog = True
            SadzbaDPH = DirectCast(lofrmEditDetail.EditObject, tKatalog).DphSadzba
        End If

        ' Applies to tKarta and its subclasses: reads whether the card's warehouse is unbound and
        ' takes the card's VAT rate.
        If lofrmEditDetail.EditObject.GetType.IsSubclassOf(GetType(tKarta)) OrElse TypeOf lofrmEditDetail.EditObject Is tKarta Then
            JeSkladNeviazany = DirectCast(lofrmEditDetail.EditObject, tKarta).Sklad.Neviazany
            SadzbaDPH = DirectCast(lofrmEditDetail.EditObject, tKarta).DajDphSadzba()
        End If

        ' Non-VAT-payers always use the unit of work's non-payer rate, overriding whatever was
        ' chosen above.
        If Not ofrmEditDetail.AplikaciaData.PlatcaDPH Then SadzbaDPH = DirectCast(lofrmEditDetail.EditUnitOfWork, UnitOfWorkEcoSun).DphSadzbaNeplatca

        ' A card in an unbound warehouse keeps its own prices; a card in a bound warehouse edits
        ' its catalogue's prices instead.
        oEditObjectKatalog = DirectCast(lofrmEditDetail.EditObject, IOasisCeny)
        If Not lSomKatalog Then
            If Not JeSkladNeviazany Then
                oEditObjectKatalog = DirectCast(lofrmEditDetail.EditObject, tKarta).Katalog
            End If
        End If

        NastaveniaOasis = ofrmEditDetail.AplikaciaData.Nastavenia.GlobalOasis
        'Ak nie je Katalog
        If Not lSomKatalog Then
            If Not JeSkladNeviazany Then
                ' Bindings on a bound card go through its Katalog property, e.g. field
                ' "CenaNakupBezDph" becomes "Katalog.CenaNakupBezDph".
                lPrefix = "Katalog."
            End If
        Else
            ' A catalogue is never treated as unbound, so its bindings get neither prefix nor
            ' suffix.
            JeSkladNeviazany = False
        End If

        Dim lNavyseNeviaz As String = ""
        ' Unbound cards bind to suffixed fields, e.g. "CenaNakupBezDph" becomes
        ' "CenaNakupBezDphNeviazana".
        If JeSkladNeviazany Then lNavyseNeviaz = "Neviazana"

        'Ak jedna z hodnot je nula, dopocitaj z druhej
        If oEditObjectKatalog.CenaNakupBezDph <> 0 And oEditObjectKatalog.CenaNakupSDph = 0 Then
            ' Fills in the missing gross purchase price from the net price at SadzbaDPH. This runs
            ' only when net is non-zero and gross is zero.
            PrepoctyOasis.VypocitajCenyZdola(oEditObjectKatalog.CenaNakupBezDph, oEditObjectKatalog.CenaNakupSDph, SadzbaDPH, eCharakterCeny.Kombinovaná)
        End If

        If oEditObjectKatalog.CenaNakupBezDphS <> 0 And oEditObjectKatalog.CenaNakupSDphS = 0 Then
            ' Same completion for the second pair of purchase prices, the ones ending in S.
            PrepoctyOasis.VypocitajCenyZdola(oEditObjectKatalog.CenaNakupBezDphS, oEditObjectKatalog.CenaNakupSDphS, SadzbaDPH, eCharakterCeny.Kombinovaná)
        End If

        NabindujPolia(lNavyseNeviaz)
        NastavFormatCien()
        NastavFormaPoli()

        ' Set only after bindings and formats are in place.
        uzNastartoval = True
        If Not JeSkladNeviazany Then
            LayoutControlGroupCeny.Text = "Ceny z katalógu"
        Else
            LayoutControlGroupCeny.Text = "Ceny z karty"
        End If

        ' In browse mode BSimpleButton2 is disabled, on top of the read-only controls.
        If ofrmEditDetail.EditMod = EditMod.Prehliadanie Then
            BSimpleButton2.Enabled = False
        End If
    End Sub

    Public Sub NastavNakupnyCennik()
        Dim cennikyKolekia As XPCollectionSun = Nothing

        ' Získanie kolekcie cenníkov zo záznamu
        If TypeOf ofrmEditDetail.EditObject Is tKatalog Then
            cennikyKolekia = DirectCast(ofrmEditDetail.EditObject, tKatalog).Cenniky
        ElseIf TypeOf ofrmEditDetail.EditObject Is tKarta Then
            cennikyKolekia = DirectCast(ofrmEditDetail.EditObject, tKarta).Cenniky
        End If

        ' Prvá položka kolekcie
        Dim nakupnyCennik As tCennikPolozka = If(Not cennikyKolekia Is Nothing, cennikyKolekia.Cast(Of tCennikPolozka)().FirstOrDefault(), Nothing)

        ' Default

        Dim nazovCennika As String = "Nákupný cenník"
        Dim cenaBezDph As Double = 0.0
        Dim cenaSDph As Double = 0.0

        ' When there is no price list, the label keeps its default text and both editors show 0.
        If Not nakupnyCennik Is Nothing Then
            ' If the price list has no currency, Mena?. yields Nothing, so the label reads
            ' "Nákupný cenník ()".
            nazovCennika = String.Format("Nákupný cenník ({0})", nakupnyCennik.Cennik.Mena?.KodMeny)
            cenaBezDph = Convert.ToDouble(nakupnyCennik.CenaBezDph)
            cenaSDph = Convert.ToDouble(nakupnyCennik.CenaDph)
        End If
        SimpleLabelItemNakupnyCennik.Text = nazovCennika
        BCalcEditNakupnyCennikCenaBezDPH.EditValue = cenaBezDph
        BCalcEditNakupnyCennikCenaSDPH.EditValue = cenaSDph
    End Sub

    Public Sub RefreshCien()
        If Not lSomKatalog Then
            If Not JeSkladNeviazany Then
                ' Re-reads the card's Katalog, so a catalogue change on the card is picked up
                ' before refreshing.
                oEditObjectKatalog = DirectCast(ofrmEditDetail.EditObject, tKarta).Katalog
            End If
        End If
        ' Refreshes price levels "1" to "10" through the overload that takes the level number as
        ' text.
        For I As Integer = 1 To 10
            RefreshCien(I.ToString, True)
        Next
    End Sub

#Region "NabindujPolia"


    ''' <summary>
    ''' The first two editors are always bound; the others, the price-type combo and the blocked
    ''' checkbox are skipped when passed as Nothing. Each binding path is prefix + field + suffix.
    ''' </summary>
    Private Sub NabindujPolia(navyseNeviaz As String,
                                 bCalcEdit1 As bCalcEdit, pole1 As String,
                                 bCalcEdit2 As bCalcEdit, pole2 As String,
                                 bCalcEdit3 As bCalcEdit, pole3 As String,
                                 bCalcEdit4 As bCalcEdit, pole4 As String,
                                 bCalcEdit5 As bDateEdit, pole5 As String,
                                 bCalcEdit6 As bCalcEdit, pole6 As String,
                                 pDruhCeny As bImageComboBoxEdit, pPoleDruhCeny As String,
                                 pCheckBlok As bCheckEdit, pPoleBlokovana As String)
        ofrmEditDetail.BindXpoTextEdit(bCalcEdit1, lPrefix & pole1 & navyseNeviaz)
        ofrmEditDetail.BindXpoTextEdit(bCalcEdit2, lPrefix & pole2 & navyseNeviaz)

        If bCalcEdit3 IsNot Nothing Then ofrmEditDetail.BindXpoTextEdit(bCalcEdit3, lPrefix & pole3 & navyseNeviaz)
        If bCalcEdit4 IsNot Nothing Then ofrmEditDetail.BindXpoTextEdit(bCalcEdit4, lPrefix & pole4 & navyseNeviaz)
        If bCalcEdit5 IsNot Nothing Then ofrmEditDetail.BindXpoTextEdit(bCalcEdit5, lPrefix & pole5 & navyseNeviaz)
        If bCalcEdit6 IsNot Nothing Then ofrmEditDetail.BindXpoTextEdit(bCalcEdit6, lPrefix & pole6 & navyseNeviaz)

        If pDruhCeny IsNot Nothing Then
            ' Binds the combo to eDruhCeny values and then relabels its items for the active
            ' application.
            ofrmEditDetail.BindImageComboBoxEditEnum(pDruhCeny, GetType(eDruhCeny), lPrefix & pPoleDruhCeny & navyseNeviaz, False)
            PremenujItems(pDruhCeny)
        End If

        If pCheckBlok IsNot Nothing Then ofrmEditDetail.BindXpoCheckEdit(pCheckBlok, lPrefix & pPoleBlokovana & navyseNeviaz)

    End Sub

    ''' <summary>
    ''' When both flags are set, Miverio runs second, so Tip ends up labelled "Outlet".
    ''' </summary>
    Private Sub PremenujItems(pDruhCeny As bImageComboBoxEdit)
        ' Under Evmevia, Akcia is labelled "Akcia" and Tip is labelled "Náš tip".
        If ofrmEditDetail.AplikaciaData.SpolocneAppData.Evmevia Then
            pDruhCeny.PremenujItem({eDruhCeny.Akcia}, {"Akcia"})
            pDruhCeny.PremenujItem({eDruhCeny.Tip}, {"Náš tip"})
        End If
        If ofrmEditDetail.AplikaciaData.SpolocneAppData.Miverio Then
            pDruhCeny.PremenujItem({eDruhCeny.Tip}, {"Outlet"})
        End If
    End Sub

#End Region

End Class
End Namespace
