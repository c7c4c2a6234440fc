' Edit form for a record whose fields (Kod, Nazov, Modul, account, organization, DPH rate,
' proportional deduction percentages, Zakazka, ERP and simplified-document flags) are bound to
' editors in InitProperties. Several checkboxes are not bound. The Load handler derives their
' state from the bound values. Their change handlers then write defaults from the global GlobalPu
' settings back into the bound editors. NastavZjednodusenyERP decides whether the ERP and
' simplified-document items show their content. It is re-run whenever the DPH rate, movement type
' or organization changes. The ERP and simplified-document checkboxes exclude each other.
Namespace EcoSun.Win.Pu
Public Class EditPredkontaciaPu
    Public Sub New()
        MyBase.New()
        'Pretazeny konstruktor formulara
        InitializeComponent()
    End Sub
    'preto, aby sa to dalo inicializovat Frm.Create...
    Public Sub New(EDP As Fw.Win.EditDetailParametre)
        ' Only this constructor calls InitProperties, so a form built with the parameterless one
        ' has no bound editors.
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub


    ''' <summary>
    ''' Bindings must come before NastavZjednodusenyERP and the NeplatcaDPH block, because that
    ''' method reads the EditValue of the bound rate and movement editors.
    ''' </summary>
    Private Sub InitProperties()
        BindXpoTextEdit(Me.BTextEditKod, "Kod")
        BindXpoTextEdit(Me.BTextEditNazov, "Nazov")
        BindImageComboBoxEditEnum(Me.BImageComboBoxEditPlatnost, GetType(Data.eModulPredkontPu), "Modul", False)

        'pouziva samostatny riadok, aby sa nemuselo relacovat
        BindImageComboBoxEditEnum(Me.BImageComboBoxEditZapisDoNorritec, GetType(Data.eSaldoPolTyp), "ZapisDoNorritec", False)

        ' The account list is limited by the criteria from DajCriteriaAnalytUcet. Its dropdown
        ' shows the Ucet, Nazov and Typ columns.
        BindXpoLookupView(Me.BLookUpEditUcet, "Ucet", GetView(Of Data.tUcetAnalytika)(Data.DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing), "Ucet!", {"Ucet", "Nazov", "Typ"}, 0)
        BindXpoLookupView(Me.BLookUpEditHS, "Cislo", GetView(Of Data.tHS)(Nothing, Nothing), "HS!", {"Cislo", "Nazov"}, 0)

        BindSearchLookUpEditLinq(Me.BSearchLookUpOrg, "Nazov", GetQuery(Of Data.tOrganizacia)(), BindProperty("Organizacia"), SpolFunES.GetStlpceOrganizacia(AplikaciaData), 0, 750)

        BindXpoLookup(Me.BLookUpEditDphSadzba, "Percento", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Data.tDphSadzba)), "DphSadzba!", {"Percento"}, 0)
        BindXpoCheckEdit(Me.BCheckKoeficient, "Koeficient")
        BindXpoCheckEdit(Me.BCheckEditKratenieBezZakladu, "BezKrateniaZakladu")
        BindXpoTextEdit(Me.BCalcEditPomernyOdpocet, "PomernyOdpocet")
        BindXpoTextEdit(Me.BCalcEditPomOdpocetZaklad, "PomernyOdpocetZaklad")
        BindImageComboBoxEditEnum(Me.BImageComboBoxEditPohybPD, GetType(Data.ePoklPohyb), "PV", False)


        ' Precision is set on the underlying CalcEdit after binding, so the proportional deduction
        ' percentage shows two decimals.
        DirectCast(Me.BCalcEditPomernyOdpocet, DevExpress.XtraEditors.CalcEdit).Properties.Precision = 2

        BindSearchLookUpEditLinq(Me.BSearchLookUpEditLinqZakazka, SpolFunES.GetDisplayMemberPripad(AplikaciaData), Data.DataSpolfunEcoSun.GetZakazkyWhere(GetQuery(Of Data.tPripad)()), BindProperty("Zakazka"), SpolFunES.GetStlpcePripad(AplikaciaData), 0, 750)
        DirectCast(Me.BSearchLookUpEditLinqZakazka, Fw.Win.bSearchLookUpEditXno).VypniEditTlacitka = True '- nech nestoja criteria 
        BindXpoCheckEdit(Me.BCheckEditERP, "ERP")
        BindXpoCheckEdit(Me.BCheckEditZjednoduseny, "ZjednodusenyDoklad")


        InitPanels()

        Me.NastavZjednodusenyERP()

        ' When the global settings mark the company as NeplatcaDPH, the five listed layout items
        ' are hidden permanently for this form instance.
        If DirectCast(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Global.NeplatcaDPH Then
            Me.BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.BLayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.BLayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.BLayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Me.LayoutControlItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Both items stay hidden unless a DPH rate is chosen and AplikaciaData.PlatcaDPH is true. If
    ''' the movement value is empty, ERP visibility is left as it was. For example, rate 20 with
    ''' movement 0 shows both; rate 0 hides both.
    ''' </summary>
    Private Sub NastavZjednodusenyERP()
        'Moze byt nastavene aj na data.Nastavenie.GlobalPU.. ale zatial zostavame na LookUpEdit dphSadzba
        'BWP-226 Zrušenie zjednodušeného dokladu pre sadzbu 0% 
        If Me.BLayoutControlItemZjednoduseny IsNot Nothing Then
            If BLookUpEditDphSadzba?.EditValue IsNot Nothing AndAlso Fw.Data.DataSpolFun.MaHodnotu(BLookUpEditDphSadzba.EditValue) AndAlso AplikaciaData.PlatcaDPH Then
                'Nastavím Zjednodušený doklad
                Me.BLayoutControlItemZjednoduseny.ContentVisible = CType(BLookUpEditDphSadzba.EditValue, Data.tDphSadzba).Percento > 0
                'Nastavím ERP PV 0
                If BImageComboBoxEditPohybPD?.EditValue IsNot Nothing AndAlso Fw.Data.DataSpolFun.MaHodnotu(BImageComboBoxEditPohybPD.EditValue) Then
                    ' The non-short-circuit And evaluates both sides, so the rate is cast again
                    ' even when the movement is not 0.
                    Me.BLayoutControlItemERP.ContentVisible = (CType(BImageComboBoxEditPohybPD.EditValue, Integer) = 0 And CType(BLookUpEditDphSadzba.EditValue, Data.tDphSadzba).Percento > 0)
                End If

            Else
                Me.BLayoutControlItemZjednoduseny.ContentVisible = False
                Me.BLayoutControlItemERP.ContentVisible = False

            End If
        End If
    End Sub

    ''' <summary>
    ''' Guarded by Loaded, so while that is False, setting Checked from the Load handler changes
    ''' only the checkbox and leaves the bound percentage untouched. Checking loads the global
    ''' KratenieDphPercento.
    ''' </summary>
    Private Sub BCheckEditKratenie_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditKratenie.EditValueChanged
        If Me.Loaded Then
            If Me.BCheckEditKratenie.Checked Then
                Me.BCalcEditPomernyOdpocet.EditValue = DirectCast(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.GlobalPu.KratenieDphPercento
                Me.BCalcEditPomernyOdpocet.Enabled = True
                Me.BCheckEditKratenieBezZakladu.Enabled = True
            Else
                Me.BCalcEditPomernyOdpocet.Enabled = False
                Me.BCheckEditKratenieBezZakladu.Enabled = False
                ' Unchecking this box fires its handler, which writes KratenieDphPercento into the
                ' percentage. The next line must therefore come after it, so the final value is 0.
                Me.BCheckEditKratenieBezZakladu.Checked = False
                Me.BCalcEditPomernyOdpocet.EditValue = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the unbound checkbox state from stored data. BezZakladu checked, or a nonzero
    ''' percentage, means reduction is on. An empty value or 0 means off, with the dependent editors
    ''' disabled.
    ''' </summary>
    Private Sub EditPredkontaciaPu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.BCheckEditKratenieBezZakladu.Checked Then
            Me.BCheckEditKratenieBezZakladu.Enabled = True
            Me.BCalcEditPomernyOdpocet.Enabled = True
            Me.BCheckEditKratenie.Checked = True
        Else
            If (Fw.Data.DataSpolFun.MaHodnotu(Me.BCalcEditPomernyOdpocet.EditValue)) Then
                If CDec(Me.BCalcEditPomernyOdpocet.EditValue) = 0 Then
                    Me.BCalcEditPomernyOdpocet.Enabled = False
                    Me.BCheckEditKratenie.Checked = False
                    Me.BCheckEditKratenieBezZakladu.Enabled = False
                Else
                    Me.BCalcEditPomernyOdpocet.Enabled = True
                    Me.BCheckEditKratenie.Checked = True
                    Me.BCheckEditKratenieBezZakladu.Enabled = True
                End If
            Else
                Me.BCalcEditPomernyOdpocet.Enabled = False
                Me.BCheckEditKratenie.Checked = False
                Me.BCheckEditKratenieBezZakladu.Enabled = False
            End If

        End If

        ' This sets only the checkbox. The Enabled state of the base-percentage editor is not
        ' changed here.
        If Fw.Data.DataSpolFun.MaHodnotu(Me.BCalcEditPomOdpocetZaklad.EditValue) AndAlso Me.BCalcEditPomOdpocetZaklad.EditValue <> 0 Then
            Me.BCheckEditKratenieZakladu.Checked = True
        Else
            Me.BCheckEditKratenieZakladu.Checked = False
        End If

    End Sub

    Private Sub BImageComboBoxEditPohybPD_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditPohybPD.EditValueChanged
        NastavZjednodusenyERP()
    End Sub

    Private Sub BLookUpEditDphSadzba_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditDphSadzba.EditValueChanged
        NastavZjednodusenyERP()
    End Sub

    ''' <summary>
    ''' The organization is not read by NastavZjednodusenyERP. This only re-applies the visibility
    ''' rules.
    ''' </summary>
    Private Sub BSearchLookUpOrg_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpOrg.EditValueChanged
        NastavZjednodusenyERP()
    End Sub

    ''' <summary>
    ''' Has no Loaded guard, so any change to this checkbox, including one from code, replaces the
    ''' percentage with one of the two global defaults.
    ''' </summary>
    Private Sub BCheckEditKratenieBezZakladu_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditKratenieBezZakladu.EditValueChanged
        If Me.BCheckEditKratenieBezZakladu.Checked Then
            Me.BCalcEditPomernyOdpocet.EditValue = DirectCast(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.GlobalPu.KratenieDphPercentoBezZakladu
        Else
            Me.BCalcEditPomernyOdpocet.EditValue = DirectCast(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.GlobalPu.KratenieDphPercento
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as the reduction checkbox. Checking loads KratenieDphPercentoZaklad, and
    ''' unchecking disables the editor and stores 0.
    ''' </summary>
    Private Sub BCheckEditKratenieZaklad_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditKratenieZakladu.EditValueChanged
        If Me.Loaded Then
            If Me.BCheckEditKratenieZakladu.Checked Then
                Me.BCalcEditPomOdpocetZaklad.EditValue = DirectCast(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.GlobalPu.KratenieDphPercentoZaklad
                Me.BCalcEditPomOdpocetZaklad.Enabled = True
            Else
                Me.BCalcEditPomOdpocetZaklad.Enabled = False
                Me.BCalcEditPomOdpocetZaklad.EditValue = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Layout upgrade handling is delegated entirely to the base form.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Checking this box clears ERP. That fires the ERP handler's else branch, which only
    ''' re-enables this box, so the two can never both be checked.
    ''' </summary>
    Private Sub BCheckEditZjednoduseny_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditZjednoduseny.CheckedChanged
        If Me.BCheckEditZjednoduseny.Checked Then
            Me.BCheckEditERP.Checked = False
            Me.BCheckEditERP.Enabled = False
        Else
            Me.BCheckEditERP.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the simplified-document handler. Checking ERP clears and disables the
    ''' simplified-document checkbox.
    ''' </summary>
    Private Sub BCheckEditERP_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditERP.CheckedChanged
        If Me.BCheckEditERP.Checked Then
            Me.BCheckEditZjednoduseny.Checked = False
            Me.BCheckEditZjednoduseny.Enabled = False
        Else
            Me.BCheckEditZjednoduseny.Enabled = True
        End If

    End Sub
End Class
End Namespace
