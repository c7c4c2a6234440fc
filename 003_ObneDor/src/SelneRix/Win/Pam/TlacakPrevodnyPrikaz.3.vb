' Builds a payment order for one payroll period and keeps the form's totals in step with the
' user's choices. Checkbox and amount changes call SpocitajSpolu, which re-adds the checked
' amounts. Cost-centre changes go through AktualizujHodnotyPodlaVyberu, which reloads the values
' and then re-adds them while a flag blocks nested reloads. NaplnHlavickuPrikazu fills a new order
' header from the form's fields, and VratCiastkuZaloha reads stored payroll rows for one
' employment, month and year.
Imports DevExpress.Data.Filtering, DevExpress.XtraEditors.Controls
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win, ObneDor.Fw.Data, ObneDor.SelneRix.Data, ObneDor.SelneRix.Win

Namespace EcoSun.Win.Pam
Partial Public Class TlacakPrevodnyPrikaz
    Inherits TlacakSelneRix



    ''' <summary>
    ''' Sums Ciastka over the period's rows for this employment, counted only when its parameters
    ''' have ZalohaNaUcet set. Filtering by code runs in memory after ToList and keeps rows whose
    ''' Kod text occurs within "M804,M805". No matching rows give a sum of 0.
    ''' </summary>
    Private Function VratCiastkuZaloha(in_OidPracPomer As Guid, lMesiac As Integer, lRok As Integer)
        Return (
            From a In New XPQuery(Of tPamMzdyVypocetPolozky)(Uow)
            Where a.PracovnyPomer.Oid = in_OidPracPomer _
                  AndAlso a.Mesiac = lMesiac _
                  AndAlso a.Rok = lRok _
                  And a.PracovnyPomer.Parametre.ZalohaNaUcet = True
            Select a.Ciastka, a.MzdovaPolozka.Kod).ToList.FindAll(Function(x) "M804,M805".Contains(x.Kod.ToString)).Sum(Function(y) y.Ciastka)
    End Function

    ''' <summary>
    ''' ByRef is needed because the method replaces the caller's variable with a newly created
    ''' header in Uow. It does not fill in an existing one.
    ''' </summary>
    Private Sub NaplnHlavickuPrikazu(ByRef lHlavickaPrikazu As tPrikazHlavicka)

        lHlavickaPrikazu = New tPrikazHlavicka(Uow) With {
           .CelkovaCiastka = CType(BCalcEditMzdy.EditValue, Decimal),
           .DatumGener = Microsoft.VisualBasic.Now,
           .eOdkialZapis = eTypOdkialHbZapis.Pam
        }

        lHlavickaPrikazu.DatumSplatnosti = CType(BDateEditDatumUhrady.EditValue, Date)

        lHlavickaPrikazu.OdOsoby = Uow.FindObject(Of tOsoba)(CriteriaOperator.Parse("Oid=?", AplikaciaData.AktualnyUzivatel.Oid))

        ' lMesiac and lRok are the class's current period values, so the description follows
        ' whatever period is loaded.
        lHlavickaPrikazu.Popis = $"Úhrady miezd za obdobie {lMesiac}/{lRok}"
        ' The ?. operator leaves vMieste as Nothing when the organisation has no billing address,
        ' rather than throwing.
        lHlavickaPrikazu.vMieste = CType(Uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.VlastnaOrganizaciaFromUnit(Uow).FakturacnaAdresa?.Mesto

        ' The source account and home-banking type are set only when an account is selected;
        ' otherwise both stay unset on the header.
        If DataSpolFun.MaHodnotu(BLookUpEditXnoUcet.EditValue) Then
            lHlavickaPrikazu.BankovyUcetOdkial = CType(BLookUpEditXnoUcet.EditValue, tBankovyUcet)

            Dim lCisHomeBank As tCisHomeBank
            Dim lUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(Uow)
            ' A matching record must use this account, have DruhHB "HB" and IdPorCislo '03', and
            ' either be shared (Uzivatelsky null) or belong to the current user.
            lCisHomeBank = Uow.FindObject(Of tCisHomeBank)(CriteriaOperator.Parse("BankovyUcet = ? And XTypHB.DruhHB = ? And XTypHB.IdPorCislo = '03' And (Uzivatelsky is Null or Uzivatelsky = ?)", lHlavickaPrikazu.BankovyUcetOdkial, "HB", lUzivatel))
            If Not lCisHomeBank Is Nothing Then
                lHlavickaPrikazu.XTypHB = lCisHomeBank
            End If
        End If

        lHlavickaPrikazu.Poznamka = "Automatizovane generované z tlačových výstupov"
    End Sub

    Private Sub BCheckedComboBoxEditStredisko_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckedComboBoxEditStredisko.EditValueChanged
        ' Unchecking the "all by HS" option when no cost centre remains selected takes the place
        ' of the refresh, so the refresh runs only in the other branch.
        Dim lMaStrediska As Boolean = DajZoznamStredisk().Count > 0

        BCheckEditVsetkoPoHS.Enabled = lMaStrediska

        If Not lMaStrediska AndAlso BCheckEditVsetkoPoHS.Checked Then
            BCheckEditVsetkoPoHS.Checked = False
        Else
            AktualizujHodnotyPodlaVyberu()
        End If
    End Sub

    Private Sub AktualizujHodnotyPodlaVyberu()
        ' The flag is a reentrancy guard: changes raised while values are loading return here at
        ' once. Finally clears the flag even if loading throws, so later refreshes are not
        ' blocked.
        If dc1 Is Nothing OrElse lPrebiehaNacitanie Then Return
        lPrebiehaNacitanie = True
        Try
            NacitajHodnotyNaPrikaz()
            SpocitajSpolu()
        Finally
            lPrebiehaNacitanie = False
        End Try
    End Sub

    Private Sub BCheckedComboBoxEditBanky_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckedComboBoxEditBanky.EditValueChanged

        ' ak je zaškrknuté, tak sa mení výsledok => načítame ho celý nanovo
        If BCheckEditMzdy.Checked Then
            NacitajVyplaty()
            Me.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Adds up the amounts whose checkbox is ticked. For example, with wages 1000 and tax 150
    ''' ticked and all others unticked, the total is 1150.
    ''' </summary>
    Private Sub SpocitajSpolu()
        BCalcEditSpolu.EditValue = 0D
    
        Dim lSpolu As Decimal = 0
    
        If BCheckEditMzdy.Checked Then
            lSpolu += CType(BCalcEditMzdy.EditValue, Decimal)
        End If
    
        If BCheckEditDan.Checked Then
            lSpolu += CType(BCalcEditDan.EditValue, Decimal)
        End If
    
        If BCheckEditZdravotne.Checked Then
            lSpolu += CType(BCalcEditZdravotne.EditValue, Decimal)
        End If
    
        If BCheckEditZpDividendy.Checked Then
            lSpolu += CType(BCalcEditDividendy.EditValue, Decimal)
        End If
    
        If BCheckEditSocialnaMVPP.Checked Then
            lSpolu += CType(BCalcEditSocialnaMVPP.EditValue, Decimal)
        End If
    
        If BCheckEditSocialneNepravidelny.Checked Then
            lSpolu += CType(BCalcEditSocialnaVPP.EditValue, Decimal)
        End If
    
        If BCheckEditZrazky.Checked Then
            lSpolu += CType(BCalcEditZrazky.EditValue, Decimal)
        End If
    
        If BCheckEditDDS.Checked Then
            lSpolu += CType(BCalcEditDDS.EditValue, Decimal)
        End If
    
        If BCheckEditSOLLATRA.Checked Then
            lSpolu += CType(BCalcEditSOLLATRA.EditValue, Decimal)
        End If
    
        If BCheckEditOdbory.Checked Then
            lSpolu += CType(BCalcEditOdbory.EditValue, Decimal)
        End If
    
        If BCheckEditSocialnyFond.Checked Then
            lSpolu += CType(BCalcEditSocialnyFond.EditValue, Decimal)
        End If
    
        BCalcEditSpolu.EditValue = lSpolu
    
    End Sub

    ''' <summary>
    ''' One handler serves every amount checkbox, so ticking or unticking any of them immediately
    ''' recomputes the total.
    ''' </summary>
    Private Sub ZmenaVyberuPlatby(sender As Object, e As EventArgs) Handles BCheckEditZrazky.CheckedChanged, BCheckEditSocialnyFond.CheckedChanged, BCheckEditSocialnaMVPP.CheckedChanged, BCheckEditOdbory.CheckedChanged, BCheckEditMzdy.CheckedChanged, BCheckEditSOLLATRA.CheckedChanged, BCheckEditDDS.CheckedChanged, BCheckEditDan.CheckedChanged, BCheckEditZpDividendy.CheckedChanged, BCheckEditZdravotne.CheckedChanged, BCheckEditSocialneNepravidelny.CheckedChanged
        SpocitajSpolu()
    End Sub

    ''' <summary>
    ''' Of the amount editors, only the tax value triggers a recompute when edited directly.
    ''' </summary>
    Private Sub BCalcEditDan_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditDan.EditValueChanged
        SpocitajSpolu()
    End Sub
End Class
End Namespace
