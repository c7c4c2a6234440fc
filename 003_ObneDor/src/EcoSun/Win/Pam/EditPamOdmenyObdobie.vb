' Edits a reward-period record (tPamObdobiePreOdmeny) in a form whose base class supplies
' EditObject, EditUnitOfWork, EditCollection, EditMod and the Loaded flag. The constructor that
' takes edit parameters calls InitProperties, which fills the month and year combos, binds the
' controls to the record, sets defaults for a new record and restores the checked bonus items.
' Change handlers then enable or disable controls by the chosen reward type and deviation item.
' Once Loaded is true, they rebuild the PremieDruh string from the checked bonus items.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Public Class EditPamOdmenyObdobie

    Public Delegate Sub InvokeDelegate()

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' InitProperties is skipped in design mode because it queries EditUnitOfWork and reads
    ''' EditObject, which the designer cannot supply.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)

        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        If Not Fw.Base.Systemove.IsDesignMode Then InitProperties()

    End Sub


    Private Sub InitProperties()

        ' Month items are two-digit strings, so 3 becomes "03", and the combos list "01" through
        ' "12".
        For n As Integer = 1 To 12
            BComboBoxEditMesiacOD.Properties.Items.Add(String.Format("{0:d2}", n))
            BComboBoxEditMesiacDO.Properties.Items.Add(String.Format("{0:d2}", n))
        Next

#Region "Rok OD DO"

        Dim t As DevExpress.Xpo.XPQuery(Of tPamMzdyVypocet) = Nothing
        t = New DevExpress.Xpo.XPQuery(Of tPamMzdyVypocet)(EditUnitOfWork)

        ' Grouping by Rok leaves one item per distinct year in the computation rows; rows with
        ' years A, A, B yield two items, A and B.
        Dim v = From a In t Group By a.Rok Into hsg = Group Select New With {Rok}

        Dim lrok = v.ToList()

        ' With no computation rows, both year combos fall back to the application's current year
        ' so they are never empty.
        If lrok.Count = 0 Then
            BComboBoxEditRokOD.Properties.Items.Add(EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok)
            BComboBoxEditRokDO.Properties.Items.Add(EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok)
        Else
            For n As Integer = 0 To lrok.Count - 1
                BComboBoxEditRokOD.Properties.Items.Add(lrok(n).Rok)
                BComboBoxEditRokDO.Properties.Items.Add(lrok(n).Rok)
            Next
        End If

#End Region

        BindXpoTextEdit(BTextEditPopis, "Popis")
        BindXpoTextEdit(BComboBoxEditMesiacOD, "MesiacOd")
        BindXpoTextEdit(BComboBoxEditMesiacDO, "MesiacDo")
        BindXpoTextEdit(BComboBoxEditRokOD, "RokOd")
        BindXpoTextEdit(BComboBoxEditRokDO, "RokDo")
        BindXpoTextEdit(BCalcEditPercentoOdmeny, "PercentoOdmeny")

        ' The lookup offers only wage items whose Viditelnost is Iba_odchýlky, shows their Kod and
        ' Nazov columns, and binds the selection to the record's Odchylka member.
        BindSearchLookUpEdit(BSearchLookUpEditXnoOdchylka, "Nazov",
                             New XPCollectionSun(EditUnitOfWork, GetType(tDefiniciaMzdovaPolozka),
                                                 CriteriaOperator.Parse($"{NameOf(tDefiniciaMzdovaPolozka.Viditelnost)}=?",
                                                                        enumViditelnostMzdovychPoloziek.Iba_odchýlky)), $"{NameOf(tPamObdobiePreOdmeny.Odchylka)}!",
                                                                        {NameOf(tDefiniciaMzdovaPolozka.Kod),
                                                                         NameOf(tDefiniciaMzdovaPolozka.Nazov)}, 0)

        BindXpoTextEdit(BCalcEditHodnota2, "Hodnota2")
        BindXpoTextEdit(BCalcEditPlneniePlanu, "PlneniePlanu")

        BindXpoCheckEdit(BCheckEditAjNadcas, "ZapocitatNadcas")
        BindXpoCheckEdit(BCheckEditAjPremie, "ZapocitatPremie")
        BindImageComboBoxEditEnum(BImageComboBoxEditTypGenerOdmeny, GetType(enumTypGenerovanejOdmeny), NameOf(tPamObdobiePreOdmeny.TypGenerovanejOdmeny), False)
        ' Item values are assigned by position, so the radio group must have at least three items,
        ' ordered whole number, tenths, hundredths.
        BRadioGroupZaokruhlenie.Properties.Items(0).Value = AkoZaokruhlitOdmeny.Celé_číslo
        BRadioGroupZaokruhlenie.Properties.Items(1).Value = AkoZaokruhlitOdmeny.Desatiny
        BRadioGroupZaokruhlenie.Properties.Items(2).Value = AkoZaokruhlitOdmeny.Stotiny

        ' Bound directly with formatting enabled, so the selected radio value is written to
        ' AkoZaokruhlit as the rounding enum.
        BRadioGroupZaokruhlenie.DataBindings.Add(New Binding("EditValue", EditCollection, NameOf(tPamObdobiePreOdmeny.AkoZaokruhlit), True))

        ' A new record starts in the application's current period (ROT.Obdobie) and year.
        If EditMod = Fw.Win.EditMod.emNovy Then
            Dim Rec As tPamObdobiePreOdmeny = CType(EditObject, tPamObdobiePreOdmeny)
            Rec.Mesiac = EditUnitOfWork.AplikaciaData.ROT.Obdobie
            Rec.Rok = EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok.ToInteger()
        End If

        ' Hodnota2 is set from the deviation only when one is already assigned; otherwise the
        ' editor keeps its designer state.
        If CType(EditObject, tPamObdobiePreOdmeny).Odchylka Is Nothing Then
        Else
            NastavHodnotu2PreOdchylku(CType(EditObject, tPamObdobiePreOdmeny).Odchylka)
        End If

        NastavComboPremii()

    End Sub


    Private Sub EditPamOdmenyObdobie_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        If EditMod = Fw.Win.EditMod.emNovy Then
        End If

    End Sub


    Private Sub BLayoutControl2_LayoutUpgrade(ByVal sender As System.Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Hands the layout upgrade to the base LayoutUpgradeReset.
        LayoutUpgradeReset(sender, e)
    End Sub


    Private Sub BImageComboBoxEditTypGenerOdmeny_SelectedValueChanged(sender As Object, e As System.EventArgs) Handles BImageComboBoxEditTypGenerOdmeny.SelectedValueChanged
        ' An empty value changes nothing. Otherwise the three bonus-related controls are disabled
        ' first, and only SkalaDosahovanychVynosov turns them back on. Any other enum value leaves
        ' the remaining controls as they were.
        If DataSpolFun.MaHodnotu(BImageComboBoxEditTypGenerOdmeny.EditValue) Then
            BCheckEditAjPremie.Enabled = False
            BCheckedComboBoxEditPremie.Enabled = False
            BCalcEditPercentoOdmeny.Enabled = False
            Dim EnumTypOdmeny As enumTypGenerovanejOdmeny = CType(BImageComboBoxEditTypGenerOdmeny.EditValue, enumTypGenerovanejOdmeny)
            Select Case EnumTypOdmeny
                Case enumTypGenerovanejOdmeny.UdajOpravy
                    BComboBoxEditMesiacOD.Enabled = False
                    BComboBoxEditMesiacDO.Enabled = False
                    BCalcEditPlneniePlanu.Enabled = False
                    BCheckEditAjNadcas.Enabled = False
                ' Odmena enables the month range, plan fulfilment and overtime, but the bonus
                ' controls stay disabled.
                Case enumTypGenerovanejOdmeny.Odmena
                    BComboBoxEditMesiacOD.Enabled = True
                    BComboBoxEditMesiacDO.Enabled = True
                    BCalcEditPlneniePlanu.Enabled = True
                    BCheckEditAjNadcas.Enabled = True
                Case enumTypGenerovanejOdmeny.SkalaDosahovanychVynosov
                    BComboBoxEditMesiacOD.Enabled = True
                    BComboBoxEditMesiacDO.Enabled = True
                    BCalcEditPlneniePlanu.Enabled = False
                    BCheckEditAjNadcas.Enabled = True
                    BCheckEditAjPremie.Enabled = True
                    BCalcEditPercentoOdmeny.Enabled = True
                    BCheckedComboBoxEditPremie.Enabled = True
                Case Else
            End Select
        End If

    End Sub

    Private Sub BSearchLookUpEditXnoOdchylka_EditValueChanged(sender As Object, e As System.EventArgs) Handles BSearchLookUpEditXnoOdchylka.EditValueChanged
        ' The Loaded guard ignores changes made while the binding fills the lookup; the initial
        ' state comes from InitProperties.
        If Loaded AndAlso DataSpolFun.MaHodnotu(BSearchLookUpEditXnoOdchylka.EditValue) Then
            Dim Odchylka As tDefiniciaMzdovaPolozka = CType(BSearchLookUpEditXnoOdchylka.EditValue, tDefiniciaMzdovaPolozka)
            NastavHodnotu2PreOdchylku(Odchylka)
        End If

    End Sub


    Private Sub NastavHodnotu2PreOdchylku(in_Odchylka As tDefiniciaMzdovaPolozka)
        Dim Odchylka As tDefiniciaMzdovaPolozka = in_Odchylka

        ' TestovatUdaj2 alone decides whether Hodnota2 is editable. Odchylka must not be Nothing,
        ' which both callers check first.
        If Not Odchylka.TestovatUdaj2 Then
            BCalcEditHodnota2.Enabled = False
        Else
            BCalcEditHodnota2.Enabled = True
        End If

    End Sub


    Private Sub NastavComboPremii()
        ' Only main wage items of the Premie group are offered.
        Dim Premies As New XPCollection(Of tDefiniciaMzdovaPolozka)(EditUnitOfWork, CriteriaOperator.Parse($"{NameOf(tDefiniciaMzdovaPolozka.Skupina)}=? And {NameOf(tDefiniciaMzdovaPolozka.HlavnaMzdovaPolozka)}=?", enumSkupinaMzdovejPolozky.Premie, True))

        For Each q In Premies
            ' The item value is its display text "Popis - Kod", so the code is the text after the
            ' last space.
            BCheckedComboBoxEditPremie.Properties.Items.Add(q.Popis + " - " + q.Kod, CheckState.Unchecked, True)
        Next

        If Not String.IsNullOrEmpty(CType(EditObject, tPamObdobiePreOdmeny).PremieDruh) Then
            For Each item As DevExpress.XtraEditors.Controls.CheckedListBoxItem In BCheckedComboBoxEditPremie.Properties.Items
                ' The last space-separated token is wrapped in pipes, so "Bonus - 12" gives
                ' "|12|". Matching with the pipes means "|1|" does not match inside "|12|".
                Dim s() As String = item.Value.ToString.Split(" "c)
                Dim t As String = "|" & s(s.Count - 1) & "|"
                If CType(EditObject, tPamObdobiePreOdmeny).PremieDruh.Contains(t) Then item.CheckState = CheckState.Checked
            Next
        End If
    End Sub


    Private Sub BCheckedComboBoxEditPremie_EditValueChanged(sender As Object, e As System.EventArgs) Handles BCheckedComboBoxEditPremie.EditValueChanged
        ' Skipped before load so the initial checks made by NastavComboPremii do not rewrite the
        ' stored PremieDruh.
        If Not Loaded Then
            Exit Sub
        Else
            ' The string is rebuilt from scratch each time. Checked codes 12 and 40 give
            ' "|12||40|", and no checked items leave it empty.
            CType(EditObject, tPamObdobiePreOdmeny).PremieDruh = String.Empty
            For Each item As DevExpress.XtraEditors.Controls.CheckedListBoxItem In BCheckedComboBoxEditPremie.Properties.Items
                If item.CheckState = CheckState.Checked Then
                    Dim a() As String = item.Value.ToString.Split(New [Char]() {" "c})
                    CType(EditObject, tPamObdobiePreOdmeny).PremieDruh += "|" + a(a.Count - 1) + "|"
                End If
            Next
        End If
    End Sub


End Class
End Namespace
