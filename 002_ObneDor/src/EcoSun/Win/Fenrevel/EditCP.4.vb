' Drives the pricing of price offers whose document type is flagged CPvlastna. In these offers the
' first item whose stock card is marked NaCpKalkulovatAkoSadu is the reference item. Its stock
' card supplies the cost and margin fields, and its VAT rate (DphSadzba) is used to derive the VAT
' amounts. Editor events copy these values onto EditDokladCP by member name, then trigger a
' recalculation of the form or the document. Option Compare Text makes the string comparisons in
' this file, such as the tab page names, case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditCP
    Inherits EditDokladExterny

    ''' <summary>
    ''' Copies the reference item's cost and margin settings onto the document. If Typ is Nothing,
    ''' Typ?.CPvlastna yields Nothing, which the If treats as False, so nothing happens.
    ''' </summary>
    Public Overloads Sub NacitanieZKarty()

        If Me.EditDokladCP.Typ?.CPvlastna Then

            ' Only the first match in Polozky order is used, so with several set-calculated items
            ' the earlier one wins.
            Dim cenovaPonukaPolozka = CType(Me.EditDokladCP.Polozky, IEnumerable).Cast(Of tPolCPCD).Where(Function(x) TypeOf x.SkladKarta Is tKartaSkladova AndAlso (CType(x.SkladKarta, tKartaSkladova).NaCpKalkulovatAkoSadu)).FirstOrDefault

            If cenovaPonukaPolozka IsNot Nothing AndAlso TypeOf cenovaPonukaPolozka.SkladKarta Is tKartaSkladova Then
                Dim skladovaKarta As tKartaSkladova = CType(cenovaPonukaPolozka.SkladKarta, tKartaSkladova)

                ' The values are copied by member name, so each name must exist on both the stock
                ' card and the document.
                Me.EditDokladCP.SetMemberValue("HrubaMarzaPercenta", CType(cenovaPonukaPolozka.SkladKarta, tKartaSkladova).GetMemberValue("HrubaMarzaPercenta"))
                Me.EditDokladCP.SetMemberValue("ZakladnaProviziaOZPercenta", skladovaKarta.GetMemberValue("ZakladnaProviziaOZPercenta"))
                Me.EditDokladCP.SetMemberValue("NakladyNaMontaz", skladovaKarta.GetMemberValue("NakladyNaMontaz"))
                Me.EditDokladCP.SetMemberValue("DopravneNaklady", skladovaKarta.GetMemberValue("DopravneNaklady"))
                Me.EditDokladCP.SetMemberValue("DodatocneStavUpravy", skladovaKarta.GetMemberValue("DodatocneStavUpravy"))
                Me.EditDokladCP.SetMemberValue("ZhotoveniePrudu", skladovaKarta.GetMemberValue("ZhotoveniePrudu"))
                Me.EditDokladCP.SetMemberValue("InzPovolStatPozPos", skladovaKarta.GetMemberValue("InzPovolStatPozPos"))
                Me.EditDokladCP.SetMemberValue("ExtraDopravne", skladovaKarta.GetMemberValue("ExtraDopravne"))
                Me.EditDokladCP.SetMemberValue("IneSubdodavky", skladovaKarta.GetMemberValue("IneSubdodavky"))
            End If

            ' Runs for every CPvlastna offer, even when no reference item was found, so the form
            ' totals are refreshed either way.
            Me.Prepocet(False)

        End If
    End Sub


    ''' <summary>
    ''' Recomputes the VAT amount and gross price for both the selling price and the final price.
    ''' For example, PredajnaCenaBezDPH 1000 at Percento 20 gives CiastkaDPH 200 and
    ''' PredajnaCenaSDPH 1200.
    ''' </summary>
    Private Sub BCalcEditPredajnaCena_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditPredajnaCena.EditValueChanged
        If Me.EditDokladCP.Typ?.CPvlastna Then

            Dim cenovaPonukaPolozka = CType(Me.EditDokladCP.Polozky, IEnumerable).Cast(Of tPolCPCD).Where(Function(x) TypeOf x.SkladKarta Is tKartaSkladova AndAlso (CType(x.SkladKarta, tKartaSkladova).NaCpKalkulovatAkoSadu)).FirstOrDefault

            ' Items without a VAT rate are skipped, so the document keeps its previous VAT
            ' figures.
            If cenovaPonukaPolozka IsNot Nothing AndAlso cenovaPonukaPolozka.DphSadzba IsNot Nothing Then
                Me.EditDokladCP.SetMemberValue("CiastkaDPH", CDec(Me.EditDokladCP.GetMemberValue("PredajnaCenaBezDPH")) * (cenovaPonukaPolozka.DphSadzba.Percento / 100))
                Me.EditDokladCP.SetMemberValue("SadzbaDPH", cenovaPonukaPolozka.DphSadzba.Percento)
                Me.EditDokladCP.SetMemberValue("PredajnaCenaSDPH", CDec(Me.EditDokladCP.GetMemberValue("PredajnaCenaBezDPH")) * (1D + (cenovaPonukaPolozka.DphSadzba.Percento / 100)))

                Me.EditDokladCP.SetMemberValue("FinalnaCenaCiastkaDPH", CDec(Me.EditDokladCP.GetMemberValue("FinalnaCenaBezDPH")) * (cenovaPonukaPolozka.DphSadzba.Percento / 100))
                Me.EditDokladCP.SetMemberValue("FinalnaCenaSDPH", CDec(Me.EditDokladCP.GetMemberValue("FinalnaCenaBezDPH")) * (1D + (cenovaPonukaPolozka.DphSadzba.Percento / 100)))

            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the change handler, this runs for any document type. It also writes the edited price
    ''' back into the reference item.
    ''' </summary>
    Private Sub BCalcEditPredajnaCena_Validated(sender As Object, e As EventArgs) Handles BCalcEditPredajnaCena.Validated
        ' Index 1 of the recalculation combo means the selling price field drives the item price;
        ' any other index means the final price field does.
        Dim result As Boolean = Me.BComboBoxEditPrepocet.SelectedIndex = 1

        Dim cenovaPonukaPolozka = CType(Me.EditDokladCP.Polozky, IEnumerable).Cast(Of tPolCPCD)().Where(Function(p) TypeOf p.SkladKarta Is tKartaSkladova AndAlso (CType(p.SkladKarta, tKartaSkladova).NaCpKalkulovatAkoSadu)).Select(Function(p) p).FirstOrDefault

        If cenovaPonukaPolozka IsNot Nothing Then
            Me.EditDokladCP.SetMemberValue("CiastkaDPH", CDec(Me.EditDokladCP.GetMemberValue("PredajnaCenaBezDPH")) * (cenovaPonukaPolozka.DphSadzba.Percento / 100))
            Me.EditDokladCP.SetMemberValue("SadzbaDPH", cenovaPonukaPolozka.DphSadzba.Percento)
            Me.EditDokladCP.SetMemberValue("PredajnaCenaSDPH", CDec(Me.EditDokladCP.GetMemberValue("PredajnaCenaBezDPH")) * (1D + (cenovaPonukaPolozka.DphSadzba.Percento / 100)))
            ' Computed before CenaBezDph is overwritten below, so the rounding holds the item's
            ' old net price minus the calculated price. For example, 1050 minus 1000 gives 50.
            Me.EditDokladCP.SetMemberValue("Zaokruhlenie", (cenovaPonukaPolozka.CenaBezDph - CDec(Me.EditDokladCP.GetMemberValue("VypocPredajnaCena"))))

            Me.EditDokladCP.SetMemberValue("FinalnaCenaCiastkaDPH", CDec(Me.EditDokladCP.GetMemberValue("FinalnaCenaBezDPH")) * (cenovaPonukaPolozka.DphSadzba.Percento / 100))
            Me.EditDokladCP.SetMemberValue("FinalnaCenaSDPH", CDec(Me.EditDokladCP.GetMemberValue("FinalnaCenaBezDPH")) * (1D + (cenovaPonukaPolozka.DphSadzba.Percento / 100)))
            If result Then
                cenovaPonukaPolozka.CenaBezDph = CDec(Me.BCalcEditPredajnaCena.EditValue)
            Else
                cenovaPonukaPolozka.CenaBezDph = CDec(Me.BCalcEditFinalnaCena.EditValue)
            End If
            ' Uses the document's own recalculation rather than the form's Prepocet(False), so the
            ' changed item price flows into the document totals.
            Me.EditDokladCP.Prepocet()
        End If
    End Sub


    ''' <summary>
    ''' Recalculates only outside edit mode, and only when one of the three pricing tab pages is
    ''' opened on a CPvlastna offer.
    ''' </summary>
    Private Sub TabbedControlGroup1_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles TabbedControlGroup1.SelectedPageChanged
        If Me.EditDokladCP.Typ?.CPvlastna AndAlso (e.Page.Name = "BLayoutControlGroup1" OrElse e.Page.Name = "BLayoutControlGroup2" OrElse e.Page.Name = "BLayoutControlGroup3") Then
            If Me.EditMod = Fw.Win.EditMod.EditModNone Then
                Prepocet(False)
            End If
        End If
    End Sub

    Private Sub BCalcEditZlavaVPercentachZNakupuZariadenia_Validated(sender As Object, e As EventArgs) Handles BCalcEditZlavaVPercentachZNakupuZariadenia.Validated
        ' The discount percentage must be stored before Prepocet runs, so the recalculation sees
        ' the new value.
        Me.nastavZlavaZNakupuZariadeniaPercento()
        Me.Prepocet(False)
    End Sub

    Private Sub BLookUpTypDokladu_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpTypDokladu.EditValueChanged
        ' All three pricing groups are hidden first. They come back only when the chosen type is a
        ' CPvlastna type, so a cleared value (Nothing or DBNull) leaves them hidden.
        Me.BLayoutControlGroup1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.BLayoutControlGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Me.BLayoutControlGroup3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        If CType(sender, bLookUpEditXpc).EditValue IsNot Nothing AndAlso Not IsDBNull(CType(sender, bLookUpEditXpc).EditValue) Then
            If CType(CType(sender, bLookUpEditXpc).EditValue, tDokladTyp).CPvlastna Then
                Me.BLayoutControlGroup1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.BLayoutControlGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.BLayoutControlGroup3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
        End If
    End Sub


    Private Sub BComboBoxEditPrepocet_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BComboBoxEditPrepocet.SelectedIndexChanged
        ' Stores the chosen index on led as SposobPrepoctu. The Validated handler reads the same
        ' combo and treats index 1 as the selling-price mode.
        Me.led.SetMemberValue("SposobPrepoctu", Me.BComboBoxEditPrepocet.SelectedIndex)
        If Me.BComboBoxEditPrepocet.SelectedIndex = 1 Then

            ' In selling-price mode, the two discount/surcharge items are hidden and the price
            ' label drops its discount wording.
            Me.BLayoutControlItem43.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.BLayoutControlItem47.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.BLayoutControlItem8.Text = "Predajná cena"

        Else
            Me.BLayoutControlItem43.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.BLayoutControlItem47.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.BLayoutControlItem8.Text = "Predajná cena pred zľavou/prirážkou "
        End If


    End Sub


End Class
End Namespace
