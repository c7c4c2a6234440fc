' A settings panel for social fund and meal allowance options that, on Load, binds its editors
' directly to the global payroll settings object and registers that object as the parent form's
' edit object. Money editors share one display mask with two decimals, and the bank account lookup
' lists only accounts of the application's own organization. The DoxxOM field is shown or hidden
' from the gastro card kind, both after loading and whenever that choice changes.
Option Explicit On

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.CalcEdit
Imports DevExpress.XtraEditors.LookUpEdit
Imports DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Public Class parPamSocialnyFond
    Inherits _parEcoSun
    ''' <summary>
    ''' Assigned only in Load, so it is Nothing until the panel has loaded.
    ''' </summary>
    Public EditUnitOfWork As UnitOfWorkEcoSun
    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Returns True unconditionally, so this panel never blocks saving on its own.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return (True)
    End Function

    Private Sub parPamRozsirene_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        EditUnitOfWork = ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow
        Dim lNastavenia = NastaveniaPamGlobal
        ' CType throws if the containing form is not a ParametreBase.
        CType(Parent.FindForm(), ParametreBase).EditObject = lNastavenia

        'Nastavenia sociálneho fondu 
        SetParams(BImageComboBoxEditSposobTvorbySF, NastaveniaPamGlobal, NameOf(NastaveniaPamGlobal.SposobTvorbySocFondu), GetType(enumSposobTvorbySocFondu))
        ' The gastro card kind chosen here decides the DoxxOM field's visibility in
        ' NastavPrislusnePolozky.
        SetParams(BImageComboBoxEditFyGastroKarty, NastaveniaPamGlobal, NameOf(NastaveniaPamGlobal.DruhGastroKarty), GetType(enumGastroKartaDruh))
        BCalcEditDoplatokStravnyListok.DataBindings.Add("EditValue", NastaveniaPamGlobal, NameOf(NastaveniaPamGlobal.DoplatokStravnyListok), True)
        ' Each money editor repeats the same three settings: the mask is used for display as well
        ' as editing, and Precision is 2.
        CType(BCalcEditDoplatokStravnyListok.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        CType(BCalcEditDoplatokStravnyListok.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "### ### ##0.00"
        BCalcEditDoplatokStravnyListok.Properties.Precision = 2
        BCalcEditPrispevokNaStravuZamtel.DataBindings.Add("EditValue", NastaveniaPamGlobal, NameOf(NastaveniaPamGlobal.PrispNaStravuZamtel), True)
        CType(BCalcEditPrispevokNaStravuZamtel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        CType(BCalcEditPrispevokNaStravuZamtel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "### ### ##0.00"
        BCalcEditPrispevokNaStravuZamtel.Properties.Precision = 2
        BCalcEditPrispevokNaStravuSF.DataBindings.Add("EditValue", NastaveniaPamGlobal, NameOf(NastaveniaPamGlobal.PrispNaStravuSF), True)
        CType(BCalcEditPrispevokNaStravuSF.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        CType(BCalcEditPrispevokNaStravuSF.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "### ### ##0.00"
        BCalcEditPrispevokNaStravuSF.Properties.Precision = 2
        BCalcEditStravneNaDen.DataBindings.Add("EditValue", NastaveniaPamGlobal, NameOf(NastaveniaPamGlobal.CenaStravnehoNaDen), True)
        CType(BCalcEditStravneNaDen.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        CType(BCalcEditStravneNaDen.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "### ### ##0.00"
        BCalcEditStravneNaDen.Properties.Precision = 2
        BCalcEditVyskaSocFondu.DataBindings.Add("EditValue", NastaveniaPamGlobal, NameOf(NastaveniaPamGlobal.VyskaSocFondu), True)
        ' The account collection is built on NastaveniaPam.Uow, not on the Nastavenia.Uow held in
        ' EditUnitOfWork, and is filtered by a parameterized Organizacia=? criterion set to the
        ' own organization.
        SpolFun.BindXpoLookup(BLookUpEditXpcUcetSocFondu, "CelyUcet", New XPServerCollectionSourceSun(ParentFormEcoSun.AplikaciaDataEcoSun.NastaveniaPam.Uow, GetType(tBankovyUcet), CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tBankovyUcet.Organizacia)), ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Global.VlastnaOrganizacia), False), NameOf(NastaveniaPamGlobal.UcetSocFondu) & "!", New String() {NameOf(tBankovyUcet.CelyUcet), NameOf(tBankovyUcet.BankUstav)}, NastaveniaPamGlobal, 0)
        BTextEditVariabilny.DataBindings.Add("EditValue", NastaveniaPamGlobal, NameOf(NastaveniaPamGlobal.VariabilnySymbolSF), True)
        BTextEditKonstantny.DataBindings.Add("EditValue", NastaveniaPamGlobal, NameOf(NastaveniaPamGlobal.KonstantnySymbolSF), True)
        BTextEditSpecificky.DataBindings.Add("EditValue", NastaveniaPamGlobal, NameOf(NastaveniaPamGlobal.SpecifickySymbolSF), True)
        BTextEditDoxxOM.DataBindings.Add("EditValue", NastaveniaPamGlobal, NameOf(NastaveniaPamGlobal.DoxxOM), True)
        SetParams(ComboBoxPoznamka, lNastavenia, NameOf(tNastaveniaPamGlobal.PoznamkaPrikazuSF), GetType(enumPoznamkaPrikazuSF))
        BCheckEditZrazkaVlastnaStrava.DataBindings.Add("EditValue", NastaveniaPamGlobal, NameOf(NastaveniaPamGlobal.ZrazkaVlastnaStrava), True)
        ' Runs after the binding, so the placeholder goes into the bound editor only when the
        ' loaded specific symbol has no value.
        If Not ObneDor.Fw.Data.DataSpolFun.MaHodnotu(BTextEditSpecificky.EditValue) Then BTextEditSpecificky.EditValue = "MMRRRR"
        OznacGlobalnePrvky(BLayoutControl1)
        ' Called last so the DoxxOM visibility matches the value just loaded into the gastro card
        ' editor.
        NastavPrislusnePolozky()
    End Sub

    Private Sub BImageComboBoxEditFyGastroKarty_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditFyGastroKarty.SelectedIndexChanged
        NastavPrislusnePolozky()
    End Sub

    Private Sub NastavPrislusnePolozky()
        ' Only the value 10 shows the DoxxOM item. An empty EditValue converts to 0 and hides it.
        ' For example, changing the selection from 10 to another kind hides the field again
        ' through SelectedIndexChanged.
        If CInt(BImageComboBoxEditFyGastroKarty.EditValue) = 10 Then
            lciDoxxOM.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            lciDoxxOM.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

End Class
