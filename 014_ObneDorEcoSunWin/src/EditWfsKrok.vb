' Edit form for one workflow step (tWfsKrok) held in the base form's EditObject. The parameterised
' constructor binds the step's fields and its Ukony child grid to editors. Load hides the text
' groups, shows the workflow's attachments and sets the header. Two menu actions run a step
' method, commit the step's unit of work and close the form.
Option Explicit On
Option Strict On
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraBars
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditWfsKrok

    ''' <summary>
    ''' Skips InitProperties, so no fields are bound and WfsKrok is never read.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
    End Sub

    Public ReadOnly Property WfsKrok As tWfsKrok
        Get
            ' CType throws InvalidCastException if EditObject holds another type.
            Return CType(EditObject, tWfsKrok)
        End Get
    End Property

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        InitProperties()

        ' In other modes the Fnc submenu keeps its designer visibility.
        If Systemove.VyvojarskyMod Or Systemove.ServisnyMod Then
            BarSubItemFnc.Visibility = BarItemVisibility.Always
        End If
    End Sub

#Region "Initialize"
    Private Sub InitProperties()
        ' DefiniciaKrok is read without a Nothing check, so every edited step needs a definition.
        bButtonEditOtvorDefKroku.EditValue = $"({WfsKrok.DefiniciaKrok.Krok}) {WfsKrok.DefiniciaKrok.Nazov}"
        bButtonEditOtvorDefKroku.SetParams(WfsKrok, NameOf(WfsKrok.DefiniciaKrok))
        ' With no previous step the previous-step editor stays empty and gets no parameters.
        If WfsKrok.ZKroku IsNot Nothing Then
            BButtonEditOtvorPredošlyKrok.EditValue = $"({WfsKrok.ZKroku.DefiniciaKrok.Krok}) {WfsKrok.ZKroku.PoradieKroku}.{WfsKrok.ZKroku.DefiniciaKrok.Nazov}"
            BButtonEditOtvorPredošlyKrok.SetParams(WfsKrok, NameOf(WfsKrok.ZKroku))
        End If

        BindXpoTextEdit(BCalcEditPoradieKroku, NameOf(WfsKrok.PoradieKroku))
        ' Assigned as a value rather than bound like the neighbouring fields.
        BTextEditWfsPopis.EditValue = WfsKrok.Wfs.Popis
        BindXpoDateEdit(BDateEditVytvorene, NameOf(WfsKrok.Vytvorene))
        ' The "Ukoncene" editor is bound to the Datum property.
        BindXpoDateEdit(BDateEditUkoncene, NameOf(WfsKrok.Datum))
        BindXpoTextEdit(BCalcEditPocetZamietnuti, NameOf(WfsKrok.PocetZamietnuti))
        BindXpoTextEdit(BCalcEditPocetSchvaleni, NameOf(WfsKrok.PocetSchvaleni))
        BindXpoCheckEdit(BCheckEditUkonceny, NameOf(WfsKrok.Ukonceny))

        BindXpoTextEdit(BMemoEditTextReakcii, NameOf(WfsKrok.TextReakciiKroku))
        BindXpoTextEdit(BMemoEditTextKroku, NameOf(WfsKrok.TextKroku))
        BindXpoTextEdit(BMemoEditTextpredoslychKrokov, NameOf(WfsKrok.TextPredoslychKrokov))
        BindXpoTextEdit(BMemoEditTextEmailov, NameOf(WfsKrok.TextMailov))

        BindImageComboBoxEditEnum(BImageComboBoxStav, GetType(eWfsStav), NameOf(WfsKrok.Stav), False)
        uPanelGrid.SetImageComboPicturesInColumnEnum(GetType(eWfsStav), BImageComboBoxStav, New String() {"prior0", "Action_Grant", "Action_Deny", "pause"}, Nothing)
        ' Ukony rows open in EditWfsUkony as child edits of this step.
        UPanelGridUkony.InitAsChildEdit(EditObject, NameOf(WfsKrok.Ukony), GetType(EditWfsUkony), AplikaciaWin, True, Nothing, True)
        InitPanels()
    End Sub
#End Region

    Private Sub EditHS_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Only in EDIT mode does a finished step lose the generate button.
        If EditMod = Fw.Win.EditMod.EDIT Then
            If WfsKrok.Ukonceny Then
                BarButtonItemGenerujUkony.Enabled = False
            End If
        End If
        ' The groups start hidden, and only the show-texts button makes them visible again.
        NastavGrupyTextov(LayoutVisibility.Never)
        UPanelPdf1.ZapniPreNoveSchvalovanie(WfsKrok.Wfs.Prilohy, Nothing, False)
        lblHlavicka.Text = WfsKrok.Wfs.Hlavicka
    End Sub

    'HANDLE MENU

    Private Sub BarButtonItemGenerujUkony_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemGenerujUkony.ItemClick
        WfsKrok.GenerujUkony()
        ' Committing before Close keeps the generated actions when the form closes.
        WfsKrok.Uow.CommitChanges()
        Close()
    End Sub

    Private Sub BarButtonItemDalej_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDalej.ItemClick
        WfsKrok.PrepocitajStavReakcii(True, True)
        WfsKrok.Uow.CommitChanges()
        Close()
    End Sub

    Private Sub BarButtonItemZobrazitTexty_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZobrazitTexty.ItemClick
        NastavGrupyTextov(LayoutVisibility.Always)
    End Sub

    Private Sub NastavGrupyTextov(visibility As LayoutVisibility)
        grpTextyReakcii.Visibility = visibility
        grpStavKroku.Visibility = visibility
        grpPriebehMailov.Visibility = visibility
        grpPredKrok.Visibility = visibility
    End Sub
End Class
