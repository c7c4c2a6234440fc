' Loads, formats and locks down a panel that shows one catalog item's purchase prices and eight
' selling price rows, each with net, gross and "S" variants, a markup editor and a price-move
' button. nastavpolia sets up one row: it loads the row's values, then applies the price
' character, the price level, edit mode, user access rights and VAT payer status, with each later
' check able to override the enabled state set by an earlier one. NastavFormatCien sets which
' editor of each pair takes input. Validated events and RefreshCeny go through RefreshCien, which
' copies values from oEditObjectKatalog into the editors and then redraws the markup labels
' through ZmenPrirazku using oKatalog. Option Compare Text makes the string Select Case in
' RefreshCien ignore case.
Option Compare Text

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelPredajneCeny
    Inherits bXtraUserControl
    '*************************************************************************************************************************************
    Public Overloads Sub nastavpolia(Aka_cena As String, lBLabelPrirRealna As bLabelControl, lPresunCenu As bSimpleButton, _
                           lPrirazka As bCalcEdit, lPlatnostCeny As bDateEdit, _
                          lCharakterCeny As eCharakterCeny, lCenovaHladina As eCenoveHladiny, ZaokruhlenieCeny As eZaokruhlenie, _
                         lSimpleLabelItem As DevExpress.XtraLayout.SimpleLabelItem, lmena As tMena)
        '*************************************************************************************************************************************
        ' nastavim vecy ktore su na detaile
        lPresunCenu.ToolTip = "Prepočet <Medzera> sa vykoná podľa nastavenej" & vbNewLine & "prirážky z ceny " & lCenovaHladina.ToString
        ' Both tooltips append the price level enum's ToString, so users see the member name of
        ' eCenoveHladiny as written in code.
        lBLabelPrirRealna.ToolTip = "Aktuálna prirážka vypočítaná voči cene " & lCenovaHladina.ToString
        ' Passing True loads this row's editor values but skips the markup label recalculation, so
        ' nastavpolia never calls ZmenPrirazku itself.
        RefreshCien(Aka_cena, True)

        ' Obstaravacia, Predajna and Vypoctova get identical handling, and only Fixna differs. The
        ' Enabled values set here for lPrirazka and lPresunCenu are overwritten again by the price
        ' level check further down.
        Select Case lCharakterCeny
            Case eCharakterCeny.Obstaravacia
                lPrirazka.Enabled = True
                lPresunCenu.Enabled = True
                lPlatnostCeny.Enabled = True
                NastavPrirazky(lPrirazka)
            Case eCharakterCeny.Predajna
                lPrirazka.Enabled = True
                lPresunCenu.Enabled = True
                lPlatnostCeny.Enabled = True
                NastavPrirazky(lPrirazka)
            Case eCharakterCeny.Vypoctova
                lPrirazka.Enabled = True
                lPresunCenu.Enabled = True
                lPlatnostCeny.Enabled = True
                NastavPrirazky(lPrirazka)
            ' For a fixed price the row's layout items are looked up by prefix plus row key. For
            ' example, Aka_cena "3" yields "LCPresunCenu3", "LCPrirazka3" and so on. Each named
            ' item must exist in BLayoutControlPredajneCeny, because the results are cast and used
            ' directly with no Nothing check.
            Case eCharakterCeny.Fixna
                lPrirazka.Enabled = False
                lPresunCenu.Enabled = False
                lPlatnostCeny.Enabled = False
                Dim lCPresunCenu As String = String.Format("LCPresunCenu{0}", Aka_cena)
                Dim lCPrirazka As String = String.Format("LCPrirazka{0}", Aka_cena)
                Dim lCPrirRealna As String = String.Format("LCPrirRealna{0}", Aka_cena)

                Dim lCCenaBezDph As String = String.Format("LCCenaBezDph{0}", Aka_cena)
                Dim lCCenaSDph As String = String.Format("LCCenaSDph{0}", Aka_cena)
                Dim lCPlatnostCeny As String = String.Format("LCPlatnostCeny{0}", Aka_cena)


                Dim lCCenaBezDphS As String = String.Format("LCCenaBezDphS{0}", Aka_cena)
                Dim lCCenaSDphS As String = String.Format("LCCenaSDphS{0}", Aka_cena)

                Dim liSimpleLabelItemMenaC As String = String.Format("SiLabelMenaC{0}", Aka_cena)

                Dim liCDruh As String = String.Format("LCDruh{0}", Aka_cena)
                Dim liCBlok As String = String.Format("LCBlok{0}", Aka_cena)


                DirectCast(Me.BLayoutControlPredajneCeny.Items.FindByName(lCPresunCenu), DevExpress.XtraLayout.LayoutControlItem).ContentVisible = False
                DirectCast(Me.BLayoutControlPredajneCeny.Items.FindByName(lCPrirazka), DevExpress.XtraLayout.LayoutControlItem).ContentVisible = False

                DirectCast(Me.BLayoutControlPredajneCeny.Items.FindByName(lCPrirRealna), DevExpress.XtraLayout.LayoutControlItem).ContentVisible = False

                DirectCast(Me.BLayoutControlPredajneCeny.Items.FindByName(lCCenaBezDph), DevExpress.XtraLayout.LayoutControlItem).ContentVisible = False
                DirectCast(Me.BLayoutControlPredajneCeny.Items.FindByName(lCCenaSDph), DevExpress.XtraLayout.LayoutControlItem).ContentVisible = False
                DirectCast(Me.BLayoutControlPredajneCeny.Items.FindByName(lCPlatnostCeny), DevExpress.XtraLayout.LayoutControlItem).ContentVisible = False

                DirectCast(Me.BLayoutControlPredajneCeny.Items.FindByName(lCCenaBezDphS), DevExpress.XtraLayout.LayoutControlItem).ContentVisible = False
                DirectCast(Me.BLayoutControlPredajneCeny.Items.FindByName(lCCenaSDphS), DevExpress.XtraLayout.LayoutControlItem).ContentVisible = False

                ' This item is cast to SimpleLabelItem rather than LayoutControlItem, so the item
                ' named SiLabelMenaC plus the row key must be a simple label item.
                DirectCast(Me.BLayoutControlPredajneCeny.Items.FindByName(liSimpleLabelItemMenaC), DevExpress.XtraLayout.SimpleLabelItem).ContentVisible = False

                DirectCast(Me.BLayoutControlPredajneCeny.Items.FindByName(liCDruh), DevExpress.XtraLayout.LayoutControlItem).ContentVisible = False
                DirectCast(Me.BLayoutControlPredajneCeny.Items.FindByName(liCBlok), DevExpress.XtraLayout.LayoutControlItem).ContentVisible = False

        End Select
        '
        If Not lmena Is Nothing Then
            ' Shows the currency code when a currency is given. Otherwise the label is set to a
            ' single space rather than an empty string.
            lSimpleLabelItem.Text = lmena.KodMeny
        Else
            lSimpleLabelItem.Text = " "
        End If
        '
        If lCenovaHladina = eCenoveHladiny.Žiadna_cena Or lCharakterCeny = eCharakterCeny.Fixna Then
            lBLabelPrirRealna.Text = ""
            lPresunCenu.Enabled = False
            lPrirazka.Enabled = False
        Else
            lPresunCenu.Enabled = True
            lPrirazka.Enabled = True
        End If
        '
        If Me.ofrmEditDetail.EditMod = EditMod.eRead Then
            lPresunCenu.Enabled = False
        End If
        '
        If Me.ofrmEditDetail.AplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Zakaz Then
            lPrirazka.Enabled = False
            lBLabelPrirRealna.Text = ""
            BSimpleButtonHistoria.Enabled = False
            BSimpleButton2.Enabled = False
            BCheckButtonPresunCenu1.Enabled = False
            BCheckButtonPresunCenu2.Enabled = False
            BCheckButtonPresunCenu3.Enabled = False
            BCheckButtonPresunCenu4.Enabled = False
            BCheckButtonPresunCenu5.Enabled = False
            BCheckButtonPresunCenu6.Enabled = False
            BCheckButtonPresunCenu7.Enabled = False
            BCheckButtonPresunCenu8.Enabled = False

        End If
        '
        If Me.ofrmEditDetail.AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_PredajCenyKarty") = ePristup.Zakaz Then
            Me.BLayoutControlPredajneCeny.OptionsView.IsReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        End If
        '
        NastavBlokovanie(BCheckEditBlok1)
        NastavBlokovanie(BCheckEditBlok2)
        NastavBlokovanie(BCheckEditBlok3)
        NastavBlokovanie(BCheckEditBlok4)
        NastavBlokovanie(BCheckEditBlok5)
        NastavBlokovanie(BCheckEditBlok6)
        NastavBlokovanie(BCheckEditBlok7)
        NastavBlokovanie(BCheckEditBlok8)
        '
        If Not Me.ofrmEditDetail.AplikaciaData.PlatcaDPH Then
            Me.SimpleLabelItem8.Text = "Cena"
            Me.SimpleLabelItem10.Text = "Stará cena"
            Me.SimpleLabelItem9.ContentVisible = False
            '
            Me.LayoutControlItem94.ContentVisible = False
            Me.LCCenaSDph1.ContentVisible = False
            Me.LCCenaSDph2.ContentVisible = False
            Me.LCCenaSDph3.ContentVisible = False
            Me.LCCenaSDph4.ContentVisible = False
            Me.LCCenaSDph5.ContentVisible = False
            Me.LCCenaSDph6.ContentVisible = False
            Me.LCCenaSDph7.ContentVisible = False
            Me.LCCenaSDph8.ContentVisible = False
            '
            Me.SimpleLabelItem11.ContentVisible = False
            Me.LayoutControlItem97.ContentVisible = False
            Me.LCCenaSDphS1.ContentVisible = False
            Me.LCCenaSDphS2.ContentVisible = False
            Me.LCCenaSDphS3.ContentVisible = False
            Me.LCCenaSDphS4.ContentVisible = False
            Me.LCCenaSDphS5.ContentVisible = False
            Me.LCCenaSDphS6.ContentVisible = False
            Me.LCCenaSDphS7.ContentVisible = False
            Me.LCCenaSDphS8.ContentVisible = False

        End If
        '
    End Sub
    '**********************************************************************
    Private Sub NastavBlokovanie(BCheckEditBlok As bCheckEdit)
        '**********************************************************************
        BCheckEditBlok.ToolTip = "Blokovaná cena: zákaz hromadnej zmeny predajnej ceny " & Strings.Right(BCheckEditBlok.Name, 1)

    End Sub
    '******************************************************************************************
    Private Sub NastavCeny(lCenaBez As bCalcEdit, lCenaDPH As bCalcEdit, lCharakterCeny As eCharakterCeny)
        '******************************************************************************************
        Select Case lCharakterCeny
            ' For a purchase-character price the with-VAT editor takes input, while the net editor
            ' becomes read-only and is skipped by Tab.
            Case eCharakterCeny.Obstaravacia

                lCenaBez.ReadOnly = True
                lCenaBez.TabStop = False
                lCenaDPH.ReadOnly = False
                lCenaDPH.TabStop = True
            ' For a selling-character price the net editor takes input and the with-VAT editor
            ' becomes read-only and is skipped by Tab. Vypoctova has no case here, so its editors
            ' keep their current ReadOnly and TabStop settings.
            Case eCharakterCeny.Predajna

                lCenaBez.ReadOnly = False
                lCenaBez.TabStop = True
                lCenaDPH.ReadOnly = True
                lCenaDPH.TabStop = False
            ' A fixed price disables both editors instead of using ReadOnly, and it leaves TabStop
            ' unchanged.
            Case eCharakterCeny.Fixna

                lCenaBez.Enabled = False
                lCenaDPH.Enabled = False
        End Select

    End Sub
    '****************************************************************************************************
    Public Sub NastavFormatCeny(bCalcEditCenaBez As bCalcEdit, bCalcEditCenaS As bCalcEdit, bCalcEditCenaBezS As bCalcEdit, bCalcEditCenaSS As bCalcEdit, lZokruhlovanie As eZaokruhlenie, lCharakterCeny As eCharakterCeny)
        '****************************************************************************************************
        ' zatial aj nakupne v mene firmy
        ' pri naskupne nemame charateer ceny
        NastavCeny(bCalcEditCenaBez, bCalcEditCenaS, lCharakterCeny)
        ' Only the first pair gets ReadOnly and TabStop rules from NastavCeny, so those two
        ' editors must not be Nothing. The "S" pair gets only the single-editor formatting, which
        ' tolerates Nothing. That is why the ON call below can pass Nothing for them.
        NastavFormatCeny(bCalcEditCenaBez, lZokruhlovanie)
        NastavFormatCeny(bCalcEditCenaS, lZokruhlovanie)

        NastavFormatCeny(bCalcEditCenaBezS, lZokruhlovanie)
        NastavFormatCeny(bCalcEditCenaSS, lZokruhlovanie)
    End Sub
    '*************************************************************************************
    Public Sub NastavFormatCeny(bCalcEditCena As bCalcEdit, lZokruhlovanie As eZaokruhlenie)
        '*************************************************************************************

        If Not (bCalcEditCena Is Nothing) Then
            bCalcEditCena.NezobrazovatNulu = True
        End If
    End Sub
    '**************************************
    Public Sub NastavFormatCien()
        '***************************************
        If Me.ofrmEditDetail.AplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Povoleny Then
            'formatovanie prebehne podla char ceny v poli danej ceny
            NastavFormatCeny(BCalcEditCenaNakupnaBezDPH, BCalcEditCenaNakupnaSDPH, BCalcEditNakCenBezS, BCalcEditNakCenSDPHS, eZaokruhlenie.Predajne_ceny, eCharakterCeny.Predajna)
        Else
            ' Without the margin right the purchase editors are disabled instead of formatted. The
            ' ON pair and the Cm editor are still formatted by the calls that follow.
            BCalcEditCenaNakupnaBezDPH.Enabled = False
            BCalcEditCenaNakupnaSDPH.Enabled = False
            BCalcEditCenaNakupnaBezDPHSON.Enabled = False
            BCalcEditCenaNakupnaSDPHSON.Enabled = False
            BCalcEditCenaNakupCm.Enabled = False
        End If
        'formatovanie prebehne podla char ceny v poli danej ceny
        NastavFormatCeny(BCalcEditCenaNakupnaBezDPHSON, BCalcEditCenaNakupnaSDPHSON, Nothing, Nothing, eZaokruhlenie.Predajne_ceny, eCharakterCeny.Predajna)
        '
        NastavFormatCeny(BCalcEditCenaNakupCm, eZaokruhlenie.Predajne_ceny)
        ' Every selling row uses the shared selling-price rounding setting and its own character
        ' from NastaveniaOasis, so which editor of row n takes input follows CharakterCeny n.
        NastavFormatCeny(BCalcEditCenaBezDph1, BCalcEditCenaSDph1, BCalcEditCenaBezDph1S, BCalcEditCenaSDph1S, NastaveniaOasis.ZaokruhleniePredajnychCien, NastaveniaOasis.CharakterCeny1)
        NastavFormatCeny(BCalcEditCenaBezDph2, BCalcEditCenaSDph2, BCalcEditCenaBezDph2S, BCalcEditCenaSDph2S, NastaveniaOasis.ZaokruhleniePredajnychCien, NastaveniaOasis.CharakterCeny2)
        NastavFormatCeny(BCalcEditCenaBezDph3, BCalcEditCenaSDph3, BCalcEditCenaBezDph3S, BCalcEditCenaSDph3S, NastaveniaOasis.ZaokruhleniePredajnychCien, NastaveniaOasis.CharakterCeny3)
        NastavFormatCeny(BCalcEditCenaBezDph4, BCalcEditCenaSDph4, BCalcEditCenaBezDph4S, BCalcEditCenaSDph4S, NastaveniaOasis.ZaokruhleniePredajnychCien, NastaveniaOasis.CharakterCeny4)
        NastavFormatCeny(BCalcEditCenaBezDph5, BCalcEditCenaSDph5, BCalcEditCenaBezDph5S, BCalcEditCenaSDph5S, NastaveniaOasis.ZaokruhleniePredajnychCien, NastaveniaOasis.CharakterCeny5)
        NastavFormatCeny(BCalcEditCenaBezDph6, BCalcEditCenaSDph6, BCalcEditCenaBezDph6S, BCalcEditCenaSDph6S, NastaveniaOasis.ZaokruhleniePredajnychCien, NastaveniaOasis.CharakterCeny6)
        NastavFormatCeny(BCalcEditCenaBezDph7, BCalcEditCenaSDph7, BCalcEditCenaBezDph7S, BCalcEditCenaSDph7S, NastaveniaOasis.ZaokruhleniePredajnychCien, NastaveniaOasis.CharakterCeny7)
        NastavFormatCeny(BCalcEditCenaBezDph8, BCalcEditCenaSDph8, BCalcEditCenaBezDph8S, BCalcEditCenaSDph8S, NastaveniaOasis.ZaokruhleniePredajnychCien, NastaveniaOasis.CharakterCeny8)
    End Sub

    '***************************************************************************************
    Private Sub BTextEditCena_Validated(sender As System.Object, e As System.EventArgs) Handles BCalcEditCenaNakupnaBezDPH.Validated _
                                        , BCalcEditCenaNakupnaSDPH.Validated, BCalcEditCenaNakupnaBezDPHSON.Validated, BCalcEditCenaNakupnaSDPHSON.Validated, BCalcEditNakCenBezS.Validated, BCalcEditNakCenSDPHS.Validated _
                                        , BCalcEditCenaBezDph1.Validated, BCalcEditCenaSDph1.Validated, BCalcEditCenaBezDph2.Validated, BCalcEditCenaSDph2.Validated _
                                        , BCalcEditCenaBezDph3.Validated, BCalcEditCenaSDph3.Validated, BCalcEditCenaBezDph4.Validated, BCalcEditCenaSDph4.Validated _
                                        , BCalcEditCenaBezDph5.Validated, BCalcEditCenaSDph5.Validated, BCalcEditCenaBezDph6.Validated, BCalcEditCenaSDph6.Validated _
                                        , BCalcEditCenaBezDph7.Validated, BCalcEditCenaSDph7.Validated, BCalcEditCenaBezDph8.Validated, BCalcEditCenaSDph8.Validated
        '***************************************************************************************
        If Not (sender Is Nothing) Then
            ' Editors without a Tag are ignored. The Tag is read late-bound from the Object sender
            ' and converted to upper case, so a tag of "1b" becomes "1B" and matches a case in
            ' RefreshCien.
            If Not (sender.tag Is Nothing) Then
                Dim lAka_cena As String = sender.tag.ToString.ToUpper
                ' False makes RefreshCien also recompute all eight markup labels after the row's
                ' values are reloaded.
                RefreshCien(lAka_cena, False)

            End If
        End If


    End Sub
    ''' <summary>
    ''' Public entry point for other code; it always reloads the given row and recomputes the markup
    ''' labels.
    ''' </summary>
    Public Sub RefreshCeny(Aka_cena As String)
        RefreshCien(Aka_cena, False)
    End Sub
    '**************************************************************************
    Private Sub RefreshCien(Aka_cena As String, ByVal nerobPrirazky As Boolean)
        '**************************************************************************
        Select Case Aka_cena
            ' Row keys "nB" and "n" select the same row. Each row copies four values from
            ' oEditObjectKatalog: net, with VAT, and their "S" counterparts. A key that matches no
            ' case loads nothing, but the markup recalculation below still runs.
            Case "1B", "1"
                Me.BCalcEditCenaBezDph1.EditValue = Me.oEditObjectKatalog.CenaBezDph1
                Me.BCalcEditCenaSDph1.EditValue = Me.oEditObjectKatalog.CenaDph1
                Me.BCalcEditCenaBezDph1S.EditValue = Me.oEditObjectKatalog.CenaBezDph1S
                Me.BCalcEditCenaSDph1S.EditValue = Me.oEditObjectKatalog.CenaDph1S
            Case "2B", "2"
                Me.BCalcEditCenaBezDph2.EditValue = Me.oEditObjectKatalog.CenaBezDph2
                Me.BCalcEditCenaSDph2.EditValue = Me.oEditObjectKatalog.CenaDph2
                Me.BCalcEditCenaBezDph2S.EditValue = Me.oEditObjectKatalog.CenaBezDph2S
                Me.BCalcEditCenaSDph2S.EditValue = Me.oEditObjectKatalog.CenaDph2S
            Case "3B", "3"
                Me.BCalcEditCenaBezDph3.EditValue = Me.oEditObjectKatalog.CenaBezDph3
                Me.BCalcEditCenaSDph3.EditValue = Me.oEditObjectKatalog.CenaDph3
                Me.BCalcEditCenaBezDph3S.EditValue = Me.oEditObjectKatalog.CenaBezDph3S
                Me.BCalcEditCenaSDph3S.EditValue = Me.oEditObjectKatalog.CenaDph3S
            Case "4B", "4"
                Me.BCalcEditCenaBezDph4.EditValue = Me.oEditObjectKatalog.CenaBezDph4
                Me.BCalcEditCenaSDph4.EditValue = Me.oEditObjectKatalog.CenaDph4
                Me.BCalcEditCenaBezDph4S.EditValue = Me.oEditObjectKatalog.CenaBezDph4S
                Me.BCalcEditCenaSDph4S.EditValue = Me.oEditObjectKatalog.CenaDph4S
            Case "5B", "5"
                Me.BCalcEditCenaBezDph5.EditValue = Me.oEditObjectKatalog.CenaBezDph5
                Me.BCalcEditCenaSDph5.EditValue = Me.oEditObjectKatalog.CenaDph5
                Me.BCalcEditCenaBezDph5S.EditValue = Me.oEditObjectKatalog.CenaBezDph5S
                Me.BCalcEditCenaSDph5S.EditValue = Me.oEditObjectKatalog.CenaDph5S
            Case "6B", "6"
                Me.BCalcEditCenaBezDph6.EditValue = Me.oEditObjectKatalog.CenaBezDph6
                Me.BCalcEditCenaSDph6.EditValue = Me.oEditObjectKatalog.CenaDph6
                Me.BCalcEditCenaBezDph6S.EditValue = Me.oEditObjectKatalog.CenaBezDph6S
                Me.BCalcEditCenaSDph6S.EditValue = Me.oEditObjectKatalog.CenaDph6S
            Case "7B", "7"
                Me.BCalcEditCenaBezDph7.EditValue = Me.oEditObjectKatalog.CenaBezDph7
                Me.BCalcEditCenaSDph7.EditValue = Me.oEditObjectKatalog.CenaDph7
                Me.BCalcEditCenaBezDph7S.EditValue = Me.oEditObjectKatalog.CenaBezDph7S
                Me.BCalcEditCenaSDph7S.EditValue = Me.oEditObjectKatalog.CenaDph7S
            Case "8B", "8"
                Me.BCalcEditCenaBezDph8.EditValue = Me.oEditObjectKatalog.CenaBezDph8
                Me.BCalcEditCenaSDph8.EditValue = Me.oEditObjectKatalog.CenaDph8
                Me.BCalcEditCenaBezDph8S.EditValue = Me.oEditObjectKatalog.CenaBezDph8S
                Me.BCalcEditCenaSDph8S.EditValue = Me.oEditObjectKatalog.CenaDph8S
            ' Key "9" loads the purchase prices and Key "10" loads the ON pair, both only when
            ' "VidietMarzu" is allowed. Otherwise those editors keep whatever they showed before.
            Case "9B", "9" ' nakupne
                If Me.ofrmEditDetail.AplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Povoleny Then
                    Me.BCalcEditCenaNakupnaBezDPH.EditValue = Me.oEditObjectKatalog.CenaNakupBezDph
                    Me.BCalcEditCenaNakupnaSDPH.EditValue = Me.oEditObjectKatalog.CenaNakupSDph
                    Me.BCalcEditNakCenBezS.EditValue = Me.oEditObjectKatalog.CenaNakupBezDphS
                    Me.BCalcEditNakCenSDPHS.EditValue = Me.oEditObjectKatalog.CenaNakupSDphS
                    Me.BCalcEditCenaNakupCm.EditValue = Me.oEditObjectKatalog.CenaNakupCm
                End If
            Case "10B", "10" ' nakupne
                If Me.ofrmEditDetail.AplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Povoleny Then
                    Me.BCalcEditCenaNakupnaBezDPHSON.EditValue = Me.oEditObjectKatalog.CenaNakupBezDphOn
                    Me.BCalcEditCenaNakupnaSDPHSON.EditValue = Me.oEditObjectKatalog.CenaNakupSDphON
                End If
        End Select
        ' All eight markup labels are recomputed on every refresh, whichever row key was passed,
        ' and only for users allowed to see margins.
        If Not nerobPrirazky Then
            If Me.ofrmEditDetail.AplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.Povoleny Then
                ZmenPrirazku(Me.BLabelPrirRealna1, "1")
                ZmenPrirazku(Me.BLabelPrirRealna2, "2")
                ZmenPrirazku(Me.BLabelPrirRealna3, "3")
                ZmenPrirazku(Me.BLabelPrirRealna4, "4")
                ZmenPrirazku(Me.BLabelPrirRealna5, "5")
                ZmenPrirazku(Me.BLabelPrirRealna6, "6")
                ZmenPrirazku(Me.BLabelPrirRealna7, "7")
                ZmenPrirazku(Me.BLabelPrirRealna8, "8")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the current markup for row p2 from oKatalog, formatted with "n2", which uses the
    ''' current culture's number format with two decimals (12.5 becomes "12.50" under an English
    ''' culture). lStav starts at 0 and picks the colour: 0 black, 1 red, 2 green. Any other value
    ''' leaves the label's previous colour.
    ''' </summary>
    Private Sub ZmenPrirazku(bLabel As bLabelControl, p2 As String)
        Dim lStav As Integer = 0
        bLabel.Text = Me.oKatalog.DajAktualnuPrirazku(p2, lStav, 0, GetLKarta).ToString("n2")
        If lStav = 0 Then
            bLabel.ForeColor = System.Drawing.Color.Black
        ElseIf lStav = 1 Then
            bLabel.ForeColor = System.Drawing.Color.Red
        ElseIf lStav = 2 Then
            bLabel.ForeColor = System.Drawing.Color.Green
        End If
    End Sub

End Class
End Namespace
