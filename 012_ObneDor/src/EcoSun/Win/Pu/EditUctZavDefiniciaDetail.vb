' Provides an edit form for a tUctZavDefiniciaDetail record. The EDP constructor runs
' InitProperties, which links a new record to its parent row and binds each editor to a property
' of the edited object. When the form is shown, EnableDisable hides three layout items for one
' report kind and sets each editor's Enabled state to match the form's. Validating the account
' editor or either row-number editor rewrites the description from whichever of them has a value.
' Toggling the manual check box queues EnableDisable to run later rather than calling it at once.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class EditUctZavDefiniciaDetail
    Inherits _frmEditDetail


    ''' <summary>
    ''' Used only to hand EnableDisable to BeginInvoke.
    ''' </summary>
    Public Delegate Sub Delegat()

    ''' <summary>
    ''' Runs the designer setup only; InitProperties is not called, so no editor is bound.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The base constructor receives EDP before InitProperties runs, because InitProperties reads
    ''' EditMod, EditObject and ParentObject.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    Private Sub InitProperties()

        ' Only a new record takes its Riadok from ParentObject; a record being edited keeps the
        ' Riadok it already has.
        If Me.EditMod = ObneDor.Fw.Win.EditMod.eNovy Then
            CType(Me.EditObject, tUctZavDefiniciaDetail).Riadok = CType(Me.ParentObject, tUctZavDefiniciaRiadok)
        End If

        Me.BindXpoTextEdit(BButtonEditUcet, NameOf(tUctZavDefiniciaDetail.Ucet))
        BButtonEditUcet.Properties.Buttons(0).ToolTip = "Výber konkrétneho účtu z účtovného rozvrhu"
        ' The account picker offers tUcetAnalytika rows matching DajCriteriaAnalytUcet and takes
        ' their Ucet value.
        BButtonEditUcet.SetParams(GetType(tUcetAnalytika), NameOf(tUcetAnalytika.Ucet), DataSpolfunEcoSun.DajCriteriaAnalytUcet())

        Me.BindXpoTextEdit(BCalcEditOdRiadku, NameOf(tUctZavDefiniciaDetail.OdCislaRiadku))
        ' Whole-number rounding applies to both row bounds.
        BCalcEditOdRiadku.NastavZaokruhlenie(eZaokruhlenie.Cele, "")
        Me.BindXpoTextEdit(BCalcEditDoRiadku, NameOf(tUctZavDefiniciaDetail.DoCislaRiadku))
        BCalcEditDoRiadku.NastavZaokruhlenie(eZaokruhlenie.Cele, "")

        ' The lookup shows the Cislo and Nazov columns and writes the selected item to the HS
        ' property.
        Me.BindXpoLookupView(BLookUpEditHS, NameOf(tHS.Cislo), Me.GetView(Of tHS)(Nothing, Nothing), BindProperty(NameOf(tUctZavDefiniciaDetail.HS)),
                                 New String() {tHS.Fields.Cislo.PropertyName,
                                 tHS.Fields.Nazov.PropertyName}, 0)

        Me.BindImageComboBoxEditEnum(BImageComboBoxUplatnit, GetType(eUplatnitPodlaZnamienka), NameOf(tUctZavDefiniciaDetail.Uplatnit), False)
        Me.BindImageComboBoxEditEnum(BImageComboBoxStlpec, GetType(eUctZavStlpec), NameOf(tUctZavDefiniciaDetail.Stlpec), False)
        Me.BindImageComboBoxEditEnum(BLookUpEditFunkcia, GetType(eFunkcia), NameOf(tUctZavDefiniciaDetail.Funkcia), False)
        Me.BindImageComboBoxEditEnum(BLookUpEditNapocet, GetType(eUctZavNapocet), NameOf(tUctZavDefiniciaDetail.SposobNapoctu), False)

        Me.BindXpoTextEdit(BTextEditPopis, NameOf(tUctZavDefiniciaDetail.Popis))

        Me.BindXpoTextEdit(BCalcEditPercento, NameOf(tUctZavDefiniciaDetail.Percento))
        BCalcEditPercento.NastavZaokruhlenie(eZaokruhlenie.Cele, "")

        InitPanels()
    End Sub

    Private Sub EnableDisable()

        Dim obj As tUctZavDefiniciaDetail = CType(Me.EditObject, tUctZavDefiniciaDetail)
        ' For UctZav the three items are hidden; for any other kind their visibility is left
        ' unchanged.
        If obj.Riadok.Definicia.DruhVykazu = eDruhVykazu.UctZav Then
            Me.layManualne.ContentVisible = False
            Me.layNapocet.ContentVisible = False
            Me.LayPercento.ContentVisible = False
        End If
        ' Every editor listed below follows the form's own Enabled state.
        Me.BButtonEditUcet.Enabled = Me.Enabled
        Me.BLookUpEditHS.Enabled = Me.Enabled

        Me.BCalcEditOdRiadku.Enabled = Me.Enabled
        Me.BCalcEditDoRiadku.Enabled = Me.Enabled
        Me.BImageComboBoxStlpec.Enabled = Me.Enabled
        Me.BImageComboBoxUplatnit.Enabled = Me.Enabled

        Me.BLookUpEditFunkcia.Enabled = Me.Enabled
        Me.BLookUpEditNapocet.Enabled = Me.Enabled
    End Sub

    Private Sub EditDphVykazDefiniciaDetail_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        EnableDisable()
    End Sub

    Private Sub BButtonEditUcet_Validating(sender As Object, e As ComponentModel.CancelEventArgs) Handles BButtonEditUcet.Validating
        NastavPopis()
    End Sub

    Private Sub NastavPopis()
        ' Until the form reports Loaded, nothing is written. An account value takes precedence.
        ' For example, account 311 gives "Sumarizácia účt.skupiny 311". With no account and rows 5
        ' and 12 it gives "Sumarizácia riadkov 5 až 12". With only one bound filled, Popis stays
        ' as it was.
        If Me.Loaded Then
            If DataSpolFun.MaHodnotu(Me.BButtonEditUcet.EditValue) Then
                Me.BTextEditPopis.EditValue = "Sumarizácia účt.skupiny " & Me.BButtonEditUcet.EditValue.ToString
            ElseIf DataSpolFun.MaHodnotu(Me.BCalcEditOdRiadku.EditValue) And DataSpolFun.MaHodnotu(Me.BCalcEditDoRiadku.EditValue) Then
                Me.BTextEditPopis.EditValue = String.Format("Sumarizácia riadkov {0} až {1}", Me.BCalcEditOdRiadku.EditValue, Me.BCalcEditDoRiadku.EditValue)
            End If
        End If
    End Sub

    Private Sub BCalcEditDoRiadku_Validating(sender As Object, e As ComponentModel.CancelEventArgs) Handles BCalcEditDoRiadku.Validating, BCalcEditOdRiadku.Validating
        NastavPopis()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BCheckEditManualne_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditManualne.CheckedChanged
        ' BeginInvoke runs EnableDisable after the CheckedChanged handler has returned.
        Me.BeginInvoke(New EditUctZavDefiniciaDetail.Delegat(AddressOf EnableDisable))
    End Sub
End Class
End Namespace
