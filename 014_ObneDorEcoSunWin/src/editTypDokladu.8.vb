' Drives an edit form for one document-type record (tDokladTyp): as the user changes movement
' type, VAT options, payment mode, cash register or warehouse, it shows, hides, enables or locks
' the related editors and fills some values in. The Shown handler does the first full pass from
' the stored record, and the change handlers rerun the same helpers later. All of them read and
' write the shared edited object through EditObject or EditObjectDokladTyp. Handlers that clear
' fields on that object call EndCurrentEdit first, so that pending control edits reach the object
' before it is changed. Option Compare Text makes the string comparisons below, including the
' Select Case on warehouse numbers, ignore case.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditTypDokladu
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Backing field for oTlacakObjektFenrevel; it stays Nothing until that property is first read
    ''' and is then reused.
    ''' </summary>
    Private _oTlacakObjektFenrevel As TlacakObjekt

    ''' <summary>
    ''' Limits the counterpart-type column to types whose TypPohybu.Kod equals kod and that are not
    ''' marked invalid, where a null Neplatny counts as valid, then shows the three counterpart
    ''' layout items; nothing in this method hides them again.
    ''' </summary>
    Private Sub NastavPrvkyProti(ByVal kod As Integer)
        ColProtiTyp.Criteria = CriteriaOperator.Parse("TypPohybu.Kod=? and (isnull(Neplatny) OR Neplatny = False)", kod)
        LayCtrProtiTyp.ContentVisible = True
        laySklad.ContentVisible = True
        layProtiSklad.ContentVisible = True
    End Sub

    ' Zmena 2010.05.28 XF30
    Private Sub NastavViditelnostDPH(ByVal lViditelny As Boolean)
        ' Enabled and ReadOnly are always switched as a pair for all four VAT editors; called from
        ' Shown with the stored DphVykazovat and from the checkbox handler with the live value.
        If lViditelny Then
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
    End Sub

    ''' <summary>
    ''' Keeps the dependent VAT editors in step with the report-VAT checkbox as the user toggles it.
    ''' </summary>
    Private Sub BCheckEditDphVykazovat_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BCheckEditDphVykazovat.CheckedChanged
        NastavViditelnostDPH(BCheckEditDphVykazovat.Checked)
    End Sub

    Private Sub BLookUpEditDphVypocet_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BLookUpEditDphVypocet.SelectedIndexChanged
        ' If this option is chosen, the report-VAT checkbox and its dependents are locked.
        ' Otherwise the checkbox is unlocked and the dependents follow its Checked state, like
        ' NastavViditelnostDPH except that BLookUpEditZakladnu2 is not touched here.
        If BLookUpEditDphVypocet.Text = "Nepočítať" Then
            BCheckEditDphVykazovat.Enabled = False
            BCheckEditDphVykazovat.ReadOnly = True
            BLookUpEditNulovu.Enabled = False
            BLookUpEditNulovu.ReadOnly = True
            BLookUpEditZakladnu.Enabled = False
            BLookUpEditZakladnu.ReadOnly = True
            BCheckEditLenNajcastejsie.Enabled = False
            BCheckEditLenNajcastejsie.ReadOnly = True
        Else
            BCheckEditDphVykazovat.Enabled = True
            BCheckEditDphVykazovat.ReadOnly = False

            If BCheckEditDphVykazovat.Checked Then
                BLookUpEditNulovu.Enabled = True
                BLookUpEditNulovu.ReadOnly = False
                BLookUpEditZakladnu.Enabled = True
                BLookUpEditZakladnu.ReadOnly = False
                BCheckEditLenNajcastejsie.Enabled = True
                BCheckEditLenNajcastejsie.ReadOnly = False
            Else
                BLookUpEditNulovu.Enabled = False
                BLookUpEditNulovu.ReadOnly = True
                BLookUpEditZakladnu.Enabled = False
                BLookUpEditZakladnu.ReadOnly = True
                BCheckEditLenNajcastejsie.Enabled = False
                BCheckEditLenNajcastejsie.ReadOnly = True
            End If
        End If

    End Sub

    Private Sub EditTypDokladu_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        ' Layout is suspended while many items change visibility, and the Finally block makes sure
        ' it resumes even if a helper throws.
        SuspendLayout()
        Try
            Dim Pohyb = CType(EditObject, tDokladTyp).TypPohybu
            ZobrazTexty(Pohyb)
            NastavProtipohyb(Pohyb)
            NastavDphPreZahranicne(Pohyb)
            NastavViditelnost(Pohyb)
            'Zmena 2010.05.28
            NastavViditelnostDPH(CType(EditObject, tDokladTyp).DphVykazovat)
            'End of Zmena
            'Zmena 2010.06.07
            NastavViditelnostPokladna(CType(EditObject, tDokladTyp).BezhotovostnaPlatba)
            ' Runs last, after the VAT editors have been set from the stored DphVykazovat, so its
            ' forcing of the report-VAT checkbox stays in effect.
            ProtiTypNaVirtualFA()
            'End of Zmena
        Finally
            ResumeLayout(True)
        End Try
    End Sub

    ' Zmena 2013.05.03
    ' Umoznuje prirodzene ukoncenie obchodnych udalosti vystavenim VIRTUALNEJ FA...pre rôzne zákaznícke projekty
    Private Sub ProtiTypNaVirtualFA()
        ' Acts only for virtual documents: it shows the counterpart item and forces the report-VAT
        ' checkbox off and disabled. For a non-virtual record it changes nothing, so it neither
        ' hides the item nor re-enables the checkbox.
        If EditObjectDokladTyp.VirtualnyDoklad Then
            LayoutLayoutProtiTypCP_FA.ContentVisible = EditObjectDokladTyp.VirtualnyDoklad
            BCheckEditDphVykazovat.EditValue = False
            BCheckEditDphVykazovat.Enabled = False
        End If
    End Sub
    ' End Zmena 2013.05.03

    Private Sub NastavViditelnostPokladna(ByVal bezhotovostnaPlatba As Boolean)
        ' The movement type comes from the edited object, not from the parameter; without one,
        ' visibility is left unchanged.
        Dim DDSkutPohyb = CType(EditObject, tDokladTyp).TypPohybu
        If DDSkutPohyb Is Nothing Then Exit Sub
        'Zmena 2010.06.07 XF30
        If JeHotovostnyPrijem(DDSkutPohyb) Then
            'Zmena 2010.06.02
            If bezhotovostnaPlatba = True Then
                ' Non-cash payment hides the register item and unlocks the three accounting
                ' editors for manual entry.
                LayCtrPokladna.ContentVisible = False
                NastavDruhUctDokladuUcet(True)
            Else
                LayCtrPokladna.ContentVisible = True
                ' For cash payment with a register chosen, the register supplies the accounting
                ' settings, so the editors stay locked; with no register they are unlocked.
                If DataSpolFun.MaHodnotu(BLookUpEditPokladna.EditValue) Then
                    NastavDruhUctDokladuUcet(False)
                Else
                    NastavDruhUctDokladuUcet(True)
                End If
            End If
            'End zmena 2010.06.02
        End If
    End Sub

    Private Sub NastavDruhUctDokladuUcet(ByVal nastav As Boolean)
        ' One flag locks or unlocks all three editors together; NastavUctovaniePokladne may
        ' afterwards re-enable Ucet on its own.
        BLookUpEditDruhUctDokladuFA.Enabled = nastav
        BLookUpEditUcet.Enabled = nastav
        BLookUpEditCisRad2.Enabled = nastav
    End Sub


    ' Zmena modulov definic 0040 2013.08.09
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Passes layout upgrades to the shared LayoutUpgradeReset handling.
        LayoutUpgradeReset(sender, e)
    End Sub
    ' Zamena modulov definic 0040 2013.08.09

    ' Zmena modulov definic 0045 2013.08.17
    Private ReadOnly Property oTlacakObjektFenrevel As TlacakObjekt
        Get
            ' Lazy creation through bridge option 14 with a fresh MostikParams; the returned
            ' VolaciObjekt is cast to TlacakObjekt and cached. If the cast yields Nothing, the
            ' next read calls the bridge again.
            If _oTlacakObjektFenrevel Is Nothing Then
                Dim pv As New MostikParams
                MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(AplikaciaWin, 14, pv)
                _oTlacakObjektFenrevel = CType(pv.VolaciObjekt, TlacakObjekt)
            End If
            Return _oTlacakObjektFenrevel
        End Get
    End Property
    ' End Zamena modulov definic 0045 2013.08.17

    Private Sub BEditReport1_EditReportu(sender As bButtonEdit, ByRef lTlacakObjektFenrevel As TlacakObjekt) Handles BEditReport1.EditReportu, BEditReport2.EditReportu
        ' Zmena modulov definic 0045 2013.08.17
        lTlacakObjektFenrevel = oTlacakObjektFenrevel
    End Sub

    Private Sub BCheckEditZjednoduseny_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditZjednoduseny.CheckedChanged
    End Sub

    Private Sub BLookUpEditPokladna_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditPokladna.EditValueChanged
        ' BeginInvoke queues NastavUctovaniePokladne to run later on the UI thread, after this
        ' change notification returns, rather than inside it.
        BeginInvoke(New InvokeDelegate(AddressOf NastavUctovaniePokladne))
    End Sub

    ''' <summary>
    ''' With a register chosen, the licence decides which register type EditValueObject is cast to.
    ''' In both cases the three accounting fields on the record are cleared, and the register's
    ''' defaults are shown only as grey NullText placeholders, so nothing is stored on the record.
    ''' With no register, the placeholders are cleared and the editors are unlocked.
    ''' </summary>
    Private Sub NastavUctovaniePokladne()
        If DataSpolFun.MaHodnotu(BLookUpEditPokladna.EditValue) Then
            If CType(AplikaciaData, AplikaciaDataEcosun).Licencie.AppJU Then
                ' Pushes pending control edits into the record before its fields are set to
                ' Nothing, so the later binding refresh does not overwrite the clearing.
                BindingContext(EditCollection).EndCurrentEdit()
                Dim Pokladna = CType(BLookUpEditPokladna.EditValueObject, tAgendaPenaznyDennik)
                EditObjectDokladTyp.DruhUctDokladuFA = Nothing
                EditObjectDokladTyp.Ucet = Nothing
                EditObjectDokladTyp.CiselnyRad2 = Nothing
                Dim NajdiMasku As String = ""
                ' Code 102 takes the register's issue (Vydaj) settings; any other code, for
                ' example 100, takes the receipt (Prijem) settings. A missing document kind only
                ' raises a warning and leaves the previous placeholders in place.
                If EditObjectDokladTyp.TypPohybu.Kod = 102 Then                            'Zmena XF34
                    If Pokladna.VydajDruhDokladu Is Nothing Then
                        Info.Vystraha(String.Format("V pokladni {0} nie je nastavený výdavkový druh dokladu", Pokladna.Cislo))
                    Else
                        NajdiMasku = Pokladna.VydajDruhDokladu.Maska
                        'Zmena 2010.05.26
                        BLookUpEditDruhUctDokladuFA.Properties.NullText = Pokladna.VydajDruhDokladu.Druh
                        ' Placeholder is built as mask, space, then kind in parentheses, e.g. mask
                        ' M and kind K give "M (K)".
                        BLookUpEditCisRad2.Properties.NullText = Pokladna.VydajDruhDokladu.Maska & " (" & Pokladna.VydajDruhDokladu.Druh & ")"
                        'End of Zmena
                    End If
                Else
                    If Pokladna.PrijemDruhDokladu Is Nothing Then
                        Info.Vystraha(String.Format("V pokladni {0} nie je nastavený príjmový druh dokladu", Pokladna.Cislo))
                    Else
                        NajdiMasku = Pokladna.PrijemDruhDokladu.Maska
                        'Zmena 2010.05.26 
                        BLookUpEditDruhUctDokladuFA.Properties.NullText = Pokladna.PrijemDruhDokladu.Druh
                        BLookUpEditCisRad2.Properties.NullText = Pokladna.PrijemDruhDokladu.Maska & " (" & Pokladna.PrijemDruhDokladu.Druh & ")"
                        'End of Zmena
                    End If
                End If
                ' Locks all three editors, then re-enables only Ucet when the movement type is a
                ' cash receipt.
                NastavDruhUctDokladuUcet(False)
                If JeHotovostnyPrijem(CType(EditObject, tDokladTyp).TypPohybu) Then
                    BLookUpEditUcet.Enabled = True
                Else
                    BLookUpEditUcet.Enabled = False
                End If

            Else
                BindingContext(EditCollection).EndCurrentEdit()

                ' Without that licence the register is a tPokladna; its account and number-series
                ' range (OdDo) become the placeholders.
                Dim Pokladna = CType(BLookUpEditPokladna.EditValueObject, tPokladna)
                EditObjectDokladTyp.DruhUctDokladuFA = Nothing
                EditObjectDokladTyp.Ucet = Nothing
                BLookUpEditUcet.Properties.NullText = Pokladna.Ucet.Ucet

                EditObjectDokladTyp.CiselnyRad2 = Nothing
                If EditObjectDokladTyp.TypPohybu.Kod = 102 Then
                    'Zmena 2010.05.26 
                    BLookUpEditDruhUctDokladuFA.Properties.NullText = Pokladna.VydajDruhDokladu.Druh
                    BLookUpEditCisRad2.Properties.NullText = Pokladna.VydajCiselnyRad.OdDo
                    'End of Zmena
                Else
                    BLookUpEditDruhUctDokladuFA.Properties.NullText = Pokladna.PrijemDruhDokladu.Druh
                    BLookUpEditCisRad2.Properties.NullText = Pokladna.PrijemCiselnyRad.OdDo
                End If
                NastavDruhUctDokladuUcet(False)
            End If
        Else


            ' No register selected: placeholders are removed and the three editors are unlocked
            ' for manual entry.
            BLookUpEditDruhUctDokladuFA.Properties.NullText = Nothing
            BLookUpEditUcet.Properties.NullText = Nothing
            BLookUpEditCisRad2.Properties.NullText = Nothing


            NastavDruhUctDokladuUcet(True)
        End If
    End Sub

    Private Sub BCheckEditBezhotovostna_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditBezhotovostna.CheckedChanged
        ' Reruns the register and accounting visibility with the new payment-mode state.
        NastavViditelnostPokladna(BCheckEditBezhotovostna.Checked)
    End Sub

    Private Sub OnTypPohybuKodEditValueChanged(sender As Object, e As EventArgs) Handles BTextEditKod.EditValueChanged
        ' Reads the movement type from the record, not from the text box, and shows the item only
        ' for code 200; with no movement type it is hidden.
        BLayoutControlItemNeuplatnovatRezimDphKomodita.ContentVisible = (EditObjectDokladTyp.TypPohybu IsNot Nothing AndAlso EditObjectDokladTyp.TypPohybu.Kod = 200)
    End Sub

    Private Sub BCheckEditVirtualnyDoklad_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditVirtualnyDoklad.CheckedChanged
        ' Hands virtual-document changes to VirtualnyDokladPrePelvino.
        VirtualnyDokladPrePelvino()
    End Sub

    Private Sub BCheckEditNepovolitDL_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNepovolitDL.CheckedChanged
        ' Visibility is refreshed first. On checking, pending edits are pushed and then CiselnyRad
        ' and DruhUctDokladuSkl are cleared; unchecking does not restore them.
        NastavViditelnost(EditObjectDokladTyp.TypPohybu)
        If BCheckEditNepovolitDL.Checked Then
            BindingContext(EditCollection).EndCurrentEdit()
            EditObjectDokladTyp.CiselnyRad = Nothing
            EditObjectDokladTyp.DruhUctDokladuSkl = Nothing
        End If
    End Sub

    Private Sub SetVisibilityUplatnitSkonta(visible As Boolean)
        ' The three discount items are always shown or hidden together.
        SetVisibility({BLayoutControlItemPercentoSkonta, BLayoutControlItemPriUhradeXDni, BLayoutControlItemSkontoDatum}, visible)
    End Sub

    Private Function CanUplatnitSkonto() As Boolean
        ' Mini licence never allows discounts. Otherwise only Tpoh 100, 200, 350, 400 and 450
        ' qualify. With no movement type, ?. yields Nothing, no comparison is True, and the result
        ' is False.
        If Licencie.Mini Then Return False

        Dim tpoh = EditObjectDokladTyp.TypPohybu?.Tpoh
        If tpoh = 200 OrElse
           tpoh = 400 OrElse
           tpoh = 350 OrElse
           tpoh = 100 OrElse
           tpoh = 450 Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub CheckCanUplatnitSkonto()
        Dim canUplatnit = CanUplatnitSkonto()
        SetVisibilityUplatnitSkonta(canUplatnit)
    End Sub

    Private Sub OnTypPohybuEditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditTypPohybu.EditValueChanged
        ' A new movement type re-evaluates whether the discount fields apply.
        CheckCanUplatnitSkonto()
    End Sub

    Private Sub BLookUpEditSklad_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditSklad.EditValueChanged
        ' The counterpart-warehouse item is disabled when the function auto-fills it, and enabled
        ' in every other case.
        layProtiSklad.Enabled = DisablujProtiSkladWelbenex()
    End Sub

    ''' <summary>
    ''' Returns False when the counterpart warehouse was filled in, so its item gets disabled.
    ''' Returns True to leave it editable. Only applies with the Welbenex flag, a chosen warehouse
    ''' and code 254 or 255.
    ''' </summary>
    Private Function DisablujProtiSkladWelbenex() As Boolean
        If AplikaciaData.SpolocneAppData.Welbenex AndAlso
           DataSpolFun.MaHodnotu(BLookUpEditSklad.EditValue) AndAlso
           EditObjectDokladTyp?.TypPohybu IsNot Nothing AndAlso
           {254, 255}.Contains(EditObjectDokladTyp.TypPohybu.Kod) Then

            ' Looks up the chosen warehouse by Oid inside the record's own unit of work, so it
            ' sees the same session's objects.
            Dim SkladWelbenex = EditObjectDokladTyp.Uow.FindObject(Of tSklad)(CriteriaOperator.Parse("Oid=?", CType(BLookUpEditSklad.EditValue, Guid)))
            Dim proti As String = Nothing
            Dim Sklad As tSklad = Nothing
            ' Fixed pairs: warehouse 01 maps to 03, 11 to 13 and 21 to 23. For example, choosing
            ' 11 looks up 13; if 13 exists, its Oid is written into the counterpart editor and
            ' False is returned. Any other number, or a missing target, returns True without
            ' changes.
            Select Case SkladWelbenex?.Cislo
                Case "01"
                    proti = "03"
                Case "11"
                    proti = "13"
                Case "21"
                    proti = "23"
            End Select
            If proti IsNot Nothing AndAlso proti.IsNotEmpty Then
                Sklad = EditObjectDokladTyp.Uow.FindObject(Of tSklad)(CriteriaOperator.Parse("Cislo=?", proti))
                If Sklad IsNot Nothing Then
                    BLookUpEditProtiSklad.EditValue = Sklad.Oid
                    Return False
                End If
            End If
        End If
        Return True
    End Function

    Public Overrides Function Save(TypSave As SavedType) As Boolean
        ' The old flag value is read before the base Save runs; if GetOldValue returns Nothing,
        ' CBool turns it into False.
        Dim lNerobitRezervaciuOld As Boolean = CBool(EditObjectDokladTyp.GetOldValue("NerobitRezervaciuKontrahovane", Nothing))
        If MyBase.Save(TypSave) Then
            ' The warning appears only after a successful save of an existing record whose
            ' reservation flag actually changed; new records never get it.
            If EditMod <> EditMod.Novy AndAlso Not (lNerobitRezervaciuOld = EditObjectDokladTyp.NerobitRezervaciuKontrahovane) Then
                Info.Vystraha("Po zmene parametra 'Nerobiť rezervácie na kartách' je potrebné spustiť v skladových kartách prepočet stavov objednávok!")
            End If
            Return True
        Else
            Return False
        End If
    End Function

    Friend NotInheritable Class sr
        Public dds As tDokladTyp
    End Class

    ''' <summary>
    ''' Parameterless delegate matching NastavUctovaniePokladne, used with BeginInvoke.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()
End Class
