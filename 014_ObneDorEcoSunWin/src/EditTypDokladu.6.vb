' Configures the document-type edit form for the chosen movement type: ZobrazTexty relabels layout
' items and shows, hides or enables them according to the type's numeric code, application
' settings and licence flags. It first sets defaults, then runs a series of independent code
' checks, then one If/ElseIf chain over code ranges, and finally applies global overrides. Because
' every step writes the same form items, later steps win over earlier ones. The order of these
' steps is what decides the final screen, so moving a block changes which setting is kept.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditTypDokladu
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Called with Nothing, the method skips all per-code logic and uses the fallback at the end of
    ''' the outer If. The code checks use the VB Or and And operators rather than OrElse and
    ''' AndAlso, so every operand is evaluated; And binds tighter than Or.
    ''' </summary>
    Private Sub ZobrazTexty(ByVal lDruh As Data.tTypPohybu)
        ' NastavMini is called with True here and with False as the last step, so any early Return
        ' added in between would skip the closing call.
        NastavMini(True)


        ' LayoutCiselnyRadFa
        LayoutCiselnyRadFa.Text =  "Číselný rad FA"
        'LayoutCiselnyRadDL
        LayoutCiselnyRadDL.Text =  "Číselný rad "
        ' LayoutDruhDokladuSkl
        LayoutDruhDokladuSkl.ContentVisible = True 
        ' LayoutNeuctovatSkl
        LayoutNeuctovatSkl.ContentVisible = True 
        'LayoutSplatnost
        LayoutSplatnost.Text =  "Splatnosť"
        ' layNepovolitDL
        layNepovolitDL.ContentVisible = False 

   
        ' These items start hidden for every code. The range checks further down only switch them
        ' on, so a code outside those ranges keeps them hidden.
        layZaraditDoMajetku.SetVisibility(False, False)
        layVyraditzMajetku.SetVisibility(False, False)

        ZobrazitZaokruhlovanieDokladu(False)

        layNeponukatDoPreddavkov.SetVisibility(False, False)
        layPriUhradeGenerovatZavazok.SetVisibility(False, False)
        layNemenitVydajPodlaKomponentara.SetVisibility(False, False)

        layPoVybaveniObjMoznostZmenitOrg.SetVisibility(False, False)

        ' Both items are hidden by one call on an array literal. layNapocitatDoBilancie is later
        ' shown only for codes 250–299, and layNeuctovatUhradyFa only in the 100–149/200–249
        ' branch.
        Call {layNapocitatDoBilancie, layNeuctovatUhradyFa}.SetVisibility(False, False)


        If Not lDruh Is Nothing Then
            ' Codes 400 and 415–418 show both generation-ban items. Every other code, including
            ' 419 and 425, hides them, so the result never depends on an earlier call.
            If lDruh.Kod = 400 Or lDruh.Kod = 415 Or lDruh.Kod = 416 Or lDruh.Kod = 417 Or lDruh.Kod = 418 Then
                BLayoutControlZakazGenerovatDL.SetVisibility(True, True)
                BLayoutControlZakazGenerovatDLFA.SetVisibility(True, True)
            Else
                BLayoutControlZakazGenerovatDL.SetVisibility(False, False)
                BLayoutControlZakazGenerovatDLFA.SetVisibility(False, False)
            End If

            ' And binds tighter than Or, so the licence flag ModFenrevelTrvaleOBJ only gates code 419.
            ' Codes 400 and 415–418 show the standing-order item regardless. Or and And evaluate
            ' every operand, so the licence cast runs for every code, not just 419.
            If lDruh.Kod = 400 Or lDruh.Kod = 415 Or lDruh.Kod = 416 Or lDruh.Kod = 417 Or lDruh.Kod = 418 Or lDruh.Kod = 419 And CType(ADE.Licencie, Data.tLicencieBase).ModFenrevelTrvaleOBJ = True Then
                BLayoutControlItemTrvalaObjednavka.ContentVisible = True
            Else
                BLayoutControlItemTrvalaObjednavka.ContentVisible = False
            End If

            ' Unlike the standing-order check above, the parentheses make LorreRex gate all six
            ' order codes.
            If (lDruh.Kod = 400 Or lDruh.Kod = 415 Or lDruh.Kod = 416 Or lDruh.Kod = 417 Or lDruh.Kod = 418 Or lDruh.Kod = 419) And ADE.SpolocneAppData.LorreRex = True Then
                layObjNerobitRezervaciu.ContentVisible = True
            Else
                layObjNerobitRezervaciu.ContentVisible = False
            End If


            ' Excise-duty exemption is offered only for codes 151 and 152, and only when the named
            ' module is visible. AndAlso skips the code test when the module is off.
            If AplikaciaData.DajViditelnost("FenrevelModulySpotrebnaDan") AndAlso (lDruh.Kod = 151 Or lDruh.Kod = 152) Then
                BLayoutNeuplatnitSpotrebnuDan.SetVisibility(True, True)
            Else
                BLayoutNeuplatnitSpotrebnuDan.SetVisibility(False, False)
            End If

            ' The base and reduced VAT rate items and the own VAT ID item are shown for this fixed
            ' list of codes. These rate items can still be hidden later by the non-VAT-payer
            ' override.
            If lDruh.Kod = 300 Or lDruh.Kod = 350 Or lDruh.Kod = 400 Or lDruh.Kod = 450 Or lDruh.Kod = 500 Or lDruh.Kod = 550 Or lDruh.Kod = 100 Or lDruh.Kod = 101 Or lDruh.Kod = 105 Or lDruh.Kod = 200 Or lDruh.Kod = 201 Or lDruh.Kod = 205 Or lDruh.Kod = 219 Or lDruh.Kod = 419 Or lDruh.Kod = 369 Then
                Me.BLayoutControlItemZakladnaSadzba.ContentVisible = True
                Me.BLayoutControlItemZnizenaSadzba.ContentVisible = True
                Me.LayoutControlItemVlastneicdph.ContentVisible = True
            Else
                Me.BLayoutControlItemZakladnaSadzba.ContentVisible = False
                Me.BLayoutControlItemZnizenaSadzba.ContentVisible = False
                Me.LayoutControlItemVlastneicdph.ContentVisible = False
            End If

            ' The item is reset to hidden first, so it only appears when both the code and the
            ' setting match. With And binding tighter than Or, the test reads (100–299) or
            ' (450–499) or 550. For example, code 460 passes the second range, while code 500
            ' fails all three.
            laySchvalovanie.ContentVisible = False
            If lDruh.Kod >= 100 And lDruh.Kod < 300 Or lDruh.Kod >= 450 And lDruh.Kod < 500 Or lDruh.Kod = 550 Then
                If ADE.Nastavenia.Global.ProModulySchvalovanie = True Or ADE.Nastavenia.Global.CrmModulySchvalovanie = True Then
                    laySchvalovanie.ContentVisible = True
                End If
            End If


            ' The OSS country item is shown only for codes 219, 419 and 369.
            If lDruh.Kod = 219 Or lDruh.Kod = 419 Or lDruh.Kod = 369 Then
                Me.BLayoutControlItemOSSstat.ContentVisible = True
            Else
                Me.BLayoutControlItemOSSstat.ContentVisible = False
            End If


            ' Codes 100–199 show the add-to-assets option and 200–299 show the remove-from-assets
            ' option. The two ranges do not overlap, so at most one of the two is visible.
            If lDruh.Kod >= 100 And lDruh.Kod < 200 Then
                layZaraditDoMajetku.SetVisibility(True, True)
                layVyraditzMajetku.SetVisibility(False, False)
            End If

            If lDruh.Kod >= 200 And lDruh.Kod < 300 Then
                layZaraditDoMajetku.SetVisibility(False, False)
                layVyraditzMajetku.SetVisibility(True, True)
            End If
            If lDruh.Kod >= 150 And lDruh.Kod < 200 Then
            End If


            ' Codes 250–299 show the balance option that was hidden by default at the top.
            If lDruh.Kod >= 250 And lDruh.Kod < 300 Then
                layNapocitatDoBilancie.SetVisibility(True, True)
            End If

            If lDruh.Kod >= 100 And lDruh.Kod <= 149 Then
            End If


            ' Codes 200–249 turn on document rounding. The organisation-change option is added
            ' only when the Renvinia flag is set; DirectCast throws if the object is not a
            ' SpolocneAppData.
            If lDruh.Kod >= 200 And lDruh.Kod <= 249 Then

                ZobrazitZaokruhlovanieDokladu(True)

                If DirectCast(ADE.SpolocneAppDataEcoSun, SpolocneAppData).Renvinia Then
                    layPoVybaveniObjMoznostZmenitOrg.SetVisibility(True, True)
                End If

            End If

            ' Codes 118 and 468 split the VAT caption into two items. Every other code restores
            ' the combined caption and hides the second item.
            If lDruh.Kod = 118 Or lDruh.Kod = 468 Then
                Me.LayoutControlItemZaklZniz1.Text =  "Bežné plnenie"
                Me.LayoutControlItemZaklZniz2.Text =  "Samozdanenie"
                Me.LayoutControlItemZaklZniz2.ContentVisible = True
            Else
                Me.LayoutControlItemZaklZniz1.Text = "Základná a znížená sadzba"
                Me.LayoutControlItemZaklZniz2.ContentVisible = False
            End If


            ' Organisation, employee and device pickers are shown for 150–199 and 250–299. Since
            ' And binds tighter than Or, this is two separate ranges, not one span.
            If lDruh.Kod >= 150 And lDruh.Kod <= 199 Or lDruh.Kod >= 250 And lDruh.Kod <= 299 Then
                LayoutControlItemOrganizacia.SetVisibility(True, True)
                LayoutControlItemZamestnanec.SetVisibility(True, True)
                LayoutControlItemZariadenia.SetVisibility(True, True)
            Else
                LayoutControlItemOrganizacia.SetVisibility(False, False)
                LayoutControlItemZamestnanec.SetVisibility(False, False)
                LayoutControlItemZariadenia.SetVisibility(False, False)
            End If

            ' This is the main branch chain; exactly one branch runs per code. Codes 202 and 204
            ' lie inside 200–249 but are excluded here, so they fall through to their own branch
            ' further down. Codes 150–199, 250–299 and anything at 650 or above that is not
            ' 202/204 reach the final Else.
            If (lDruh.Kod >= 100 And lDruh.Kod <= 149 Or lDruh.Kod >= 200 And lDruh.Kod <= 249) AndAlso (Not lDruh.Kod = 202) AndAlso (Not lDruh.Kod = 204) Then

                ' Delivery-note types with invoices: both number series and the invoice-side items
                ' are enabled. The two sub-checks below then remove parts of this for specific
                ' codes.
                LayoutCiselnyRadDL.Text = "Číselný rad DL"
                Me.BLookUpEditCisRad2.Enabled = True
                LayoutCiselnyRadFa.ContentVisible = True
                SimpleLabelFaktury.Text =    "Faktúry"
                SimpleLabelSkladu.Text =   "Skladové pohyby"


                LayoutCiselnyRadDL.ContentVisible = True
                LayoutDruhDokladuFa.ContentVisible = True
                LayoutAnalUcetFa.ContentVisible = True
                LayoutNeuctovatFa.ContentVisible = True

                Call {layNeuctovatUhradyFa}.SetVisibility(True, True)


                LayoutSplatnost.ContentVisible = True
                LayoutControlItemMailDL.ContentVisible = True
                BLayoutControlItemReportDL.ContentVisible = True

                LayoutControlItemMailFA.ContentVisible = True
                BLayoutControlItemReportFA.ContentVisible = True

                LayoutControlItemMailDL.Text = "Mail DL"
                BLayoutControlItemReportDL.Text = "Report DL"

                LayoutControlItemMailFA.Text = "Mail FA"
                BLayoutControlItemReportFA.Text = "Report FA"


                ' Codes 101 and 201 have no invoice side, so everything just enabled for invoices
                ' is switched off again. Only the delivery-note half remains.
                If lDruh.Kod = 101 Or lDruh.Kod = 201 Then
                    Me.BLookUpEditCisRad2.Enabled = False
                    LayoutCiselnyRadFa.ContentVisible = False
                    LayoutDruhDokladuFa.ContentVisible = False
                    LayoutAnalUcetFa.ContentVisible = False
                    LayoutNeuctovatFa.ContentVisible = False

                    Call {layNeuctovatUhradyFa}.SetVisibility(False, False)

                    LayoutSplatnost.ContentVisible = False
                    SimpleLabelFaktury.Text =   "   "

                    LayoutControlItemMailFA.ContentVisible = False
                    BLayoutControlItemReportFA.ContentVisible = False

                End If

                ' Codes 102 and 203 keep the invoice items but hide the due date.
                If lDruh.Kod = 102 Or lDruh.Kod = 203 Then
                    LayoutSplatnost.ContentVisible = False
                End If

                ' layNepovolitDL was hidden in the defaults; it appears only when
                ' PodmienkaPreNepovolitDL returns True for this type.
                If Me.PodmienkaPreNepovolitDL(lDruh) Then
                    layNepovolitDL.ContentVisible = True
                End If


            ElseIf lDruh.Kod >= 300 And lDruh.Kod <= 399 Then
                ' For 300–399 the first number series is disabled and the whole stock side is
                ' hidden. The invoice side is relabelled for advance invoices and stays fully
                ' shown.
                LayoutCiselnyRadDL.Text = "Číselný rad PDF"
                Me.BLookUpEditCisRad.Enabled = False
                LayoutCiselnyRadDL.ContentVisible = False
                LayoutDruhDokladuSkl.ContentVisible = False
                LayoutNeuctovatSkl.ContentVisible = False


                LayoutCiselnyRadFa.Text = "Číselný rad PDF"
                Me.BLookUpEditCisRad2.Enabled = True
                LayoutCiselnyRadFa.ContentVisible = True
                LayoutDruhDokladuFa.ContentVisible = True
                LayoutAnalUcetFa.ContentVisible = True
                LayoutNeuctovatFa.ContentVisible = True

                LayoutSplatnost.ContentVisible = True
                SimpleLabelFaktury.Text =    "Preddavkové FA"
                SimpleLabelSkladu.Text =    "      "

                LayoutControlItemMailDL.ContentVisible = False
                BLayoutControlItemReportDL.ContentVisible = False

                LayoutControlItemMailFA.ContentVisible = True
                BLayoutControlItemReportFA.ContentVisible = True

                LayoutControlItemMailFA.Text = "Šablóna mailu"
                BLayoutControlItemReportFA.Text = "Report"


            ElseIf lDruh.Kod >= 400 And lDruh.Kod <= 499 Then

                ' For 400–499 the stock side is relabelled for orders and the invoice side for pro
                ' forma invoices. Most invoice-related items then follow lZobraz.
                LayoutCiselnyRadDL.Text = "Číselný rad OBJ"
                LayoutCiselnyRadFa.Text = "Číselný rad PF"

                ' lZobraz is True except for code 425 when Renvinia is off. In that case the
                ' invoice, currency and payment items below are hidden and the two warehouse
                ' pickers are shown instead.
                Dim lZobraz As Boolean = True
                If DirectCast(ADE.SpolocneAppDataEcoSun, SpolocneAppData).Renvinia Then

                Else
                    If lDruh.Kod = 425 Then
                        laySklad.ContentVisible = True
                        Me.laySklad.Text = "Zo skladu"

                        Me.layProtiSklad.ContentVisible = True
                        Me.layProtiSklad.Text = "Pre sklad"

                        lZobraz = False
                    End If
                End If

                ' The stock document type and no-posting items are hidden for every order code,
                ' whether or not lZobraz is set.
                LayoutDruhDokladuSkl.ContentVisible = False
                LayoutNeuctovatSkl.ContentVisible = False

                ' Each of these assignments takes lZobraz directly, so for code 425 without
                ' Renvinia they are all hidden together, with no separate per-item logic.
                BLayoutControlItemMena.ContentVisible = lZobraz
                SimpleLabelItem5.ContentVisible = lZobraz
                layVlastnyBU.ContentVisible = lZobraz
                BLayoutControlItemZaokruhlovanieCM.ContentVisible = lZobraz
                BLayoutControlItemFormaUhrady.ContentVisible = lZobraz



                BLayoutControlItemZaokruhlovanie.ContentVisible = lZobraz
                SimpleLabelItem4.ContentVisible = lZobraz


                LayoutControlItem4.ContentVisible = lZobraz
                LayoutControlItem1.ContentVisible = lZobraz

                SimpleLabelFaktury.ContentVisible = lZobraz

                Me.BLookUpEditCisRad2.Enabled = lZobraz
                LayoutCiselnyRadFa.ContentVisible = lZobraz
                LayoutDruhDokladuFa.ContentVisible = lZobraz
                LayoutAnalUcetFa.ContentVisible = lZobraz
                LayoutNeuctovatFa.ContentVisible = lZobraz

                LayoutSplatnost.ContentVisible = lZobraz


                BLayoutControlItemReportDL.ContentVisible = lZobraz
                LayoutControlItemMailFA.ContentVisible = lZobraz
                BLayoutControlItemReportFA.ContentVisible = lZobraz

                SimpleLabelFaktury.Text =    "Predfaktúry"
                LayoutControlItemMailFA.Text = "Mail PFA"
                BLayoutControlItemReportFA.Text = "Report PFA"

                SimpleLabelSkladu.Text =    "Objednávky"
                ' The order number series, order mail and report labels are applied whatever
                ' lZobraz is.
                LayoutCiselnyRadDL.ContentVisible = True
                LayoutControlItemMailDL.ContentVisible = True
                LayoutControlItemMailDL.Text =   "Mail OBJ"
                BLayoutControlItemReportDL.Text =  "Report OBJ"


                ' Code 425 is in this range, so its rounding follows lZobraz and is hidden when
                ' Renvinia is off.
                If lDruh.Kod >= 400 And lDruh.Kod <= 449 Then
                    ' Codes 450–499 are in the outer range but not this one. They leave the
                    ' advance-offer, liability and rounding items as the defaults set them, which
                    ' is hidden.
                    layNeponukatDoPreddavkov.SetVisibility(True, True)
                    layPriUhradeGenerovatZavazok.SetVisibility(True, True)
                    ZobrazitZaokruhlovanieDokladu(lZobraz)
                End If


            ElseIf lDruh.Kod >= 500 And lDruh.Kod <= 549 Then
                ' For price offers (500–549) the invoice side is hidden. The due-date item is also
                ' hidden here, but it is shown again below under the validity caption, so it ends
                ' up visible.
                LayoutCiselnyRadDL.Text = "Číselný rad CP"
                Me.BLookUpEditCisRad2.Enabled = False
                LayoutCiselnyRadFa.ContentVisible = False
                LayoutDruhDokladuFa.ContentVisible = False
                LayoutAnalUcetFa.ContentVisible = False
                LayoutNeuctovatFa.ContentVisible = False
                LayoutSplatnost.ContentVisible = False
                SimpleLabelFaktury.Text = "   "
                SimpleLabelSkladu.Text =   "Cenové ponuky"

                LayoutDruhDokladuSkl.ContentVisible = False
                LayoutNeuctovatSkl.ContentVisible = False

                LayoutSplatnost.Text =  "Platnosť"
                LayoutSplatnost.ContentVisible = True

                LayoutControlItemMailDL.ContentVisible = True
                LayoutControlItemMailDL.Text =   "Šablóna mailu"
                BLayoutControlItemReportDL.Text =    "Report"

                BLayoutControlItemReportDL.ContentVisible = True
                LayoutControlItemMailFA.ContentVisible = False
                BLayoutControlItemReportFA.ContentVisible = False


                ' Offers show document rounding. The price-inquiry and inventory ranges below do
                ' not call this, so they keep the hidden default.
                ZobrazitZaokruhlovanieDokladu(True)
            ElseIf lDruh.Kod >= 550 And lDruh.Kod <= 599 Then

                ' Price inquiries (550–599) use only the stock side, with a generic mail template
                ' and report.
                LayoutCiselnyRadDL.Text = "Číselný rad CD"
                Me.BLookUpEditCisRad2.Enabled = False
                LayoutCiselnyRadFa.ContentVisible = False
                LayoutDruhDokladuFa.ContentVisible = False
                LayoutAnalUcetFa.ContentVisible = False
                LayoutNeuctovatFa.ContentVisible = False
                LayoutSplatnost.ContentVisible = False
                SimpleLabelFaktury.Text = "   "
                SimpleLabelSkladu.Text =    "Cenové dopyty"

                LayoutDruhDokladuSkl.ContentVisible = False
                LayoutNeuctovatSkl.ContentVisible = False

                LayoutControlItemMailDL.ContentVisible = True
                BLayoutControlItemReportDL.ContentVisible = True


                LayoutControlItemMailDL.Text =  "Šablóna mailu"
                BLayoutControlItemReportDL.Text =  "Report"

                LayoutControlItemMailFA.ContentVisible = False
                BLayoutControlItemReportFA.ContentVisible = False

            ElseIf lDruh.Kod >= 600 And lDruh.Kod <= 649 Then

                ' Inventory documents (600–649) are configured the same way as price inquiries,
                ' only with different captions.
                LayoutCiselnyRadDL.Text = "Číselný rad ID"
                Me.BLookUpEditCisRad2.Enabled = False
                LayoutCiselnyRadFa.ContentVisible = False
                LayoutDruhDokladuFa.ContentVisible = False
                LayoutAnalUcetFa.ContentVisible = False
                LayoutNeuctovatFa.ContentVisible = False
                LayoutSplatnost.ContentVisible = False
                SimpleLabelFaktury.Text = "   "
                SimpleLabelSkladu.Text = "Inventúrne doklady"

                LayoutControlItemMailDL.ContentVisible = True
                BLayoutControlItemReportDL.ContentVisible = True


                LayoutControlItemMailDL.Text = "Šablóna mailu"
                BLayoutControlItemReportDL.Text = "Report"


                LayoutControlItemMailFA.ContentVisible = False
                BLayoutControlItemReportFA.ContentVisible = False
            ElseIf lDruh.Kod = 202 Or lDruh.Kod = 204 Then
                ' For codes 202 and 204 the invoice number series item is shown only when the
                ' Lanrevex flag is set. Its lookup stays disabled either way.
                LayoutCiselnyRadDL.Text = "Číselný rad DL"
                Me.BLookUpEditCisRad2.Enabled = False
                If DirectCast(ADE, AplikaciaData).SpolocneAppData.Lanrevex = True Then
                    LayoutCiselnyRadFa.ContentVisible = True
                    SimpleLabelFaktury.Text =   "Daňové doklady"
                Else
                    LayoutCiselnyRadFa.ContentVisible = False
                    SimpleLabelFaktury.Text =   "   "
                End If

                LayoutDruhDokladuFa.ContentVisible = False
                LayoutAnalUcetFa.ContentVisible = False
                LayoutNeuctovatFa.ContentVisible = False
                LayoutSplatnost.ContentVisible = False
                SimpleLabelSkladu.Text =   "Skladové pohyby"


                LayoutControlItemMailDL.ContentVisible = True
                BLayoutControlItemReportDL.ContentVisible = True

                LayoutControlItemMailDL.Text = "Mail DL"
                BLayoutControlItemReportDL.Text =  "Report DL"

                LayoutControlItemMailFA.ContentVisible = False
                BLayoutControlItemReportFA.ContentVisible = False

            Else
                ' This is the fallback for every code not matched above, for example 150–199 and
                ' 250–299. Only the stock-side mail and report stay visible.
                LayoutCiselnyRadDL.Text = "Číselný rad  "
                Me.BLookUpEditCisRad2.Enabled = False
                LayoutCiselnyRadFa.ContentVisible = False
                LayoutDruhDokladuFa.ContentVisible = False
                LayoutAnalUcetFa.ContentVisible = False
                LayoutNeuctovatFa.ContentVisible = False
                LayoutSplatnost.ContentVisible = False
                SimpleLabelFaktury.Text = "   "
                SimpleLabelSkladu.Text = "Skladové pohyby"

                LayoutControlItemMailDL.ContentVisible = True
                BLayoutControlItemReportDL.ContentVisible = True

                LayoutControlItemMailFA.ContentVisible = False
                BLayoutControlItemReportFA.ContentVisible = False

                LayoutControlItemMailDL.Text = "Šablóna mailu"
                BLayoutControlItemReportDL.Text =   "Report"

                ' Code 152 is the only code that shows the component-based issue option.
                If lDruh.Kod = 152 Then
                    layNemenitVydajPodlaKomponentara.SetVisibility(True, True)
                End If
            End If

        Else
            ' With no type selected, only the stock-side mail and report are shown. All
            ' code-dependent defaults from the top of the method stay as they were set.
            LayoutCiselnyRadDL.Text = "Číselný rad  "
            Me.BLookUpEditCisRad2.Enabled = False
            LayoutControlItemMailDL.ContentVisible = True
            BLayoutControlItemReportDL.ContentVisible = True

            LayoutControlItemMailFA.ContentVisible = False
            BLayoutControlItemReportFA.ContentVisible = False

        End If


        ' This runs after the branch chain, so for a non-VAT payer it hides the VAT items even
        ' where a branch just showed them. For example, LayoutControlItem1 is hidden even when
        ' lZobraz is True.
        If Not AplikaciaData.PlatcaDPH Then
            LayoutControlItem5.ContentVisible = False
            LayoutControlItem7.ContentVisible = False
            SimpleLabelItem1.ContentVisible = False
            LayoutControlItem18.ContentVisible = False
            LayoutControlItemZaklZniz1.ContentVisible = False
            LayoutControlItemZaklZniz2.ContentVisible = False
            LayoutControlItem3.SetVisibility(False, False)
            LayoutControlItem1.ContentVisible = False
            BLayoutControlItemZakladnaSadzba.ContentVisible = False
            BLayoutControlItemZnizenaSadzba.ContentVisible = False
        End If

        ' Under the AppJU licence the analytic invoice account is hidden, overriding every branch
        ' above.
        If DirectCast(Me.ADE.Licencie, Data.tLicencieBase).AppJU Then
            LayoutAnalUcetFa.ContentVisible = False
        End If


        ' The null-conditional lDruh?.Kod yields Nothing when lDruh is Nothing. Each comparison
        ' then yields Nothing, and the If treats the combined Nothing as False, so a missing type
        ' skips this block. For the listed order codes, it hides the invoice document type that
        ' the 400–499 branch may have shown.
        If lDruh?.Kod = 400 Or lDruh?.Kod = 415 Or lDruh?.Kod = 416 Or lDruh?.Kod = 417 Or lDruh?.Kod = 418 Or lDruh?.Kod = 419 Or lDruh?.Kod = 425 Or lDruh?.Kod = 450 Or lDruh?.Kod = 465 Or lDruh?.Kod = 466 Or lDruh?.Kod = 467 Or lDruh?.Kod = 468 Then
            LayoutDruhDokladuFa.ContentVisible = False
        End If


        ' Works the same way for a missing type: the combined result is Nothing, which takes the
        ' Else branch and hides the item. Only codes 100–149 set its visibility to Always.
        If lDruh?.Kod >= 100 And lDruh?.Kod < 150 Then
            BLayoutControlItemDokladPreFV.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlItemDokladPreFV.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        End If


        ' This is the closing half of the NastavMini pair that opens the method, and it runs after
        ' all visibility changes are made.
        NastavMini(False)

    End Sub

End Class
