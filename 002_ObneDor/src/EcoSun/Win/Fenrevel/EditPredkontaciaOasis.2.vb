' Drives the edit form for one EditPredkont record by choosing context help text and by switching
' which account and cost-centre editors are enabled and visible. Entering a control sends its Tag
' through nastavMessage to getmess, which picks text by that Tag and by EditPredkont.TypKarty and
' Tpoh, then shows it in BMemoEdit1. Poprepinaj reads the same two EditPredkont values, plus the
' document type code, to lay out the editors, and it clears EditPredkont fields that the current
' combination does not allow. Load runs Poprepinaj once, and later changes to card type or
' document type rerun it only while Loaded is true. Option Compare Text makes string comparisons
' here case-insensitive.
Option Compare Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPredkontaciaOasis
    Inherits _frmEditDetail
    ''' <summary>
    ''' Members take the default numbering, so Ucet is 0 and DruhUctDokl is 5, as the trailing
    ''' comments say.
    ''' </summary>
    Public Enum eTypCollection
        Ucet         ' 0
        UcetSymbol       ' 1
        Hs        ' 2
        HsSymbol      ' 3
        TypPoh        ' 4
        DruhUctDokl     '5
    End Enum
    ''' <summary>
    ''' Numbering starts at 1, so KomisUcetp is 6.
    ''' </summary>
    Public Enum eEditTypCollUctov
        DoklUcetMD = 1      'Faktúrový účet v MD na Hlavičke Faktúry Prijatej
        DoklUcetDAL         'Faktúrový účet v DAL na Hlavičke Faktúry Prijatej
        PolUcetMD  '        Faktúrový účet na Položke v MD Faktúry Prijatej,vystavenej
        PolUcetDAL          'Faktúrový účet na Položke v Dal Faktúry Prijatej, vystavenej
        KomisUceto         'Komisionársky účet pri fakture prijatej
        KomisUcetp        'Komisionársky účet pri vystavenej faktúre
    End Enum
    ''' <summary>
    ''' Numbering starts at 1, so PolHSDAL is 4.
    ''' </summary>
    Public Enum eEditTypCollHS
        DoklHSMD = 1          'Hospodárske stredisko na hlavičke dokladu v MD
        DoklHSDAL           'Hospdárske stredisko na hlavičke dokladu v DAL
        PolHSMD             ' Hospodárske stredisko položky v MD
        PolHSDAL          '  Hospodárske stredisko položky v DAL
    End Enum
    ''' <summary>
    ''' Numbering starts at 1 and each member adds one, so CISPRED is 1, TPOH1 is 7, POMUC4 is 9 and
    ''' UCET_K2 is 17. These integers are what control Tag values must hold for getmess to find the
    ''' matching help.
    ''' </summary>
    Public Enum eControlPredkontacie
        CISPRED = 1  'cislo predkontacie  ako znacka predkontacie
        POPIS        'Popisiek dokladu
        DRUHP      'druh uctovacieho dokladu pouzivany na polozke dokladu
        DRUHK      'druh uctovacieho dokladu pouzivany na polozkach komis.ucet pri vydaji
        TYP_FP
        TMX
        TPOH1        'typ pohybu     VE,PE,VI,PI
        POMUC3       'pmohomucovacie ucty Faktura_Prijata  101 131 112 csym namvyska uctypu
        POMUC4       'pmohomucovacie ucty Faktura_Vystavena   namvyska uctypu
        UCET_P2      'Uctovanie polozky -strana MD
        UCET_P3      'Uctovanie polozky -strana DAL
        POMHS3       'Pomocovacie HS Faktura_Prijata
        POMHS4       'Pomocovacie HS Faktura_Vystavena
        HS_P2     '503.502 Hospodárske stredisko na položke faktúry vystavenej
        HS_P3      '602   Hospodárske stredisko na položke faktúry prijatej
        UCET_K1   'Komisionarske ued dodavatela
        UCET_K2  'Komisionarsky ucet odberatela
        ''' <summary>
        ''' POMUC1 and POMUC2 come last and take 18 and 19. Inserting a member anywhere above would
        ''' renumber everything after it and change which Tag value maps to which help text.
        ''' </summary>
        POMUC1 ' Ucet faktury prijatej  Účet organizácie na hlavičke dokladu
        POMUC2 ' Ucet faktury vystavenej  Účet organizácie na hlavičke dokladu
    End Enum

    ''' <summary>
    ''' Builds the help string for one editor, given as an eControlPredkontacie value. Some texts
    ''' depend on the card type and the movement type, both read from EditPredkont at call time.
    ''' Members without a case, such as POMUC2, return an empty string, and so does a nested Tpoh
    ''' select that matches no branch.
    ''' </summary>
    Public Function getmess(gmvar As eControlPredkontacie)
        ' Both values are read once here, so each branch sees one consistent pair even while the
        ' record changes.
        Dim ltypCar As eTypKarty = EditPredkont.TypKarty
        Dim ltPoh As eTpoh = EditPredkont.Tpoh
        Dim lret = ""
        Select Case gmvar
            Case eControlPredkontacie.CISPRED
                lret = "Značka (skratka) predkontácie"
            Case eControlPredkontacie.POPIS : lret = "Popis predkontácie"
            Case eControlPredkontacie.DRUHP : lret = "Druh účtovného dokladu vzťahujúci sa k predkontácii vyjadrujúci účtovanie skladových pohybov - položiek dokladov"
            Case eControlPredkontacie.DRUHK : lret = "Druh účtovného dokladu vzťahujúci sa k predkontácii vyjadrujúci zúčtovanie komis.príjmu pri výdaji"
            ' The TYP_FP, TMX and TPOH1 texts are fixed and ignore card type and movement type.
            Case eControlPredkontacie.TYP_FP
                lret = "Táto predkontácia sa nastaví pri kombinácii vybraného typu faktúry (skladového dokladu) a typu položky dokladu.
Je možné zadať aj neúplný typ - min. 3 znaky úplného typu - predkontácia sa potom aktivuje pre skupinu typov"
            Case eControlPredkontacie.TMX
                lret = "Táto predkontácia sa nastaví pri kombinácii vybraného typu faktúry (skladového dokladu) a typu položky dokladu
(T)ovar, (M)ateriál, (V)ýrobok, (O)bal, Neskladová položka (X), (I)né - bližšie neurčená položka (napr.prázdny typ položky)
Výber klávesou <Medzerník>"
            Case eControlPredkontacie.TPOH1
                lret = "Typ pohybu - VE, PE, VI, PI
Výber klávesou <Medzerník>"
            ' POMUC1 text is fixed. In contrast, POMUC3 and POMUC4 below change with the card
            ' type.
            Case eControlPredkontacie.POMUC1
                lret = "Protiúčet faktúry Účet dodávateľa/odberateľa 
'FH' - Účet dodávateľa/odberateľa na hlavičke faktúry
'FT' - Účet dodávateľa/odberateľa na type dokladu
'FO' - Účet dodávateľa/odberateľa na karte organizácie
Povolené odkazy: FH,FT,FO,-"
            Case eControlPredkontacie.POMUC3
                ' A non-stock card (KartaNeskladovaPolozka) gets a shorter text. Every other card
                ' type, Komisionar included, gets the stock-method text.
                If ltypCar = eTypKarty.KartaNeskladovaPolozka Then
                    lret = "Protiúčet faktúry prijatej predstavujúci bežne nákladový účet služieb, neskladových položiek, atd., napr. 502, SX, TN, SN...
'SX'-načíta účet neskl.položky z prísl.nesklad.karty"
                Else
                    lret = "Protiúčet faktúry prijatej - pri metóde vedenia skladu:
A -účet obstarania tovaru, materiálu - 131,111,SO,TO...
B -nákladový účet tovaru,materiálu,služieb -504,542,TN,SN..
'KO' - účet obstarania bude načítaný zo skladovej karty
'SO' - účet obstarania bude načítaný z parametrov príslušného skladu
'TO' - účet obstarania bude načítaný z príslušnej tovarovej skupiny
'KN' - nákladový obstarania bude načítaný zo skladovej karty
'SN' - nákladový obstarania bude načítaný z parametrov príslušného skladu
'TN' - nákladový účet bude načítaný z príslušnej tovarovej skupiny"
                End If

            Case eControlPredkontacie.POMUC4
                If ltypCar = eTypKarty.KartaNeskladovaPolozka Then
                    lret = "Protiúčet faktúry vystavenej predstavujúci bežne účet tržieb za služby, neskl.pol., atd. (napr. 602)
'SX' - načíta účet neskl.položky z prísl.nesklad.karty
'TV' - načíta účet tržieb z prisl.tovarovej skupiny 
'SV' - načíta účet tržieb z príslušného skladu
Povolené odkazy: SO,ST,TO,TT,SV,TV,SX,S1,S2,S3,S4,-"
                Else
                    lret = "Protiúčet faktúry vystavenej predstavujúci bežne účet tržieb za tovar, služby, atd. - napr.601,602,604
'TV' - načíta účet tržieb z prisl.tovarovej skupiny 
'SV' - načíta účet tržieb z príslušného skladu
'KV' - načíta účet tržieb zo skladovej karty 
Povolené odkazy: KO,KT,SO,ST,TO,TT,KV,SV,TV,SX,S1,S2,S3,S4,-"
                End If

            Case eControlPredkontacie.UCET_P2
                ' UCET_P2 (MD side of the item) has one text per movement type. Only FV, PF, VY
                ' and MO are handled, so any other Tpoh, including 0 after an unmatched document
                ' type, leaves the result empty.
                Select Case ltPoh
                    Case eTpoh.FV
                        lret = "Nákladový účet predaja tovaru,materiálu -504,542,TN,SN...
'TN' - načíta nákladový účet z číselníka tovarových skupín z príslušnej tovarovej skupiny
'SN' - načíta nákladový účet predaja z príslušného skladu
'KN' - načíta nákladový účet predaja zo skladovej karty
Povolené odkazy: KO,KT,SO,ST,TO,TT,KN,SN,TN,KV,SV,TV,S1,S2,S3,S4,-"
                    Case eTpoh.PF
                        lret = "Účet tovar, materiál na sklade - 132,112,ST,TT
'KT' - načíta skladový účet tovaru/materiálu zo skladovej karty
'ST' - načíta skladový účet tovaru/materiálu z tabuľky parametrov príslušného skladu
'TT' - načíta skladový účet z príslušnej tovarovej skupiny
Povolené odkazy: KO,KT,SO,ST,TO,TT,KN,SN,TN,KV,SV,TV,S1,S2,S3,S4,-"
                    Case eTpoh.VY
                        lret = "Nákladový účet spotreby tovaru,materiálu - 501, manká a škody - 582,...
Možný vstup ' - ' - pri medzisklad. prevode sa neúčtuje
Povolené odkazy: KO,KT,SO,ST,TO,TT,KN,SN,TN,KV,SV,TV,S1,S2,S3,S4,-"
                    Case eTpoh.MO
                        lret = "Účet tovar,materiál na sklade - 132,112,ST
'KT' - načíta skladový účet tovaru/materiálu zo skladovej karty 
'ST' - načíta skladový účet tovaru/materiálu z tabuľky parametrov príslušného skladu 
'TT' - načíta skladový účet z príslušnej tovarovej skupiny
Povolené odkazy: KO,KT,SO,ST,TO,TT,KN,SN,TN,KV,SV,TV,S1,S2,S3,S4,-"
                End Select
            ' UCET_P3 is the DAL-side counterpart, covering the same four movement types.
            Case eControlPredkontacie.UCET_P3
                Select Case ltPoh
                    Case eTpoh.FV
                        lret = "Účet tovar,materiál na sklade - 132,112,ST
'KT' - načíta skladový účet tovaru/materiálu zo skladovej karty 
'ST' - načíta skladový účet tovaru/materiálu z tabuľky parametrov príslušného skladu 
'TT' - načíta skladový účet z príslušnej tovarovej skupiny
Povolené odkazy: KO,KT,SO,ST,TO,TT,KN,SN,TN,KV,SV,TV,S1,S2,S3,S4,-"
                    Case eTpoh.PF
                        lret = "Účet obstarania tovaru,materiálu - 131,111,SO
'KO'-načíta účet obstarania tovaru/materiálu zo skladovej karty 
'SO'-načíta účet obstarania tovaru/materiálu z tabuľky parametrov príslušného skladu 
'TO'-načíta účet obstarania z príslušnej tovarovej skupiny
Povolené odkazy: KO,KT,SO,ST,TO,TT,KN,SN,TN,KV,SV,TV,S1,S2,S3,S4,-"
                    Case eTpoh.VY
                        lret = "Účet tovar,materiál na sklade - 132,112,ST
'KT' - načíta skladový účet tovaru/materiálu zo skladovej karty 
'ST' - načíta skladový účet tovaru/materiálu z tabuľky parametrov príslušného skladu 
'TT' - načíta skladový účet z príslušnej tovarovej skupiny
Povolené odkazy: KO,KT,SO,ST,TO,TT,KN,SN,TN,KV,SV,TV,S1,S2,S3,S4,-"
                    Case eTpoh.MO
                        lret = "Príjem z výroby (nedokončená výroba) - 121,... Inventúrne prebytky 
Možný vstup ' - ' - pri medzisklad. prevode sa neúčtuje
Povolené odkazy: KO,KT,SO,ST,TO,TT,KN,SN,TN,KV,SV,TV,S1,S2,S3,S4,-"
                End Select
            ' The POMHS3 text is put together in three parts: a fixed head, two lines that depend
            ' on the card type, and a fixed closing line about '-'. The embedded line breaks
            ' inside each literal keep the parts on separate lines in the memo.
            Case eControlPredkontacie.POMHS3
                lret = "Hospodárske stredisko protiúčtu faktúry prijatej
'HH',prázdne - HS načítané z hlavičky dokladu
'TH' - HS bude načítané z príslušnej tovarovej skupiny
"
                If ltypCar = eTypKarty.KartaNeskladovaPolozka Then
                    lret = lret & "'SH' - HS bude načítané z príslušného skladu
'KH' - HS z príslušnej neskladovej karty
"
                Else
                    lret = lret & "'SH' - HS načítané z príslušného skladu
'KH' - HS zo skladovej karty
"
                End If
                ' The closing line is appended in both card-type branches, so it always ends the
                ' POMHS3 text.
                lret = lret & "' - ' - neúčtovať na HS (pole HS ostáva prázdne)"
            Case eControlPredkontacie.POMHS4
                lret = "Hospodárske stredisko protiúčtu faktúry vystavenej
'HH',prázdne - HS načítané z hlavičky dokladu
'TH' - HS bude načítané z príslušnej tovarovej skupiny
"
                If ltypCar = eTypKarty.KartaNeskladovaPolozka Then
                    lret = lret & "'SH' - HS bude načítané z príslušného skladu
'KH' - HS z príslušnej neskladovej karty
"
                Else
                    lret = lret & "'SH' - HS načítané z príslušného skladu
'KH' - HS zo skladovej karty
"
                End If
                lret = lret & "' - ' - neúčtovať na HS (pole HS ostáva prázdne)"
            Case eControlPredkontacie.HS_P2
                lret = "Hospodárske stredisko účtovania položky - strana MD
'SH',prázdne - HS načítané z hlavičky dokladu
'KH' - HS bude načítané zo skladovej karty
'TH' - HS bude načítané z príslušnej tovarovej skupiny
'HH' - HS načítané z hlavičky faktúry, dokladu
'-' - neúčtovať na HS (pole HS ostáva prázdne)"

            Case eControlPredkontacie.HS_P3
                lret = "Hospodárske stredisko účtovania položky - strana DAL
'SH',prázdne - HS načítané z hlavičky dokladu
'KH' - HS bude načítané zo skladovej karty
'TH' - HS bude načítané z príslušnej tovarovej skupiny
'HH' - HS načítané z hlavičky faktúry, dokladu
' - ' - neúčtovať na HS (pole HS ostáva prázdne)"
            Case eControlPredkontacie.UCET_K1
                lret = "Účet obstarania pre zúčtovanie komis.príjmu pri výdaji
'-' - pri zúčtovaní neprevádzať do účtovnej dávky"
            Case eControlPredkontacie.UCET_K2
                lret = "Príjmový účet pre zúčtovanie komis.príjmu pri výdaji.
Tento účet musí byť zhodný s účtom, ktorý je uvedený na došlej faktúre od komis.dodávateľa.
'-' - pri zúčtovaní neprevádzať do účtovnej dávky"
            ' Unlisted members and a Tag of Nothing (which converts to 0, not a member) end here
            ' with an empty memo.
            Case Else
                lret = ""
        End Select
        Return lret
    End Function

    ''' <summary>
    ''' One handler serves the eight account and cost-centre lookups. Each control's Tag alone
    ''' decides which help appears.
    ''' </summary>
    Private Sub BLookUpEditUcetFaHla_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BLookUpEditUcetFaPolMD.Enter, BLookUpEditHSFaPolMD.Enter, BLookUpEditUcetFaPolDL.Enter, BLookUpEditHSFaPolDL.Enter, BLookUpEditHSSklMD.Enter, BLookUpEditUcetSklMD.Enter, BLookUpEditUcetSklDL.Enter, BLookUpEditHSSklDL.Enter
        nastavMessage(sender.Tag)
    End Sub

    ''' <summary>
    ''' Shared by both Enter handlers. The Tag is converted implicitly to eControlPredkontacie, so
    ''' it must hold a value convertible to that enum's integers.
    ''' </summary>
    Private Sub nastavMessage(tag As Object)
        Dim lmess As String = getmess(tag)
        Me.BMemoEdit1.Text = lmess
    End Sub

    ''' <summary>
    ''' Card type, code and name editors reuse the same help path as the lookups.
    ''' </summary>
    Private Sub BTextEditKod_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BLookUpEditTypKarty.Enter, BTextEditKod.Enter, BTextEditNazov.Enter
        nastavMessage(sender.Tag)
    End Sub

    ''' <summary>
    ''' Shows or hides the contents of the four stock-side rows (account and cost centre, MD and
    ''' DAL) together. It does not touch their Enabled state.
    ''' </summary>
    Private Sub PoprepinajSkladove(ako As Boolean)
        LayoutControlItemUcetSklMD.ContentVisible = ako
        LayoutControlItemUcetSklDL.ContentVisible = ako
        LayoutControlItemHSSklMD.ContentVisible = ako
        LayoutControlItemHSSklDL.ContentVisible = ako
    End Sub
    ''' <summary>
    ''' Recomputes editor availability in a fixed order: by movement type, then the commission
    ''' group, then the card type, then the document type prefix. Each later block can override an
    ''' earlier one. For example, an unmatched Tpoh disables the stock lookups, but a stock card
    ''' type re-enables them further down, while their rows stay hidden.
    ''' </summary>
    Private Sub Poprepinaj()
        Dim ltypCar As eTypKarty = EditPredkont.TypKarty
        Dim ltPoh As eTpoh = EditPredkont.Tpoh

        ' FV allows only the DAL item fields and PF only the MD item fields. MO and VY allow
        ' neither, and all three keep the stock rows visible.
        Select Case ltPoh
            Case eTpoh.FV
                BLookUpEditUcetFaPolMD.Enabled = False
                BLookUpEditUcetFaPolDL.Enabled = True
                BLookUpEditHSFaPolMD.Enabled = False
                BLookUpEditHSFaPolDL.Enabled = True

                LayoutControlItemFaPolMD.ContentVisible = False
                LayoutControlItemHSFaPolMD.ContentVisible = False
                LayoutControlItemFaPolDL.ContentVisible = True
                LayoutControlItemHSFaPolDL.ContentVisible = True

                PoprepinajSkladove(True)
            Case eTpoh.PF
                BLookUpEditUcetFaPolMD.Enabled = True
                BLookUpEditUcetFaPolDL.Enabled = False
                BLookUpEditHSFaPolMD.Enabled = True
                BLookUpEditHSFaPolDL.Enabled = False

                LayoutControlItemFaPolMD.ContentVisible = True
                LayoutControlItemHSFaPolMD.ContentVisible = True
                LayoutControlItemFaPolDL.ContentVisible = False
                LayoutControlItemHSFaPolDL.ContentVisible = False
                PoprepinajSkladove(True)

            Case eTpoh.MO, eTpoh.VY
                BLookUpEditUcetFaPolMD.Enabled = False
                BLookUpEditUcetFaPolDL.Enabled = False
                BLookUpEditHSFaPolMD.Enabled = False
                BLookUpEditHSFaPolDL.Enabled = False

                LayoutControlItemFaPolMD.ContentVisible = False
                LayoutControlItemHSFaPolMD.ContentVisible = False
                LayoutControlItemFaPolDL.ContentVisible = False
                LayoutControlItemHSFaPolDL.ContentVisible = False

                PoprepinajSkladove(True)
            ' Any other movement type, 0 included, hides the invoice item and header rows, the
            ' commission group and the stock rows.
            Case Else
                BLookUpEditUcetSklMD.Enabled = False
                BLookUpEditHSSklMD.Enabled = False
                BLookUpEditUcetSklDL.Enabled = False
                BLookUpEditHSSklDL.Enabled = False

                BLookUpEditUcetFaPolDL.Enabled = False
                BLookUpEditHSFaPolDL.Enabled = False
                BLookUpEditHSFaPolMD.Enabled = False
                BLookUpEditHSFaPolDL.Enabled = False

                LayoutControlItemFaPolMD.ContentVisible = False
                LayoutControlItemHSFaPolMD.ContentVisible = False
                LayoutControlItemFaPolDL.ContentVisible = False
                LayoutControlItemHSFaPolDL.ContentVisible = False
                LayoutControlItemDoklMD.ContentVisible = False
                LayoutControlItemDoklDL.ContentVisible = False
                SimpleLabelItem3.ContentVisible = False
                LayoutControlGroupKomis.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BLookUpEditXpcDruhK.Enabled = False
                BLookUpEditXpcUcet_k1.Enabled = False
                BLookUpEditXpcUcet_k2.Enabled = False
                PoprepinajSkladove(False)
        End Select

        ' The commission group is shown only for a Komisionar card with movement type FV or VY.
        ' Both operands are always evaluated, because And and Or do not short-circuit.
        If ltypCar = eTypKarty.Komisionar And (ltPoh = eTpoh.FV Or ltPoh = eTpoh.VY) Then
            SimpleLabelItem3.ContentVisible = True
            LayoutControlGroupKomis.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BLookUpEditXpcDruhK.Enabled = True
            BLookUpEditXpcUcet_k1.Enabled = True
            BLookUpEditXpcUcet_k2.Enabled = True
        Else
            ' Leaving the commission combination also wipes the three commission values on
            ' EditPredkont. Switching card type or document type away and back therefore does not
            ' restore them.
            SimpleLabelItem3.ContentVisible = False
            LayoutControlGroupKomis.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            EditPredkont.DruhUctDokladuKomis = Nothing
            EditPredkont.UcetKomisObstaranie = Nothing
            EditPredkont.UcetKomisPrijem = Nothing
            BLookUpEditXpcDruhK.Enabled = False
            BLookUpEditXpcUcet_k1.Enabled = False
            BLookUpEditXpcUcet_k2.Enabled = False
        End If

        ' A non-stock card clears the stock document kind and the four stock lookups' values on
        ' the record side as well as disabling them. Any other card type enables them, which
        ' overrides the earlier Tpoh-based disabling.
        If ltypCar = eTypKarty.KartaNeskladovaPolozka Then
            EditPredkont.DruhUctDokladuSklad = Nothing
            BLookUpEditUcetSklMD.Enabled = False
            BLookUpEditHSSklMD.Enabled = False
            BLookUpEditUcetSklDL.Enabled = False
            BLookUpEditHSSklDL.Enabled = False
            BLookUpEditUcetSklMD.EditValue = Nothing
            BLookUpEditHSSklMD.EditValue = Nothing
            BLookUpEditUcetSklDL.EditValue = Nothing
            BLookUpEditHSSklDL.EditValue = Nothing

        Else
            BLookUpEditUcetSklMD.Enabled = True
            BLookUpEditHSSklMD.Enabled = True
            BLookUpEditUcetSklDL.Enabled = True
            BLookUpEditHSSklDL.Enabled = True
        End If

        Dim lstav = 0

        If lstav = 2 Then
            BLookUpEditUcetSklMD.Enabled = False
            BLookUpEditHSSklMD.Enabled = False
            BLookUpEditUcetSklDL.Enabled = False
            BLookUpEditHSSklDL.Enabled = False
        End If

        ' Left returns at most three characters, so a code such as "201X" gives "201". Codes
        ' starting with 101 or 201 then hide the invoice item and header rows whatever the
        ' movement type chose above.
        Dim ls = Microsoft.VisualBasic.Left(EditPredkont.TypDokladu, 3)
        If ls = "101" Or ls = "201" Then
            LayoutControlItemFaPolMD.ContentVisible = False
            LayoutControlItemHSFaPolMD.ContentVisible = False
            LayoutControlItemFaPolDL.ContentVisible = False
            LayoutControlItemHSFaPolDL.ContentVisible = False
            LayoutControlItemDoklMD.ContentVisible = False
            LayoutControlItemDoklDL.ContentVisible = False
        End If
        ' The MD/DAL captions are refreshed last, from the same Tpoh used above.
        NaplnLabelPreTyp()
    End Sub

    ''' <summary>
    ''' Parameterless delegate type used with BeginInvoke to queue Poprepinaj.
    ''' </summary>
    Delegate Sub InvokeDelegate()

    ''' <summary>
    ''' Adapter with the signature InvokeDelegate expects, so Poprepinaj can be queued.
    ''' </summary>
    Private Sub Poprepinaj_EditValueChanged()
        Call Poprepinaj()
    End Sub

    ''' <summary>
    ''' Poprepinaj reads EditPredkont, not this editor. BeginInvoke queues it on the form's message
    ''' loop so it runs after this handler returns rather than inside it. While Loaded is false, the
    ''' change is ignored and Load's own call covers the layout.
    ''' </summary>
    Private Sub BLookUpEditTypKarty_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditTypKarty.EditValueChanged
        If Me.Loaded Then
            Dim li As New InvokeDelegate(AddressOf Poprepinaj_EditValueChanged)
            Me.BeginInvoke(li)
        End If
    End Sub

    Private Sub BIComboTypPoh_EditValueChanged(sender As Object, e As EventArgs)
        If Me.Loaded Then
            Dim li As New InvokeDelegate(AddressOf Poprepinaj_EditValueChanged)
            Me.BeginInvoke(li)
        End If
    End Sub

    ''' <summary>
    ''' In design mode nothing runs. When editing a record flagged Nemenit, the code and name become
    ''' read-only; new records are not affected.
    ''' </summary>
    Private Sub EditPredkontaciaOasis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Exit Sub
        If Me.EditMod = EditMod.Editovat Then
            If EditPredkont.Nemenit Then
                BTextEditNazov.ReadOnly = True
                BTextEditKod.ReadOnly = True
            End If
        End If
        ' The first layout pass happens here, because the EditValueChanged handlers skip work
        ' until Loaded is true.
        Poprepinaj()
    End Sub

    ''' <summary>
    ''' Copies the chosen document type's code into EditPredkont and derives Tpoh from that type's
    ''' movement type. It then refreshes the read-only movement type editor and the layout.
    ''' </summary>
    Private Sub BLookUpEditTypDokladu_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditTypDokladu.EditValueChanged
        If Me.Loaded Then
            'Aktualizujem datovy zdroj kombo typ pohybu a typ dokladu

            If DataSpolFun.MaHodnotu(BLookUpEditTypDokladu.EditValue) Then
                ' EditValue is expected to be a tPredkontMix whenever MaHodnotu reports a value.
                Dim ltpkm As tPredkontMix = BLookUpEditTypDokladu.EditValue
                EditPredkont.TypDokladu = ltpkm.Kod
                ' When the chosen item's Kod is empty, Tpoh keeps its previous value instead of
                ' being reset.
                If Not String.IsNullOrEmpty(EditPredkont.TypDokladu) Then
                    ' The document type is looked up by the item's IDOid. No match sets Tpoh to 0,
                    ' so Poprepinaj falls into its default branch unless 0 equals one of the
                    ' handled movement types.
                    Dim ldtypD As tDokladTyp = NajdiObjectTypuDokl(ltpkm.IDOid)
                    If ldtypD IsNot Nothing Then
                        EditPredkont.Tpoh = ldtypD.TypPohybu?.Tpoh
                    Else
                        EditPredkont.Tpoh = 0
                    End If
                End If
            Else
                ' With nothing selected, both the movement type and the type code are reset. The
                ' 101/201 prefix test in Poprepinaj then cannot match.
                EditPredkont.Tpoh = 0
                EditPredkont.TypDokladu = ""
            End If

            ' The movement type editor only mirrors EditPredkont.Tpoh and is written after Tpoh is
            ' final.
            BTextEditTypPoh.EditValue = EditPredkont.Tpoh
            ' Poprepinaj is called directly here, not through BeginInvoke, because EditPredkont
            ' has already been updated above.
            Poprepinaj()

        End If
    End Sub

    ''' <summary>
    ''' Sets fixed caption texts over the MD and DAL columns for FV and PF. Any other movement type
    ''' clears both captions.
    ''' </summary>
    Private Sub NaplnLabelPreTyp()
        If EditPredkont.Tpoh = eTpoh.FV Then
            BLabelControlFaMD.Text = "311 ..."
            BLabelControlFaDL.Text = "343 ..."
        ElseIf EditPredkont.Tpoh = eTpoh.PF Then
            BLabelControlFaMD.Text = "343 ..."
            BLabelControlFaDL.Text = "321 ..."
        Else
            BLabelControlFaMD.Text = Nothing
            BLabelControlFaDL.Text = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Finds the document type whose Oid equals loid by temporarily filtering ParentPomColl. It
    ''' returns the first match, or Nothing when none is found.
    ''' </summary>
    Public Function NajdiObjectTypuDokl(loid As Guid) As tDokladTyp
        Dim lo As tDokladTyp = Nothing

        ' The Oid is passed as a parameter to CriteriaOperator.Parse rather than concatenated into
        ' the criteria text.
        ParentPomColl.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid =?", loid)
        If ParentPomColl.Count > 0 Then
            lo = ParentPomColl(0)
        End If
        ' The filter is removed before returning, so later readers of ParentPomColl see the full
        ' collection again.
        ParentPomColl.Filter = Nothing

        Return lo
    End Function

    ''' <summary>
    ''' DevExpress raises LayoutUpgrade when a restored layout's version differs from the control's.
    ''' Handling is delegated to LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
