' Edit form for a Data.tDphSadzba record. It binds the two enum combos, both date editors and the
' percent editor to the edited object, then sets which inputs are enabled from the chosen TypDph.
' The two Nastav routines run once from the parameterized constructor and again, queued, each time
' the type combo changes. Each routine first commits pending binding edits so it reads the current
' value.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports System.Windows.Forms 
Public Class EditDphSadzba
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private Delegate Sub InvokeDelegate()

    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Must follow InitializeComponent because it binds and toggles the editors the designer
        ' creates.
        InitProperties()
    End Sub


    Public ReadOnly Property EditObjectSadzba As Data.tDphSadzba
        Get
            ' The base EditObject is implicitly converted on return, so any object that is not a
            ' tDphSadzba raises a cast exception here.
            Return EditObject
        End Get
    End Property

    Private Sub InitProperties()
        BindImageComboBoxEditEnum(BLookUpEditDphTyp, GetType(Data.eDphTyp), Data.tDphSadzba.Fields.TypDph.PropertyName, False)
        BindImageComboBoxEditEnum(BLookUpEditDphUroven, GetType(Data.eDphUroven), Data.tDphSadzba.Fields.Uroven.PropertyName, False)
        BindXpoTextEdit(BDateEditPlatnostDo, Data.tDphSadzba.Fields.PlatnostDo.PropertyName)
        BindXpoTextEdit(BDateEditPlatnostOd, Data.tDphSadzba.Fields.PlatnostOd.PropertyName)
        BindXpoTextEdit(BCalcEditPercento, "Percento")
        NastavPreNulovuSadzbu()
        NastavPreZnizenuSadzbu()
        InitPanels()
    End Sub


#Region "EVENTY"

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BLookUpEditDphTyp_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BLookUpEditDphTyp.EditValueChanged
        ' BeginInvoke queues both routines to run after this handler returns, so they act outside
        ' the combo's own change event.
        BeginInvoke(New InvokeDelegate(AddressOf NastavPreNulovuSadzbu))
        BeginInvoke(New InvokeDelegate(AddressOf NastavPreZnizenuSadzbu))
    End Sub


#End Region

#Region "PROTECTED"

#End Region

#Region "PRIVATE"

    Private Sub NastavPreNulovuSadzbu()
        ' Commits pending editor values into the bound object so TypDph below reflects the combo's
        ' selection.
        BindingContext(EditCollection).EndCurrentEdit()
        Dim bNulovaSadzba As Boolean = EditObjectSadzba.TypDph = Data.eDphTyp.Nulová
        If bNulovaSadzba Then

            ' For Nulová the percent and both validity dates are forced to fixed values. The type
            ' combo is then locked, except in Delete mode.
            EditObjectSadzba.Percento = 0D

            EditObjectSadzba.PlatnostOd = New DateTime(1996, 1, 1)
            EditObjectSadzba.PlatnostDo = New DateTime(9999, 9, 9)

            If MyBase.EditMod <> EditDetailMode.Delete Then
                BLookUpEditDphTyp.Enabled = False
            End If
        End If
        BCalcEditPercento.Enabled = Not bNulovaSadzba
        BDateEditPlatnostOd.Enabled = Not bNulovaSadzba
        BDateEditPlatnostDo.Enabled = Not bNulovaSadzba
    End Sub


    Private Sub NastavPreZnizenuSadzbu()
        BindingContext(EditCollection).EndCurrentEdit()
        Dim bZnizenaSadzba As Boolean = EditObjectSadzba.TypDph = Data.eDphTyp.Znížená
        If bZnizenaSadzba Then
            ' Only Znížená enables this layout item. Like Nulová, it locks the type combo outside
            ' Delete mode.
            LayDphUroven.Enabled = True
            If MyBase.EditMod <> EditDetailMode.Delete Then
                BLookUpEditDphTyp.Enabled = False
            End If
        Else
            LayDphUroven.Enabled = False

        End If

    End Sub
#End Region

End Class
