' Backs the document type edit form: picking a movement type in the lookup rewrites the document
' code and reshapes the form around that type. OnTypPohybuValidating is the hub; it swaps the
' counter type data source, calls the Nastav… helpers in a fixed order, resets the simplified and
' ERP flags, then sets the VAT editors. NastavDphPreZahranicne runs last because it reads the
' Enabled state of the standard rate lookup left by the VAT block. Option Compare Text makes
' string comparisons such as the VAT calculation text check case-insensitive.
Option Compare Text
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Win.ModStatickeFunkcie
Imports ObneDor.EcoSun.Data

Partial Public Class EditTypDokladu
    Inherits _frmEditDetail

    ''' <summary>
    ''' Counter type lookup source for every movement code except 702.
    ''' </summary>
    Private ColProtiTyp As XPCollectionSun(Of tDokladTyp)
    ''' <summary>
    ''' Counter type lookup source used only when the movement code is 702.
    ''' </summary>
    Private ColProtiTyp3 As XPCollectionSun(Of tDokladTyp)

    ''' <summary>
    ''' Zobrazi, resp. skryje polozky vztahujuce sa k zaokruhleniu dokladu
    ''' </summary>
    ''' <param name="zobrazit">TRUE - zobrazit, FALSE - skryt</param>
    Private Sub ZobrazitZaokruhlovanieDokladu(ByVal zobrazit As Boolean)

        ' Editors are hidden through ContentVisible while their labels use Visibility, so both
        ' must change together.
        layZaokruhlovanieDoklad.ContentVisible = zobrazit
        layZaokruhlovanieDokladCM.ContentVisible = zobrazit
        If zobrazit Then
            lblZaokruhlenieDokladu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lblZaokruhlenieDokladuCM.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            lblZaokruhlenieDokladu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lblZaokruhlenieDokladuCM.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Patri sem doklady interneho pohybu, ktore su definovane kodmi. Vlastne sú to doklady z IN
    ''' </summary>
    Private Shared Function PodmienkaPreNepovolitDL(ByVal lDruh As tTypPohybu) As Boolean
        ' And binds tighter than Or, so this reads as codes 200 to 249 other than 201 to 204, or
        ' codes 100 to 149; for example 205 and 120 give True, while 203 and 150 give False.
        Return lDruh.Kod >= 200 And lDruh.Kod <= 249 And lDruh.Kod <> 201 And lDruh.Kod <> 202 And lDruh.Kod <> 203 And lDruh.Kod <> 204 Or
            lDruh.Kod >= 100 And lDruh.Kod <= 149
    End Function


    ''' <summary>
    ''' Pre spolocnost PELVINO sa nastavuje min hodnota virtualnny
    ''' </summary>
    Private Sub VirtualnyDokladPrePelvino()

        Dim nepovolit As Boolean
        ' Outside Pelvino this method changes nothing.
        If AplikaciaData.SpolocneAppData.Pelvino Then
            ' A virtual document ticks the no-posting and shop-ban flags and locks them. A
            ' non-virtual one clears them and leaves them editable.
            If EditObjectDokladTyp.VirtualnyDoklad Then
                nepovolit = False
                ' pre pelvino rovnake podmienky ako pred nastavenim virtualnosti
                BCheckEditDphVykazovat.EditValue = False
            Else
                nepovolit = True
            End If
            BCheckEditNeuctovatSkl.EditValue = EditObjectDokladTyp.VirtualnyDoklad
            BCheckEditNeuctovatSkl.Enabled = nepovolit
            BCheckEditNeuctovatFA.EditValue = EditObjectDokladTyp.VirtualnyDoklad
            BCheckEditNeuctovatFA.Enabled = nepovolit
            BCheckEditNeuctovatUhradyFa.EditValue = EditObjectDokladTyp.VirtualnyDoklad
            BCheckEditNeuctovatUhradyFa.Enabled = nepovolit
            BCheckEditDphVykazovat.Enabled = nepovolit
            BCheckEditZakazCezShop.Enabled = nepovolit
            BCheckEditZakazCezShop.EditValue = EditObjectDokladTyp.VirtualnyDoklad
            ' The counter type for the invoice is offered only on virtual documents.
            LayoutLayoutProtiTypCP_FA.ContentVisible = EditObjectDokladTyp.VirtualnyDoklad
        End If

    End Sub

    ''' <summary>
    ''' Runs when the movement type lookup loses focus, and only if it holds a value.
    ''' </summary>
    Private Sub OnTypPohybuValidating(ByVal sender As Object, ByVal e As EventArgs) Handles BLookUpEditTypPohybu.Validating

        Dim lRefEdit As bLookUpEdit = sender

        If DataSpolFun.MaHodnotu(lRefEdit.EditValue) Then
            Dim lDruh As tTypPohybu = lRefEdit.EditValue
            Dim lKodDokladu As String
            Dim lCiastKodu As String
            If DataSpolFun.MaHodnotu(BTextEditKod.EditValue) Then
                lKodDokladu = BTextEditKod.EditValue.ToString
                ' Needs a code of at least three characters; the first three are replaced by the
                ' movement code, so "100AB" with movement 200 becomes "200AB".
                lCiastKodu = lKodDokladu.Substring(3)
                lKodDokladu = lDruh.Kod.ToString & lCiastKodu
                EditObjectDokladTyp.TypPohybu = lDruh
                BTextEditKod.EditValue = lKodDokladu
            Else
                ' An empty code starts as the bare movement code.
                BTextEditKod.EditValue = lDruh.Kod
            End If

            If lDruh.Kod = 702 Then
                BLookUpEditCP_FA.Properties.DataSource = ColProtiTyp3
            Else
                BLookUpEditCP_FA.Properties.DataSource = ColProtiTyp
            End If

            ' These helpers each read the new movement type to set the counter movement, texts,
            ' VAT rates, number series, approval criteria, visibility and the shop ban.
            NastavProtipohyb(lDruh)

            ZobrazTexty(lDruh)

            NaplnSCPreRozneDPH(lDruh)

            NastavCriteriaCiselnyRad(lDruh)

            NastavCriteriaSchvalovanie(lDruh)

            NastavViditelnost(lDruh)

            NastavZakazcCezShop(lDruh)

            ' Both flags are cleared first so that switching away from 102 or 202 to 204 does not
            ' leave them set.
            EditObjectDokladTyp.ZjednodusenyDoklad = False
            BCheckEditZjednoduseny.EditValue = False

            EditObjectDokladTyp.ERP = False
            BCheckEditERP.EditValue = False

            Select Case lDruh.Kod
                Case 102
                    EditObjectDokladTyp.ZjednodusenyDoklad = True
                    BCheckEditZjednoduseny.EditValue = EditObjectDokladTyp.ZjednodusenyDoklad
                Case 202, 203, 204
                    EditObjectDokladTyp.ERP = True
                    BCheckEditERP.EditValue = EditObjectDokladTyp.ERP
            End Select

            ' VID 06334
            If BLookUpEditDphVypocet.Text = "Nepočítať" Then
                ' Matched against the displayed text; when VAT is not calculated, reporting and
                ' all rate editors are locked whatever their values.
                BCheckEditDphVykazovat.Enabled = False
                BCheckEditDphVykazovat.ReadOnly = True

                BLookUpEditNulovu.Enabled = False
                BLookUpEditNulovu.ReadOnly = True

                BLookUpEditZakladnu.Enabled = False
                BLookUpEditZakladnu.ReadOnly = True

                BLookUpEditZakladnu2.Enabled = False
                BLookUpEditZakladnu2.ReadOnly = True

                BCheckEditLenNajcastejsie.Enabled = False
                BCheckEditLenNajcastejsie.ReadOnly = True

            Else
                BCheckEditDphVykazovat.Enabled = True
                BCheckEditDphVykazovat.ReadOnly = False

                ' With VAT calculated, the rate editors follow the VAT reporting checkbox.
                If BCheckEditDphVykazovat.Checked = True Then
                    BLookUpEditNulovu.Enabled = True
                    BLookUpEditNulovu.ReadOnly = False

                    BLookUpEditZakladnu.Enabled = True
                    BLookUpEditZakladnu.ReadOnly = False

                    BLookUpEditZakladnu2.Enabled = True
                    BLookUpEditZakladnu2.ReadOnly = False

                    BCheckEditLenNajcastejsie.Enabled = True
                    BCheckEditLenNajcastejsie.ReadOnly = False
                Else
                    BLookUpEditNulovu.Enabled = False
                    BLookUpEditNulovu.ReadOnly = True

                    BLookUpEditZakladnu.Enabled = False
                    BLookUpEditZakladnu.ReadOnly = True

                    BLookUpEditZakladnu2.Enabled = False
                    BLookUpEditZakladnu2.ReadOnly = True

                    BCheckEditLenNajcastejsie.Enabled = False
                    BCheckEditLenNajcastejsie.ReadOnly = True
                End If

            End If

            ' Must follow the VAT block, since it may only further disable the standard rate
            ' lookup enabled there.
            NastavDphPreZahranicne(lDruh)

        End If

    End Sub

    Private Sub NastavDphPreZahranicne(ByVal lDruh As tTypPohybu)

        Dim nepovolit As Boolean?
        ' With lDruh Nothing each comparison yields Nothing, which the If below treats as False,
        ' so nothing changes.
        Dim nuloveDph As Boolean? = lDruh?.Kod = 215
        Dim nastavenaProdzahran As Boolean? = lDruh?.Kod = 216
        Dim povolitZahranicieNula As Boolean? = nuloveDph OrElse nastavenaProdzahran
        Dim nakupzahr As Boolean? = lDruh?.Kod = 217
        Dim povolitPreNakupZahran As Boolean? = povolitZahranicieNula OrElse nakupzahr
        nepovolit = povolitPreNakupZahran
        ' Only a currently enabled lookup is disabled; this method never re-enables it. Codes 215,
        ' 216 and 217 disable it.
        nepovolit = If(BLookUpEditZakladnu.Enabled, nepovolit, False)
        If nepovolit Then
            BLookUpEditZakladnu.Enabled = False
        End If

    End Sub

    Private Sub NastavViditelnost(ByVal pTypPohybu As tTypPohybu)

        ' Without a movement type the form keeps its current layout.
        If pTypPohybu Is Nothing Then Exit Sub

        BLayoutControlItemMena.ContentVisible = JePenaznyTyp(pTypPohybu)
        ' Cash receipts show the cash desk and non-cash payment items and lock the accounting
        ' type, account and second series; code 203 then hides non-cash payment again.
        If JeHotovostnyPrijem(pTypPohybu) Then
            layBezhotovostnaPlatba.ContentVisible = True
            LayCtrPokladna.ContentVisible = True
            BLookUpEditDruhUctDokladuFA.Enabled = False
            BLookUpEditUcet.Enabled = False
            BLookUpEditCisRad2.Enabled = False
            If pTypPohybu.Kod = 203 Then
                layBezhotovostnaPlatba.ContentVisible = False
            End If
        Else
            ' Other types lose any cash desk on the record as well as its editors.
            EditObjectDokladTyp.Pokladna = Nothing
            layBezhotovostnaPlatba.ContentVisible = False
            LayCtrPokladna.ContentVisible = False
            BLookUpEditDruhUctDokladuFA.Enabled = True
            BLookUpEditUcet.Enabled = True
            BLookUpEditCisRad2.Enabled = True
            ' With the AppJU licence the account stays locked and the analytic account item is
            ' hidden.
            If CType(CType(AplikaciaData, AplikaciaDataEcosun).Licencie, tLicencieBase).AppJU = True Then
                BLookUpEditUcet.Enabled = False
                LayoutAnalUcetFa.ContentVisible = False
            End If
        End If

        ' Own bank account is available only for Tpoh 200, 350, 400 and 500.
        If pTypPohybu.Tpoh = 350 Or pTypPohybu.Tpoh = 200 Or pTypPohybu.Tpoh = 400 Or pTypPohybu.Tpoh = 500 Then
            layVlastnyBU.ContentVisible = True
            BLookUpEditVlastnyBU.Enabled = True
        Else
            layVlastnyBU.ContentVisible = False
            BLookUpEditVlastnyBU.Enabled = False
        End If

        ' Zobrazenie checkboxu virtualnyDoklad
        If AplikaciaData.SpolocneAppData.Pelvino = True Then
            ' The virtual document checkbox appears only for Pelvino and only for Tpoh 200.
            If pTypPohybu.Tpoh = 200 Then
                BLayoutControlItemVirtualnyDoklad.ContentVisible = True
            Else
                BLayoutControlItemVirtualnyDoklad.ContentVisible = False
            End If
        Else
            BLayoutControlItemVirtualnyDoklad.ContentVisible = False
        End If

        ' Zobrazenie polozky pre zakodovanie dodacich listov
        If PodmienkaPreNepovolitDL(pTypPohybu) Then
            ' For internal movement codes the delivery note items are shown unless the record
            ' disallows delivery notes.
            Dim nepovolit As Boolean = Not EditObjectDokladTyp.NepovolitDL
            LayoutCiselnyRadDL.ContentVisible = nepovolit
            LayoutDruhDokladuSkl.ContentVisible = nepovolit
            LayoutNeuctovatSkl.ContentVisible = nepovolit
        Else
            EditObjectDokladTyp.NepovolitDL = False ' ak nie je povolene zadat DL => nastavit ako FALSE, lebo zvyknu ostat doteraz nastavene TRUE. Neviditelna políčka k Dl sú aj bez nastaveného false neviditeľné
        End If

        ' The counter warehouse item's enabled state comes from DisablujProtiSkladWelbenex.
        layProtiSklad.Enabled = DisablujProtiSkladWelbenex()

        ' The scanning item is shown only for movement code 102.
        BLayoutControlItemBlockySkenovanie.ContentVisible = pTypPohybu.Kod = 102

        ' Codes 100 and 200 show this item; every other code hides it.
        If pTypPohybu.Kod = 100 Or pTypPohybu.Kod = 200 Then
            BLayoutControlItem25ods6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            BLayoutControlItem25ods6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    Private Function JePenaznyTyp(ByVal pTypPohybu As tTypPohybu) As Boolean
        ' Codes in this list are not treated as monetary and hide the currency item; any other
        ' code shows it.
        Return Not pTypPohybu.Kod.IsInList(150, 151, 152, 153, 154, 250, 252, 253, 254, 600, 620)
    End Function

End Class
