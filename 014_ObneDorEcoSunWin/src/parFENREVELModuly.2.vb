' Drives a settings page of module checkboxes for a parent parameter form. On load it binds each
' checkbox to a NastaveniaGlobal property, enables checkboxes from licence flags, applies the
' stock dependency rules and hides rows for Mini or non-Nove24 licences. The helpers PovolSklady,
' NastavOBJaPF and NastavPF first commit pending binding edits, then read the stock checkbox and
' enable or clear Varianty, Komis, Obaly, Obj and PF. Change handlers queue those helpers with
' BeginInvoke so they run after the current event finishes, and most other handlers pass a node
' number and the checked state to the parent's SchovajNod. Load order matters: the licence block
' runs first, then the helpers, then NastavMini, and each can override what the one before it set.
Imports DevExpress.XtraEditors

Partial Public Class parFENREVELModuly
    Inherits _parEcoSun

    ''' <summary>
    ''' Runs once when the form loads. Everything depends on parentParamForm: if it is Nothing, no
    ''' binding, licence enabling, dependency rule or row hiding is applied, and the checkboxes keep
    ''' their designer state.
    ''' </summary>
    Private Sub parCrm_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        If Not (Me.parentParamForm Is Nothing) Then


            ' The caption comes from the parent form's lLicencieFENREVEL, and the click handler
            ' below sends the user to the parent's node 168.
            BSimpleButton1.Text = Me.parentParamForm.lLicencieFENREVEL

            ' Each binding ties the checkbox EditValue to the named NastaveniaGlobal property, and
            ' the True argument turns on formatting so values are converted between the property
            ' type and EditValue. Property names do not always follow control names
            ' (chkLicCrmModVytazovanie goes to FenrevelModulyImportDocuX and chkFENREVELModulyECR
            ' to FenrevelModulyERP), so check the string when adding or renaming a checkbox.
            chkFENREVELModulyFaktury.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyFaktury", True))
            chkFENREVELModulyIndividualneCen.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyIndCenn", True))
            chkFENREVELModulyVyroba.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyVyroba", True))
            chkFENREVELModulyRozsirenaVyroba.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyRozsirenaVyroba", True))
            chkFENREVELModulyVyrCisla.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyVyrCisla", True))
            BCheckEditTrvaleOBJ.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyTrvaleOBJ", True))
            chkLicCrmModVytazovanie.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyImportDocuX", True))
            chkFENREVELModulyZberneFa.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyZberFA", True))
            chkFENREVELModulyUctovanie.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyUctovanie", True))
            chkFENREVELModulySklad.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulySklad", True))
            chkFENREVELModulySaldo.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulySaldo", True))
            chkFENREVELModulyObj.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyObj", True))
            chkFENREVELModulyPF.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyPF", True))
            chkFENREVELModulyCPCD.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyCPCD", True))
            chkFENREVELModulyRozvozy.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyRozvozy", True))
            chkFENREVELModulyVarianty.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyVarianty", True))
            chkFENREVELModulyKomis.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyKomis", True))
            chkFENREVELModulyObaly.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyObaly", True))
            BCheckEditParametre.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyParametre", True))
            chkFENREVELModulyECR.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyERP", True))
            chkFENREVELModulyInrastat.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyIntrastat", True))
            chkFENREVELModulyGLS.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyGLS", True))
            chkFENREVELModulyUPS.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyUPS", True))
            chkFENREVELModulySPS.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulySPS", True))
            chkFENREVELModulyDPD.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyDPD", True))
            chkFENREVELModulySDS.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulySDS", True))
            BCheckEditZJO.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyZalohovaneJednorazoveObaly", True))
            chkFENREVELModulymFENREVEL.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyMoas", True))
            chkFENREVELModulyZapozicky.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyZapozicky", True))
            chkFENREVELModulyKomodity.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyKomodity", True))
            chkFENREVELModulyWebObchod.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyWebObchod", True))
            chkFENREVELModulyBaseLinker.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyBaseLinker", True))
            chkFENREVELModulyOdpadRecykPopl.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyOdpadRecykPopl", True))
            chkFENREVELModulySarze.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulySarze", True))
            chkFENREVELModulyViacnasobnePozicie.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyViacnasobnePozicie", True))
            chkFENREVELModulySpotrebnaDan.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulySpotrebnaDan", True))
            chkFENREVELModulyPacketa.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyPacketa", True))
            BCheckEditCalririo.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyCalririo", True))
            chkFENREVELModulyBRILETOR.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyBRILETOR", True))
            BCheckEditKalkulaciaJedal.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyKalkulaciaJedal", True))
            BCheckEditReklamacie.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyReklamacie", True))

            chkFENREVELModulyPaletoveSSCC.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyPaletoveSSCC", True))
            chkFENREVELModulyDanSladeneNapoje.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyDanSladeneNapoje", True))

            ' The production planning row is shown and bound only under Rallevik. Otherwise its
            ' checkbox stays unbound. NastavMini can still hide the row later.
            If ADE.SpolocneAppDataEcoSun.Rallevik Then
                layPlanovanieVyroby.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                chkFENREVELModulyPlanovanieVyroby.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "FenrevelModulyRallevikPlanovanieVyroby", True))
            Else
                layPlanovanieVyroby.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If


            ' Under Nove24 each listed checkbox is enabled by its own licence flag. Production is
            ' enabled by either the basic or the extended production licence. All seven carrier
            ' checkboxes, Calririo included, share ModFENREVELPrepravy. Checkboxes not named in a
            ' branch keep their designer Enabled state.
            If Licencie.Nove24 Then
                ' In this branch invoices follow the AppFENREVEL flag, not ModFENREVELFaktury as
                ' in the older branch.
                chkFENREVELModulyFaktury.Enabled = NastaveniaLicencie.AppFENREVEL
                chkFENREVELModulyVyroba.Enabled = NastaveniaLicencie.ModFENREVELVyroba OrElse NastaveniaLicencie.ModFenrevelVyrobaRozsirena
                chkFENREVELModulyRozsirenaVyroba.Enabled = NastaveniaLicencie.ModFenrevelVyrobaRozsirena
                chkFENREVELModulyVarianty.Enabled = NastaveniaLicencie.ModFENREVELVarianty
                chkFENREVELModulySarze.Enabled = NastaveniaLicencie.ModFENREVELSarze
                chkFENREVELModulyGLS.Enabled = NastaveniaLicencie.ModFENREVELPrepravy
                chkFENREVELModulyUPS.Enabled = NastaveniaLicencie.ModFENREVELPrepravy
                chkFENREVELModulySPS.Enabled = NastaveniaLicencie.ModFENREVELPrepravy
                chkFENREVELModulyDPD.Enabled = NastaveniaLicencie.ModFENREVELPrepravy
                chkFENREVELModulySDS.Enabled = NastaveniaLicencie.ModFENREVELPrepravy
                chkFENREVELModulyPacketa.Enabled = NastaveniaLicencie.ModFENREVELPrepravy
                BCheckEditCalririo.Enabled = NastaveniaLicencie.ModFENREVELPrepravy
                chkFENREVELModulyZapozicky.Enabled = NastaveniaLicencie.ModFENREVELZapozicky
                chkFENREVELModulyViacnasobnePozicie.Enabled = NastaveniaLicencie.ModFENREVELViacSkladPozicie
                chkFENREVELModulyRozvozy.Enabled = NastaveniaLicencie.ModFENREVELRozvozy
                BCheckEditParametre.Enabled = NastaveniaLicencie.ModFENREVELParametre
                BCheckEditTrvaleOBJ.Enabled = NastaveniaLicencie.ModFenrevelTrvaleOBJ
                chkLicCrmModVytazovanie.Enabled = NastaveniaLicencie.ModFenrevelImportDocuX
                chkFENREVELModulymFENREVEL.Enabled = NastaveniaLicencie.ModOASMODO
                chkFENREVELModulyBRILETOR.Enabled = NastaveniaLicencie.ModFenrevelBRILETOR
            Else
                ' Without Nove24 only these four checkboxes are tied to licences. Trvale OBJ,
                ' Parametre and the DocuX import stay as designed here, and NastavMini hides their
                ' rows in that case.
                chkFENREVELModulyFaktury.Enabled = NastaveniaLicencie.ModFENREVELFaktury
                chkFENREVELModulyIndividualneCen.Enabled = NastaveniaLicencie.ModFENREVELIndCennik
                chkFENREVELModulyVyroba.Enabled = NastaveniaLicencie.ModFENREVELVyroba
                chkFENREVELModulyZapozicky.Enabled = NastaveniaLicencie.ModFENREVELZapozicky
            End If

            ' These helpers run after the licence block, so their Enabled values win. Varianty,
            ' for example, ends up enabled only if stock is on and variantyPovolena holds,
            ' whatever the licence block set for it.
            PovolSklady()
            NastavOBJaPF()
            NastavPF()
            NastavVyrobu()

            Me.OznacGlobalnePrvky(BLayoutControl1)

            ' Called last, so under Mini its hiding wins over the Rallevik visibility set above.
            NastavMini()

        End If
    End Sub

    ''' <summary>
    ''' Only hides layout rows. Nothing here shows a row, so a row stays as the designer or the
    ''' Rallevik branch left it unless a condition below hides it.
    ''' </summary>
    Private Sub NastavMini()
        ' A Mini licence hides a fixed set of rows. These include production planning, all
        ' carriers and the three rows that the Nove24 check below also covers.
        If Licencie.Mini Then
            layCPCD.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layCenniky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layVyroba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layVyrobneCisla.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layRozsirenaVyroba.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layZberneFA.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layRozvozy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layVarianty.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layKomis.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layObaly.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layIntrastat.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layZapozicky.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            laySarze.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            laySpotrebnaDan.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layBRILETOR.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layKJ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layPlanovanieVyroby.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            layViacPozicii.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemGLS.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemUPS.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemSPS.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layDPD.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItemSDS.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

            BLayoutControlItemPacketa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layCalririo.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layTrvaleOBJ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layParametre.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layVytazovanie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layReklamacie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
        ' The three rows whose checkboxes get a licence-based Enabled value only in the Nove24
        ' branch of the load are hidden whenever Nove24 is off, even outside Mini.
        If Not Licencie.Nove24 Then
            layTrvaleOBJ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layParametre.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            layVytazovanie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Asks the parent form to switch to node 168. It relies on parentParamForm being set, as the
    ''' load does.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButton1.Click
        Me.parentParamForm.PrepniNod(168)
    End Sub

    ''' <summary>
    ''' Parameterless signature, so the helper subs can be queued through the form's BeginInvoke.
    ''' </summary>
    Delegate Sub InvokeChbChange()

    ''' <summary>
    ''' Only commits pending edits on NastaveniaGlobal's binding. Unlike the other helpers, it sets
    ''' no enabled state.
    ''' </summary>
    Private Sub NastavVyrobu()

        Me.BindingContext(NastaveniaGlobal).EndCurrentEdit()
    End Sub

    ''' <summary>
    ''' Applies the stock rule. With stock off, Varianty, Komis and Obaly are disabled and their
    ''' NastaveniaGlobal flags are cleared. With stock on, Komis and Obaly are enabled and Varianty
    ''' depends on the licence.
    ''' </summary>
    Private Sub PovolSklady()
        ' Commits any pending control edit into NastaveniaGlobal before the stock state is read
        ' and flags are written.
        Me.BindingContext(NastaveniaGlobal).EndCurrentEdit()

        ' Read from the control's EditValue rather than from NastaveniaGlobal, so it reflects what
        ' the checkbox currently holds.
        Dim skladPovoleny As Boolean = CType(chkFENREVELModulySklad.EditValue, Boolean)

        ' Variants are allowed only outside Mini. Under Nove24 the variants licence is also
        ' needed. Example: Nove24 = True, Mini = False, ModFENREVELVarianty = False gives False.
        Dim variantyPovolena = (NastaveniaLicencie.ModFENREVELVarianty AndAlso Licencie.Nove24 AndAlso Not Licencie.Mini) OrElse (Not Licencie.Nove24 AndAlso Not Licencie.Mini)

        ' Example: stock on, Mini off and Nove24 off give Enabled = True, whatever the variants
        ' licence is. Stock off gives False in every case.
        chkFENREVELModulyVarianty.Enabled = If(Not skladPovoleny, False, variantyPovolena)
        chkFENREVELModulyKomis.Enabled = skladPovoleny
        chkFENREVELModulyObaly.Enabled = skladPovoleny

        If Not skladPovoleny Then
            ' skladPovoleny is False in this branch, so the And yields False and all three flags
            ' are cleared.
            NastaveniaGlobal.FenrevelModulyVarianty = skladPovoleny And NastaveniaLicencie.ModFENREVELVarianty
            NastaveniaGlobal.FenrevelModulyKomis = skladPovoleny
            NastaveniaGlobal.FenrevelModulyObaly = skladPovoleny
        Else
            ' Clears Varianty only when both the licence flag and variantyPovolena are False.
            ' Example: Nove24 on, Mini off and no variants licence give variantyPovolena False, so
            ' the flag is cleared. Mini on with the licence held leaves the stored value alone,
            ' while the checkbox stays disabled.
            If Not NastaveniaLicencie.ModFENREVELVarianty AndAlso Not variantyPovolena Then NastaveniaGlobal.FenrevelModulyVarianty = False
        End If

    End Sub


    ''' <summary>
    ''' With stock on, PF can be enabled only while Obj is checked, and PF is unchecked when
    ''' disabled. With stock off this changes nothing, and NastavOBJaPF enables PF in that case.
    ''' </summary>
    Private Sub NastavPF()
        Me.BindingContext(NastaveniaGlobal).EndCurrentEdit()

        If chkFENREVELModulySklad.Checked Then
            chkFENREVELModulyPF.Enabled = chkFENREVELModulyObj.Checked
            If Not chkFENREVELModulyPF.Enabled Then chkFENREVELModulyPF.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Obj is enabled in both branches, so only PF depends on stock. It is enabled outright when
    ''' stock is off and otherwise follows NastavPF.
    ''' </summary>
    Private Sub NastavOBJaPF()
        Me.BindingContext(NastaveniaGlobal).EndCurrentEdit()
        If Not chkFENREVELModulySklad.Checked Then
            chkFENREVELModulyObj.Enabled = True
            chkFENREVELModulyPF.Enabled = True
        Else
            chkFENREVELModulyObj.Enabled = True
            NastavPF()
        End If

    End Sub

    Private Sub chkFENREVELModulySklad_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkFENREVELModulySklad.CheckedChanged
        'Ak je skladova evidencia vypnuta aj jej prace musia byt odznaceny a neprislucne ovladacie prvky ( variany, komis, obaly)
        Me.BeginInvoke(New InvokeChbChange(AddressOf PovolSklady))
        Me.BeginInvoke(New InvokeChbChange(AddressOf NastavOBJaPF))

    End Sub

    Private Sub chkFENREVELModulyObj_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkFENREVELModulyObj.CheckedChanged
        ' Obj affects PF only through NastavPF, which is queued to run after this change event
        ' completes.
        Me.BeginInvoke(New InvokeChbChange(AddressOf NastavPF))
    End Sub

    Private Sub chkFENREVELModulyECR_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkFENREVELModulyECR.CheckedChanged
    End Sub

    Private Sub chkFENREVELModulyInrastat_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkFENREVELModulyInrastat.CheckedChanged
        ' Passes node 178 and the new checked state to the parent's SchovajNod. The carrier,
        ' Komodity, Uctovanie, Varianty, web shop, DocuX and BaseLinker handlers below follow the
        ' same pattern with their own node numbers.
        Me.parentParamForm.SchovajNod(178, chkFENREVELModulyInrastat.Checked)
    End Sub

    Private Sub chkFENREVELModulyGLS_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkFENREVELModulyGLS.CheckedChanged
        Me.parentParamForm.SchovajNod(179, chkFENREVELModulyGLS.Checked)
    End Sub

    Private Sub chkFENREVELModulyUPS_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkFENREVELModulyUPS.CheckedChanged
        ' Carrier nodes sit beside GLS's 179 as 1791 to 1797, and BaseLinker uses 1799. A new
        ' carrier handler needs its own distinct number.
        Me.parentParamForm.SchovajNod(1791, chkFENREVELModulyUPS.Checked)
    End Sub

    Private Sub chkFENREVELModulySPS_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkFENREVELModulySPS.CheckedChanged
        Me.parentParamForm.SchovajNod(1792, chkFENREVELModulySPS.Checked)
    End Sub

    Private Sub chkFENREVELModulyDPD_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkFENREVELModulyDPD.CheckedChanged
        Me.parentParamForm.SchovajNod(1793, chkFENREVELModulyDPD.Checked)
    End Sub

    Private Sub chkFENREVELModulySDS_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkFENREVELModulySDS.CheckedChanged
        Me.parentParamForm.SchovajNod(1794, chkFENREVELModulySDS.Checked)
    End Sub

    Private Sub chkFENREVELModuly123_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub chkFENREVELModulyZapozicky_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkFENREVELModulyZapozicky.CheckedChanged
        ' Checking also turns on NastaveniaGlobal.Zakazky and sets ZakazkyNaPolozkachN to
        ' naHlavickachDokladov. Unchecking only calls SchovajNod and leaves those two settings as
        ' they are.
        Me.parentParamForm.SchovajNod(181, chkFENREVELModulyZapozicky.Checked)

        If chkFENREVELModulyZapozicky.Checked Then
            NastaveniaGlobal.Zakazky = True
            NastaveniaOasisGlobal.ZakazkyNaPolozkachN = eZakazkyNaPolozkach.naHlavickachDokladov
        End If

    End Sub

    Private Sub chkFENREVELModulyKomodity_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkFENREVELModulyKomodity.CheckedChanged
        Me.parentParamForm.SchovajNod(182, chkFENREVELModulyKomodity.Checked)
    End Sub

    Private Sub chkFenrevelModulymFENREVEL_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkFENREVELModulymFENREVEL.CheckedChanged
        Me.parentParamForm.SchovajNod(183, chkFENREVELModulymFENREVEL.Checked)
    End Sub

    Private Sub chkFENREVELModulyUctovanie_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkFENREVELModulyUctovanie.CheckedChanged
        Me.parentParamForm.SchovajNod(193, chkFENREVELModulyUctovanie.Checked)
    End Sub

    Private Sub chkFENREVELModulyVarianty_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkFENREVELModulyVarianty.CheckedChanged
        Me.parentParamForm.SchovajNod(184, chkFENREVELModulyVarianty.Checked)
    End Sub

    Private Sub chkFENREVELModulyObaly_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkFENREVELModulyObaly.CheckedChanged
        ' Checking turns on NastaveniaOasisGlobal.ViacMJ, and unchecking leaves it on.
        If chkFENREVELModulyObaly.Checked Then NastaveniaOasisGlobal.ViacMJ = True
    End Sub

    Private Sub chkFENREVELModulyVyroba_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkFENREVELModulyVyroba.CheckedChanged
        ' NastavVyrobu is only queued, so the SchovajNod call below runs first and the commit
        ' follows after this handler returns.
        Me.BeginInvoke(New InvokeChbChange(AddressOf NastavVyrobu))
        Me.parentParamForm.SchovajNod(185, chkFENREVELModulyVyroba.Checked)
    End Sub

    Private Sub chkFENREVELModulyPacketa_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkFENREVELModulyPacketa.CheckedChanged
        Me.parentParamForm.SchovajNod(1796, chkFENREVELModulyPacketa.Checked)
    End Sub

    Private Sub BCheckEditCalririo_CheckedChanged(sender As Object, e As System.EventArgs) Handles BCheckEditCalririo.CheckedChanged
        Me.parentParamForm.SchovajNod(1797, BCheckEditCalririo.Checked)
    End Sub

    Private Sub chkFENREVELModulyWebObchod_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkFENREVELModulyWebObchod.CheckedChanged
        Me.parentParamForm.SchovajNod(1798, chkFENREVELModulyWebObchod.Checked)
    End Sub

    Private Sub chkLicCrmModVytazovanie_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkLicCrmModVytazovanie.CheckedChanged
        ' Uses node 406 rather than the 18x and 179x ranges used by the other module handlers.
        Me.parentParamForm.SchovajNod(406, chkLicCrmModVytazovanie.Checked)
    End Sub

    ''' <summary>
    ''' The handler name says BCheckEditBaseLinker, but its Handles clause wires it to
    ''' chkFENREVELModulyBaseLinker.
    ''' </summary>
    Private Sub BCheckEditBaseLinker_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkFENREVELModulyBaseLinker.CheckedChanged
        Me.parentParamForm.SchovajNod(1799, chkFENREVELModulyBaseLinker.Checked)
    End Sub


End Class
