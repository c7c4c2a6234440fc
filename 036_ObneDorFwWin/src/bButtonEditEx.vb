' A button edit that lets the user pick a record from a grid dialog and shows one member of that
' record as its own edit value. SetParams must be called first with the persistent type, the
' member path to display and an optional filter; while no type is set, the picker does nothing.
' Pressing F3, or clicking a button of the Close kind, opens the dialog with a new unit of work
' built from the application found two parents above the sender. On OK the chosen object is kept
' in Vyber and its member is copied into EditValue.
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
#If Not ERPVyrobaStudioServer Then
#End If

''' <summary>
''' Buton edit s tlackidlom pre vyber z gridu
''' </summary>
<ToolboxBitmap(GetType(DevExpress.XtraEditors.ButtonEdit))> <Global.System.ComponentModel.ToolboxItem(True)>
Public Class bButtonEditEx
    Inherits bButtonEdit

    Protected Table As Type
    Protected Column As String
    Protected Criteria As DevExpress.Data.Filtering.CriteriaOperator

    ''' <summary>
    ''' Holds the last chosen object; a cancelled dialog exits before this is reassigned, so the
    ''' earlier choice stays.
    ''' </summary>
    Public Vyber As XPObjectObneDor = Nothing
    ''' <summary>
    ''' Optional form type used instead of frmVyberZGridu; it is created through a constructor
    ''' taking the same six arguments that are passed below.
    ''' </summary>
    Public VyberForm As Type
    Public Sub New()
        MyBase.New()
        If ObneDor.Fw.Base.Systemove.IsDesignMode = False Then
            Me.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
            Me.Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl()
            Me.Properties.AppearanceFocused.Options.UseBackColor = ObneDor.Fw.Base.AplikaciaBase.PouzitFarbuAktivnyPrvok
        End If
    End Sub

    Sub SetParams(in_Table As Type, in_Column As String, Optional in_CriteriaOperator As DevExpress.Data.Filtering.CriteriaOperator = Nothing)
        Table = in_Table
        Column = in_Column
        Criteria = in_CriteriaOperator
    End Sub

    Sub BLookUp_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        ' F3 opens the same picker as the button.
        If e.KeyCode = Keys.F3 Then OtvorVyber(sender)
    End Sub

    Private Sub BButtonEditEx_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles MyBase.ButtonClick
        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Close Then OtvorVyber(sender)
    End Sub
    Protected Overridable Sub OtvorVyber(sender As Object)
        If Table Is Nothing Then Exit Sub

        Dim App As AplikaciaWin
        App = Nothing
        ' The application is read late-bound from the control two levels above the sender, because
        ' sender is typed Object.
        If IsNothing(sender.Parent) = False AndAlso IsNothing(Parent.Parent) = False Then
            If IsNothing(sender.Parent.Parent.AplikaciaWin) = False Then
                App = sender.Parent.Parent.AplikaciaWin
            End If
        End If
        Dim uow As UnitOfWorkSun
        Dim xp As XPCollectionSun = New XPCollectionSun(Table)


        ' The unit of work type comes from the shared application data and is constructed with
        ' that application data as its only argument.
        uow = CType(Activator.CreateInstance(App.AplikaciaData.SpolocneAppData.TypUow, {App.AplikaciaData}), UnitOfWorkSun)

        Dim spGrid As bXtraForm


        Dim VyberGridType As Type = Nothing
        Dim VyberGridTypeSet As Boolean = False
        VyberGridTypeSet = True
        If VyberForm IsNot Nothing Then
            spGrid = Activator.CreateInstance(VyberForm, {Table, uow, App, Criteria, Nothing, False})
        Else
            spGrid = New frmVyberZGridu(Table, uow, App, Criteria, Nothing, 0D)
        End If


        Dim dr As DialogResult = spGrid.ShowDialog()
        If dr <> DialogResult.OK Then
            spGrid.Dispose()
            Exit Sub
        End If

        ' When the grid used the same year as this unit of work, the object is reloaded by its Oid
        ' into the local unit of work; otherwise the grid's own object is kept.
        If spGrid.GridPanel.oAplikaciaData.Rok = uow.AplikaciaData.Rok Then
            Vyber = uow.GetObjectByKey(Table, spGrid.GridPanel.VybranyObject.Oid)
        Else
            Vyber = spGrid.GridPanel.VybranyObject
        End If
        ' Column is resolved as a member path on the chosen object, and the resulting value
        ' becomes the edit value.
        If Vyber IsNot Nothing Then Me.EditValue = DataSpolFun.GetNestedMemberValue(Vyber, Column)

        spGrid.Dispose()

    End Sub


End Class
