' Edits global payroll settings: on load the page takes the settings unit of work, makes the
' global settings object the hosting form's edit object, and binds each editor to one of its
' properties. Combo boxes get their choices from SetParams with an enum type. A bank account
' lookup is filtered to the user's own organization. Change handlers show or hide dependent layout
' items. Validation only raises a flag on the parent form.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.Data.Filtering

Public Class parPamRozsirene
    Inherits _parEcoSun
    ''' <summary>
    ''' Assigned in Load, so it is Nothing until then; the lookup collection and the button action
    ''' both use it.
    ''' </summary>
    Public EditUnitOfWork As UnitOfWorkEcoSun
    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Never rejects input; it sets ZmenaModulov on the parent form each time it runs and then
    ''' accepts.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        parentParamForm.ZmenaModulov = True
        Return True
    End Function

    Private Sub parPamRozsirene_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This has to come before the lookup binding, because that collection is built on this
        ' unit of work.
        EditUnitOfWork = ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow
        Dim lParam As tNastaveniaPamGlobal = NastaveniaPamGlobal
        ' The cast fails if the hosting form is not a ParametreBase.
        CType(Me.Parent.FindForm, ParametreBase).EditObject = lParam
        ' The format call gives "Organizacia=?", so the list holds only bank accounts whose
        ' Organizacia is the unit of work's VlastnaOrganizacia. It displays IBANformat and shows
        ' an IBAN column.
        BindXpoLookup(BLookUpEditXnoIBANVykazy, "IBANformat", New XPCollectionSun(EditUnitOfWork, GetType(tBankovyUcet), CriteriaOperator.Parse(String.Format("{0}=?", "Organizacia"), EditUnitOfWork.VlastnaOrganizacia)), "PamUcetNaVykazy!", {"IBAN"}, lParam)

        SetParams(ComboBoxVariabilny, lParam, "VariabilnySymbol", GetType(enumMaskaSymbolovUhrady))
        SetParams(ComboBoxSpecificky, lParam, "SpecifickySymbol", GetType(enumMaskaSymbolovUhrady))
        SetParams(ComboBoxPoznamka, lParam, "PoznamkaPrikazu", GetType(enumPoznamkaPrikazu))

        ' With formatting enabled, each binding writes the editor value back to the named property
        ' of NastaveniaPamGlobal.
        BTextEditKonstantny.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "KonstantnySymbol", True))
        BCheckEditFiltrovat.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "FiltrovatSkoncenePP", True))
        BCalcEditPocMes.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "PocetMesPreFiltrovaniePP", True))

        SetParams(BImageComboBoxEditTyExportu, lParam, "TypExportUctPAM", GetType(enumExpUctDavkyPAM))
        BTextEditUctOkruh.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "SapUctovnyOkruh", True))
        BTextEditTypDokladu.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "SapTypDokumentu", True))
        BTextEditPracovnyUsek.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "SapPracovnyUsek", True))
        ' Sets the initial visibility of the SAP group from the stored export type, since the
        ' change handler covers only later edits.
        NastavSapExport(lParam.TypExportUctPAM)

        BCheckEditZobrazovatOsvedcenia.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "ZobrazovatOsvedcenia", True))

        BCheckEditKurzArOdpustSPPoistenie.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "KurzArOdpustSPPoistenie", True))
        BCheckEditKurzArOdpustZPPoistenie.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "KurzArOdpustZPPoistenie", True))
        BCheckEditUpozornenieNaVypocet.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, "UpozornenieNaVypocet", True))

        OznacGlobalnePrvky(BLayoutControl1)

    End Sub


    Public Sub BindXpoLookup(lLookUpEdit As ObneDor.Fw.Win.bLookUpEditBase,
                         lDisplayMember As String,
                         lDataSource As Object,
                         lDataMember As String,
                         lStlpce As String(),
                         lEditCollection As Object)

        SpolFun.BindXpoLookup(lLookUpEdit, lDisplayMember, lDataSource, lDataMember, lStlpce, lEditCollection, 0)

    End Sub

    ''' <summary>
    ''' The month-count item is visible only while filtering is checked.
    ''' </summary>
    Private Sub BCheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditFiltrovat.CheckedChanged
        If CType(sender, ObneDor.Fw.Win.bCheckEdit).Checked Then
            LayoutControlItemPocMes.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutControlItemPocMes.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub
    Private Sub NastavSapExport(lNastavenie As enumExpUctDavkyPAM)
        ' Only Sap shows the SAP parameter group; every other export type hides it.
        Select Case lNastavenie
            Case Is = enumExpUctDavkyPAM.Sap
                LClGroupParSap.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case Else
                LClGroupParSap.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End Select
    End Sub
    Private Sub BImageComboBoxEditTyExportu_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditTyExportu.EditValueChanged
        NastavSapExport(CType(BImageComboBoxEditTyExportu.EditValue, enumExpUctDavkyPAM))
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        ' Runs VycistiAgendy with this page's unit of work and application data, an eZachovat
        ' value of 0 and an empty string.
        ImportWinVfp.VycistiAgendy(EditUnitOfWork, ParentFormEcoSun.AplikaciaDataEcoSun, CType(0, eZachovat), "")

    End Sub
End Class
