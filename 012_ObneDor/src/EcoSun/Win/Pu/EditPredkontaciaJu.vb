' Edit form for a tPredkontaciaJU record. It binds the editors to the record's properties and
' derives the state of dependent controls from the bound values. The ERP and simplified-document
' check boxes are shown only for a VAT payer with a positive rate, and the PV value picks which
' one. The proration check boxes enable their percentage editors and fill them from the global
' settings. Flags whose editors are hidden are cleared just before saving.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
Public Class EditPredkontaciaJu

    Public Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Only this constructor binds the editors; the parameterless one leaves them unbound.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()

    End Sub
    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditKod, "Kod")
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindImageComboBoxEditEnum(BImageComboBoxEditPlatnost, GetType(eModulPredkontJu), "Modul", False)
        BindImageComboBoxEditEnum(BImageComboBoxEditZapisDoNorritec, GetType(eSaldoPolTyp), "ZapisDoNorritec", False)
        ' Drops the third item of the bound enum list so it cannot be picked; the index depends on
        ' the order in which the binding adds the items.
        BImageComboBoxEditZapisDoNorritec.Properties.Items.RemoveAt(2)
        BindXpoLookupView(BLookUpEditPohybClenenie, "DruhPohybu", GetView(Of tPohybCleneniePenaznyDennik)(Nothing, Nothing), "PohybClenenie!", New String() {"DruhPohybu", "NazovPohybu"}, 0)
        BindXpoLookupView(BLookUpEditHS, "Cislo", GetView(Of tHS)(Nothing, Nothing), "HS!", New String() {"Cislo", "Nazov"}, 0)
        BindSearchLookUpEditLinq(BSearchLookUpOrg, "Nazov", GetQuery(Of tOrganizacia)(), BindProperty("Organizacia"), SpolFunES.GetStlpceOrganizacia(AplikaciaData), 0, 750)
        BindXpoLookup(BLookUpEditDphSadzba, "Percento", New XPCollectionSun(EditUnitOfWork, GetType(tDphSadzba)), "DphSadzba!", New String() {"Percento"}, 0)

        BindXpoCheckEdit(BCheckKoeficient, "Koeficient")
        BindXpoCheckEdit(BCheckEditBezKrateniaZakladu, "BezKrateniaZakladu")
        BindXpoCheckEdit(BCheckEditKratenie, "Kratenie")
        BindXpoTextEdit(BCalcEditPomernyOdpocet, "PomernyOdpocet")
        BindXpoTextEdit(BCalcEditPomOdpocetZaklad, "PomernyOdpocetZaklad")
        BindImageComboBoxEditEnum(BImageComboBoxEditPohybPD, GetType(eJUPV), "PV", False)

        ' Shows the proration percentage with two decimals.
        BCalcEditPomernyOdpocet.Properties.Precision = 2

        BindImageComboBoxEditEnum(BImageComboBoxEditSposobVypoctu, GetType(eJuSposobVypoctuDPH), "SposobVypoctuDPH", False)
        BindImageComboBoxEditEnum(BComboBoxEditUplatnenieDPH, GetType(eJuUplatnenieDPH), "UplatnenieDPH", False)
        BindXpoCheckEdit(BCheckEditERP, "ERP")
        BindXpoCheckEdit(BCheckEditZjednoduseny, "ZjednodusenyDoklad")
        ' Visibility is set once from the values loaded by the binding, and then again on each
        ' change of PV, rate or organization.
        InitPanels()
        NastavZjednodusenyERP()
    End Sub


    ''' <summary>
    ''' Worked cases: for a VAT payer with a 20 percent rate, PV 1 shows only ERP, PV 2 shows only
    ''' the simplified box, and any other PV hides both. A zero rate, no rate or a non-payer hides
    ''' both.
    ''' </summary>
    Private Sub NastavZjednodusenyERP()
        If AplikaciaData.PlatcaDPH Then
            ' The null-conditional guards against the editor not existing yet, because
            ' value-change events can fire while the form is still being built.
            If BLookUpEditDphSadzba?.EditValue IsNot Nothing AndAlso MaHodnotu(BLookUpEditDphSadzba.EditValue) AndAlso DirectCast(BLookUpEditDphSadzba.EditValue, tDphSadzba).Percento > 0 Then

                ' CInt on an empty PV would throw, so the rate must be checked first; the rate is
                ' tested before this line is reached.
                BLayoutControlItemERP.ContentVisible = CInt(BImageComboBoxEditPohybPD.EditValue) = 1
                BLayoutControlItemZjednoduseny.ContentVisible = CInt(BImageComboBoxEditPohybPD.EditValue) = 2
            Else
                BLayoutControlItemZjednoduseny.ContentVisible = False
                BLayoutControlItemERP.ContentVisible = False
            End If
        Else
            BLayoutControlItemZjednoduseny.ContentVisible = False
            BLayoutControlItemERP.ContentVisible = False
        End If
    End Sub
    Private Sub NastavZjednodusenyERPzaloha()
        If BLayoutControlItemZjednoduseny Is Nothing Then Return

        ' Unlike NastavZjednodusenyERP, this shows the simplified box for any positive rate
        ' regardless of PV, and shows ERP only for PV 0. The non-short-circuit And still evaluates
        ' both operands.
        If BLookUpEditDphSadzba?.EditValue IsNot Nothing AndAlso MaHodnotu(BLookUpEditDphSadzba.EditValue) AndAlso AplikaciaData.PlatcaDPH Then
            BLayoutControlItemZjednoduseny.ContentVisible = DirectCast(BLookUpEditDphSadzba.EditValue, tDphSadzba).Percento > 0
            If BImageComboBoxEditPohybPD?.EditValue IsNot Nothing AndAlso MaHodnotu(BImageComboBoxEditPohybPD.EditValue) Then
                BLayoutControlItemERP.ContentVisible = CInt(BImageComboBoxEditPohybPD.EditValue) = 0 And DirectCast(BLookUpEditDphSadzba.EditValue, tDphSadzba).Percento > 0
            End If
        Else
            BLayoutControlItemZjednoduseny.ContentVisible = False
            BLayoutControlItemERP.ContentVisible = False
        End If
    End Sub
    Private Sub BCheckEditKratenie_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditKratenie.EditValueChanged
        ' Skips changes made during binding and loading, so stored percentages are not overwritten
        ' by the global defaults.
        If Not Loaded Then Return

        If BCheckEditKratenie.Checked Then
            ' Checking the box seeds the percentage from the global settings, and the user may
            ' then change it.
            BCalcEditPomernyOdpocet.EditValue = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.KratenieDphPercento
            BCalcEditPomernyOdpocet.Enabled = True
            BCheckEditBezKrateniaZakladu.Enabled = True
        Else
            BCalcEditPomernyOdpocet.Enabled = False
            BCheckEditBezKrateniaZakladu.Enabled = False
            ' Unchecking also clears the without-base flag and sets the percentage to 0. A stored
            ' 0 is what the Load handler reads back as proration off.
            BCheckEditBezKrateniaZakladu.Checked = False
            BCalcEditPomernyOdpocet.EditValue = 0
        End If
    End Sub

    Private Sub BCheckEditKratenieZaklad_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditKratenieZaklad.EditValueChanged
        If Not Loaded Then Return
        ' This check box is not bound to any property. Its state exists only through the base
        ' percentage, which is 0 when it is unchecked.
        If BCheckEditKratenieZaklad.Checked Then
            BCalcEditPomOdpocetZaklad.EditValue = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.KratenieDphPercentoZaklad
            BCalcEditPomOdpocetZaklad.Enabled = True
        Else
            BCalcEditPomOdpocetZaklad.Enabled = False
            BCalcEditPomOdpocetZaklad.EditValue = 0
        End If

    End Sub

    Private Sub EditPredkontaciaPu_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Kratenie is bound, but a stored nonzero percentage also turns it on. For example, 60
        ' with Kratenie False ends with the box checked and the editors enabled.
        If BCheckEditKratenie.Checked Then
            BCheckEditBezKrateniaZakladu.Enabled = True
            BCalcEditPomernyOdpocet.Enabled = True
            BCheckEditKratenie.Checked = True
        ElseIf Not MaHodnotu(BCalcEditPomernyOdpocet.EditValue) Then
            BCalcEditPomernyOdpocet.Enabled = False
            BCheckEditKratenie.Checked = False
            BCheckEditBezKrateniaZakladu.Enabled = False
        Else
            If (CType(BCalcEditPomernyOdpocet.EditValue, Decimal)) = 0 Then
                BCalcEditPomernyOdpocet.Enabled = False
                BCheckEditKratenie.Checked = False
                BCheckEditBezKrateniaZakladu.Enabled = False
            Else
                BCalcEditPomernyOdpocet.Enabled = True
                BCheckEditKratenie.Checked = True
                BCheckEditBezKrateniaZakladu.Enabled = True
            End If
        End If
        ' Derives the unbound base check box from the stored base percentage: a nonzero value
        ' checks it.
        If MaHodnotu(BCalcEditPomOdpocetZaklad.EditValue) AndAlso BCalcEditPomOdpocetZaklad.EditValue <> 0 Then

            BCheckEditKratenieZaklad.Checked = True
        Else
            BCheckEditKratenieZaklad.Checked = False
        End If
    End Sub

    Private Sub BImageComboBoxEditPohybPD_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditPohybPD.EditValueChanged
        NastavZjednodusenyERP()
    End Sub

    Private Sub BLookUpEditDphSadzba_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditDphSadzba.EditValueChanged
        NastavZjednodusenyERP()
    End Sub

    Private Sub BSearchLookUpOrg_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpOrg.EditValueChanged
        NastavZjednodusenyERP()
    End Sub

    Private Sub BCheckEditKratenieBezZakladu_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditBezKrateniaZakladu.EditValueChanged
        ' Has no Loaded guard, so a change during loading also rewrites the percentage. Checking
        ' uses the without-base global percentage and unchecks the base box, whose own handler
        ' then zeroes the base percentage once loaded.
        If BCheckEditBezKrateniaZakladu.Checked Then
            BCalcEditPomernyOdpocet.EditValue = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.KratenieDphPercentoBezZakladu
            BCheckEditKratenieZaklad.Checked = False
            BCheckEditKratenieZaklad.Enabled = False
            BCalcEditPomOdpocetZaklad.Enabled = False
        Else
            ' Unchecking restores the normal global percentage and re-enables base proration.
            BCalcEditPomernyOdpocet.EditValue = DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPu.KratenieDphPercento
            BCheckEditKratenieZaklad.Enabled = True
            BCalcEditPomOdpocetZaklad.Enabled = True
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Delegates layout upgrades to the base class reset.
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved

        ' A flag whose editor is hidden is forced to False, so a check left over from an earlier
        ' PV or rate is not saved.
        If Not BCheckEditERP.Visible Then
            DirectCast(EditObject, tPredkontaciaJU).ERP = False
        End If

        If Not BCheckEditZjednoduseny.Visible Then
            DirectCast(EditObject, tPredkontaciaJU).ZjednodusenyDoklad = False

        End If
        Return MyBase.BeforeSave(TypSave)
    End Function

End Class
End Namespace
