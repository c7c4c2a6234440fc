' Recomputes the pricing, margin and commission figures of a CP document in its edit form, and
' hooks into saving and validation. SpusteniePrepoctu runs when the recalculate button is clicked
' and when any of several calculator editors is validated. It first derives the discounted
' equipment purchase and then calls Prepocet. Prepocet reads document members, writes derived
' totals back to the document, fills the calculator editors, commits the binding, and pushes the
' resulting price into the first item whose stock card is calculated as a set. Selecting index 1
' in BComboBoxEditPrepocet switches every formula to its second variant.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Xpo
Imports System.Linq

Namespace EcoSun.Win.Fenrevel

Partial Public Class EditCP
    Inherits EditDokladExterny


#Region "Funkcie"

    ''' <summary>
    ''' Pri ulozeniu zapiseme do organizacie spraca a pripadne kontaktnu osobu
    ''' </summary>
    Public Overrides Function BeforeSave(ByVal TypSave As SavedType) As OdpovedPredSaved

        ' The organization name is set before the base save logic runs, so the base class sees the
        ' updated value.
        Call NastavOrganizaciaNazov()

        Return MyBase.BeforeSave(TypSave)

    End Function


    Protected Overrides Function ValidaciaDat(Optional ByVal Tabulky() As Type = Nothing) As Boolean

        ' The check with SpolFunES.GenerovaneDokladyzCP runs only in Modify mode, and a False
        ' result fails validation before base validation is reached.
        If Me.EditMod = Fw.Win.EditMod.Modify Then
            If Not SpolFunES.GenerovaneDokladyzCP(Me.EditDokladCP) Then
                Return False
            End If
        End If


        Return MyBase.ValidaciaDat()

    End Function

    ''' <summary>
    ''' The steps must keep their order, because later steps read back values that earlier ones
    ''' wrote, such as Sluzby, HrubaMarza, PredajnaCenaBezDPH and KonecnaProvizia.
    ''' </summary>
    Public Sub Prepocet(Optional ByVal stary As Boolean = False)

        ' True when the second combo entry is selected; in the comments below this is called
        ' second mode.
        Dim obchodManier = BComboBoxEditPrepocet.SelectedIndex = 1

        Dim marza, zlavaPMPercenta, zlavaPMOdpocet, provizia, konecnaProviziaHodnota, zlavaPMJedna As Decimal
        marza = 0
        zlavaPMPercenta = 0
        zlavaPMOdpocet = 0
        provizia = 0
        konecnaProviziaHodnota = 0
        zlavaPMJedna = 0

        ' Items whose card is not a tKartaSkladova, or whose card is flagged to be calculated as a
        ' set, add 0, and the others add SpoluBezDPHVSade. Leaving the set item out stops the
        ' price written into it at the end from feeding back into this sum.
        Dim nakupZariadenia = CType(led, tDokladCP).Polozky.OfType(Of tPolCPCD) _
            .Sum(Function(item) If(Not TypeOf item.SkladKarta Is tKartaSkladova OrElse CType(item.SkladKarta, tKartaSkladova).NaCpKalkulovatAkoSadu, 0, item.SpoluBezDPHVSade))
        Me.EditDokladCP.SetMemberValue("NakupZariadenia", nakupZariadenia)

        ' With a zero discount percent, the discounted purchase equals the purchase. Otherwise the
        ' value left by nastavZlavaZNakupuZariadeniaPercento is kept.
        If CType(led.GetMemberValue("ZlavaZNakupuZariadeniaPercento"), Decimal) = 0 Then
            led.SetMemberValue("NakupZariadeniaPoZlave", nakupZariadenia)
        End If

        Dim nakupZariadeniePoZlave = CType(led.GetMemberValue("NakupZariadeniaPoZlave"), Decimal)

        ' Services are the sum of seven cost members. Naklady then adds them to the discounted
        ' purchase, for example 8000 + 2000 = 10000.
        Me.EditDokladCP.SetMemberValue("Sluzby", _
                                       CType(led.GetMemberValue("NakladyNaMontaz"), Decimal) + _
                                       CType(led.GetMemberValue("DopravneNaklady"), Decimal) + _
                                       CType(led.GetMemberValue("DodatocneStavUpravy"), Decimal) + _
                                       CType(led.GetMemberValue("ZhotoveniePrudu"), Decimal) + _
                                       CType(led.GetMemberValue("InzPovolStatPozPos"), Decimal) + _
                                       CType(led.GetMemberValue("ExtraDopravne"), Decimal) + _
                                       CType(led.GetMemberValue("IneSubdodavky"), Decimal))

        Me.EditDokladCP.SetMemberValue("Naklady", nakupZariadeniePoZlave + CType(led.GetMemberValue("Sluzby"), Decimal))

        Dim hrubaMarzaPercenta = Me.EditDokladCP.GetMemberValue("HrubaMarzaPercenta")

        ' With no gross margin percent, every margin, price and commission step inside is skipped,
        ' and only the tail of the method runs, on whatever values the document already holds.
        If Not IsDBNull(hrubaMarzaPercenta) Then

            If obchodManier Then
                ' In second mode the margin percent applies to total costs, so 10000 at 20 % gives
                ' 2000. Otherwise it applies only to the discounted purchase, so 8000 at 20 %
                ' gives 1600. Both results are rounded to 2 decimals.
                EditDokladCP.SetMemberValue("HrubaMarza", Decimal.Round(CType(EditDokladCP.GetMemberValue("Naklady"), Decimal) * CType(hrubaMarzaPercenta, Decimal) / 100, 2))
            Else
                EditDokladCP.SetMemberValue("HrubaMarza", Decimal.Round(CType((nakupZariadeniePoZlave * CType(hrubaMarzaPercenta, Decimal)) / 100, Decimal), 2))
            End If

            Dim zlavaPMPercentaObj = EditDokladCP.GetMemberValue("ZlavaPMPercenta")
            Dim predajnaCenaObj = led.GetMemberValue("PredajnaCenaBezDPH")

            If Not IsDBNull(zlavaPMPercentaObj) Then
                zlavaPMPercenta = CType(zlavaPMPercentaObj, Decimal)
            End If

            zlavaPMJedna = CType(EditDokladCP.GetMemberValue("ZlavaPM"), Decimal)

            If Not IsDBNull(zlavaPMJedna) Then
                zlavaPMOdpocet = zlavaPMJedna
            End If

            ' marza is a negative adjustment made of the percent discount of purchase, services
            ' and margin, minus the fixed ZlavaPM. For example, a base of 12000 at 5 % with
            ' ZlavaPM 100 gives -600 - 100 = -700.
            marza = -((nakupZariadeniePoZlave + CType(led.GetMemberValue("Sluzby"), Decimal) + CType(led.GetMemberValue("HrubaMarza"), Decimal)) * (zlavaPMPercenta / 100)) - zlavaPMOdpocet

            Dim konecnaMarza As Decimal = 0

            If Not IsDBNull(EditDokladCP.GetMemberValue("HrubaMarza")) Then
                konecnaMarza = CType(EditDokladCP.GetMemberValue("HrubaMarza"), Decimal)
            End If

            If Not IsDBNull(EditDokladCP.GetMemberValue("ZlavaPM")) Then
                konecnaMarza -= EditDokladCP.GetMemberValue("ZlavaPM")
            End If

            BCalcEditKonecnaMarza.EditValue = konecnaMarza

            ' In second mode the adjustment is built into the selling price, so 12000 - 700 =
            ' 11300, and the resulting margin is HrubaMarza - Sluzby + marza. Otherwise the price
            ' stays at 12000 and the resulting margin is HrubaMarza minus ZlavaPM.
            If obchodManier Then
                EditDokladCP.SetMemberValue("PredajnaCenaBezDPH",
                                            Decimal.Round((nakupZariadeniePoZlave + CType(led.GetMemberValue("Sluzby"), Decimal) + CType(led.GetMemberValue("HrubaMarza"), Decimal)) + marza, 2))

                BCalcEditVyslednaMarza.EditValue = Decimal.Round((CType(led.GetMemberValue("HrubaMarza"), Decimal) - CType(led.GetMemberValue("Sluzby"), Decimal)) + marza, 2)

            Else
                EditDokladCP.SetMemberValue("PredajnaCenaBezDPH",
                                            Decimal.Round((nakupZariadeniePoZlave + CType(led.GetMemberValue("Sluzby"), Decimal) + CType(led.GetMemberValue("HrubaMarza"), Decimal)), 2))

                BCalcEditVyslednaMarza.EditValue = konecnaMarza

            End If

            EditDokladCP.SetMemberValue("VypocPredajnaCena", CType(led.GetMemberValue("PredajnaCenaBezDPH"), Decimal))

            ' KonecnaProvizia is read here as it was stored before this pass. It is recomputed
            ' further down, so the final price carries the previous commission until the next run.
            provizia = CType(If(IsDBNull(EditDokladCP.GetMemberValue("Sprostredkovanie")), 0, EditDokladCP.GetMemberValue("Sprostredkovanie")), Decimal)

            konecnaProviziaHodnota = CType(If(IsDBNull(EditDokladCP.GetMemberValue("KonecnaProvizia")), 0, EditDokladCP.GetMemberValue("KonecnaProvizia")), Decimal)

            BCalcEditFinalnaCena.EditValue = CType(led.GetMemberValue("PredajnaCenaBezDPH"), Decimal) + konecnaProviziaHodnota + provizia - zlavaPMJedna

            EditDokladCP.SetMemberValue("FinalnaCenaBezDPH", CType(led.GetMemberValue("PredajnaCenaBezDPH"), Decimal) + konecnaProviziaHodnota + provizia - zlavaPMJedna)

            BCalcEditPredajnaCenaPoZlave.EditValue = CType(led.GetMemberValue("PredajnaCenaBezDPH"), Decimal) + marza

            ' A zero selling price skips every percentage below, since each one divides by it. In
            ' that case those editors and KonecnaProvizia keep their earlier values.
            If CType(led.GetMemberValue("PredajnaCenaBezDPH"), Decimal) <> 0 Then

                If obchodManier Then
                    BCalcEditVyslednaMarzaPercenta.EditValue = Decimal.Round((CType(BCalcEditVyslednaMarza.EditValue, Decimal) / CType(led.GetMemberValue("PredajnaCenaBezDPH"), Decimal)) * 100, 2)
                Else
                    BCalcEditVyslednaMarzaPercenta.EditValue = Decimal.Round((CType(BCalcEditVyslednaMarza.EditValue, Decimal) / (CType(led.GetMemberValue("PredajnaCenaBezDPH"), Decimal) - zlavaPMJedna)) * 100, 2)
                End If

                Dim zakladnaProviziaOZPercenta = EditDokladCP.GetMemberValue("ZakladnaProviziaOZPercenta")

                If Not IsDBNull(zakladnaProviziaOZPercenta) Then
                    BCalcEditZaklProvOZ.EditValue = (CType(BCalcEditVyslednaMarza.EditValue, Decimal) * CType(zakladnaProviziaOZPercenta, Decimal)) / 100
                End If

                Dim SMNadacia = EditDokladCP.GetMemberValue("SMNadacia")

                If Not IsDBNull(SMNadacia) Then
                    ' Half of SMNadacia is deducted, so 400 gives -200.
                    BCalcEditOdpocet1.EditValue = CType(SMNadacia, Decimal) / -2
                End If


                Dim sprostredkovanie = EditDokladCP.GetMemberValue("Sprostredkovanie")

                If Not IsDBNull(sprostredkovanie) Then
                    ' Second mode deducts half of the brokerage amount; the other mode deducts all
                    ' of it.
                    If obchodManier Then
                        BCalcEditOdpocet2.EditValue = CType(sprostredkovanie, Decimal) / -2
                    Else
                        BCalcEditOdpocet2.EditValue = CType(sprostredkovanie, Decimal) / -1
                    End If
                End If


                Dim zrazkaBonus = EditDokladCP.GetMemberValue("ZrazkaBonus")

                If Not IsDBNull(zrazkaBonus) Then
                    BCalcEditOdpocet3.EditValue = CType(zrazkaBonus, Decimal)
                End If

                ' KonecnaProvizia is rewritten only when all four inputs exist. It becomes the
                ' rounded sum of the base commission and the three deductions.
                If Not IsDBNull(zakladnaProviziaOZPercenta) AndAlso Not IsDBNull(SMNadacia) AndAlso Not IsDBNull(sprostredkovanie) AndAlso Not IsDBNull(zrazkaBonus) Then

                    EditDokladCP.SetMemberValue("KonecnaProvizia", Decimal.Round(CType(BCalcEditZaklProvOZ.EditValue, Decimal) + CType(BCalcEditOdpocet1.EditValue, Decimal) + CType(BCalcEditOdpocet2.EditValue, Decimal) + CType(BCalcEditOdpocet3.EditValue, Decimal), 2))


                    Dim konecnaProvizia As Object = EditDokladCP.GetMemberValue("KonecnaProvizia")
                    Dim predajnaCena As Object = EditDokladCP.GetMemberValue("PredajnaCenaBezDPH")

                    ' Second mode expresses the commission as a percent of the selling price. The
                    ' other mode uses the selling price plus marza.
                    If obchodManier Then
                        BCalcEditKonecnaProviziaPercenta.EditValue = Decimal.Round((CType(konecnaProvizia, Decimal) / CType(predajnaCena, Decimal)) * 100, 2)
                    Else
                        BCalcEditKonecnaProviziaPercenta.EditValue = Decimal.Round((CType(konecnaProvizia, Decimal) / (CType(predajnaCena, Decimal) + marza)) * 100, 2)
                    End If
                End If
            End If
        End If

        If obchodManier Then
            ' In second mode the final commission is added onto the stored selling price, so the
            ' limits below and the set item use a price that includes it.
            EditDokladCP.SetMemberValue("PredajnaCenaBezDPH", CType(EditDokladCP.GetMemberValue("PredajnaCenaBezDPH"), Decimal) + CType(EditDokladCP.GetMemberValue("KonecnaProvizia"), Decimal))
        End If


        BCalcEditSucetProvizii.EditValue = CType(EditDokladCP.GetMemberValue("KonecnaProvizia"), Decimal) + CType(EditDokladCP.GetMemberValue("Sprostredkovanie"), Decimal)

        If obchodManier Then
            If CType(EditDokladCP.GetMemberValue("PredajnaCenaBezDPH"), Decimal) <> 0 Then
                BCalcEditVyskaProvizie.EditValue = CType(BCalcEditSucetProvizii.EditValue, Decimal) / CType(EditDokladCP.GetMemberValue("PredajnaCenaBezDPH"), Decimal) * 100
            End If
            ' The ceiling is 20 % of the base, so 11300 gives 2260. Rezerva is what is left under
            ' that ceiling after the summed commissions.
            BCalcEditMaxVyskaProviz.EditValue = CType(EditDokladCP.GetMemberValue("PredajnaCenaBezDPH"), Decimal) * 0.2
        Else
            If CType(BCalcEditFinalnaCena.EditValue, Decimal) <> 0 Then
                BCalcEditVyskaProvizie.EditValue = CType(BCalcEditSucetProvizii.EditValue, Decimal) / CType(BCalcEditFinalnaCena.EditValue, Decimal) * 100
            End If
            BCalcEditMaxVyskaProviz.EditValue = CType(BCalcEditFinalnaCena.EditValue, Decimal) * 0.2
        End If


        BCalcEditRezerva.EditValue = CType(BCalcEditMaxVyskaProviz.EditValue, Decimal) - CType(BCalcEditSucetProvizii.EditValue, Decimal)

        ' Commits pending edits from the bound controls to the data source before items are
        ' changed and the document recalculates.
        BindingContext(EditCollection).EndCurrentEdit()

        ' Only the first item calculated as a set is updated.
        Dim polRef = EditDokladCP.Polozky.Cast(Of tPolCPCD)() _
            .Where(Function(p) TypeOf p.SkladKarta Is tKartaSkladova AndAlso CType(p.SkladKarta, tKartaSkladova).NaCpKalkulovatAkoSadu) _
            .Select(Function(p) p) _
            .FirstOrDefault

        ' That item's unit price becomes the selling price in second mode, or the final price
        ' otherwise, and then the document's own Prepocet runs again.
        If Not IsNothing(polRef) Then
            If obchodManier Then
                polRef.CenaBezDph = CType(EditDokladCP.GetMemberValue("PredajnaCenaBezDPH"), Decimal)
            Else
                polRef.CenaBezDph = CType(EditDokladCP.GetMemberValue("FinalnaCenaBezDPH"), Decimal)
            End If
            EditDokladCP.Prepocet()
        End If
    End Sub

    ''' <summary>
    ''' Vypocita nakup zariadenia po zlave z percentualnej zlavy z nakupu zariadenia
    ''' </summary>
    Friend Sub nastavZlavaZNakupuZariadeniaPercento()

        Dim nakupZariadenia As Decimal = CType(EditDokladCP.GetMemberValue("NakupZariadenia"), Decimal)
        Dim zlavaZNakupZariadeniaCent As Decimal = CType(EditDokladCP.GetMemberValue("ZlavaZNakupuZariadeniaPercento"), Decimal)
        ' Applies the percent discount, so 10000 at 15 % gives 8500. NakupZariadenia is the value
        ' stored by the last Prepocet run, since this step runs before Prepocet refreshes it.
        Dim nakupZariadeniaPoZlave As Decimal = nakupZariadenia * (1 - zlavaZNakupZariadeniaCent / 100)

        EditDokladCP.SetMemberValue("NakupZariadeniaPoZlave", nakupZariadeniaPoZlave)
        BCalcEditNakupZariadeniaPoZlave.Value = nakupZariadeniaPoZlave

    End Sub

    ''' <summary>
    ''' Runs on the recalculate button and after any of the listed editors passes validation.
    ''' </summary>
    Private Sub SpusteniePrepoctu() Handles _
            BSimpleButtonPrepocet.Click, _
            BCalcEditZlavaPMEur.Validated, _
            BCalcEditHrubaMarzaPercenta.Validated, _
            BCalcEditZlavaPMPercenta.Validated, _
            BCalcEditOdpocet1Percenta.Validated, _
            BCalcEditOdpocet2Percenta.Validated, _
            BCalcEditOdpocet3Percenta.Validated, _
            BCalcEditZaklProvOZPercenta.Validated

        ' Must come before Prepocet, which reads the discounted purchase computed here whenever
        ' the discount percent is not zero.
        Call nastavZlavaZNakupuZariadeniaPercento()

        Prepocet()

    End Sub

#End Region

End Class 'EditCP

End Namespace
