' Editor that opens the detail edit form of the object referenced by one member of a persistent
' object; F3 or a Minus-kind button triggers it. SetParams must run first to supply the owning
' object and the member name. Until then, and whenever the member holds no XPObjectObneDor,
' nothing opens. The form type comes from SpolFun.GetEditForm, and the form is built with
' Activator from one EditDetailParametre set for editing with commit.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<ToolboxItem(True), ToolboxBitmap(GetType(ButtonEdit))>
Public Class bButtonEditOtvor
    Inherits bButtonEdit

    Private EditObject As XPObjectObneDor
    Private Member As String

    Public Sub New()
        MyBase.New()

        If Systemove.IsDesignMode Then Exit Sub

        Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard

        Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl()
        Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
    End Sub

    ''' <param name="lEditObject">objekt</param>
    ''' <param name="lMember">stlpec</param>
    Public Sub SetParams(lEditObject As XPObjectObneDor, lMember As String)
        EditObject = lEditObject
        Member = lMember
    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()

        If Properties.Buttons.Count > 0 Then
            ' Only the first button is retyped to Minus, which is the kind the click handler
            ' reacts to.
            Properties.Buttons(0).Kind = ButtonPredefines.Minus
        End If
    End Sub

    Public Sub BLookUp_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F3 Then
            OtvorVyber(sender)
        End If
    End Sub

    Private Sub BButtonEditEx_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles Me.ButtonClick
        If e.Button.Kind = ButtonPredefines.Minus Then
            OtvorVyber(sender)
        End If
    End Sub

    Private Sub OtvorVyber(sender As Object)

        ' Nothing opens until SetParams has run, or when the member is empty or not an
        ' XPObjectObneDor.
        If EditObject Is Nothing Then Exit Sub
        Dim lObjektOtvor As XPObjectObneDor = TryCast(EditObject.GetMemberValue(Member), XPObjectObneDor)
        If lObjektOtvor Is Nothing Then Exit Sub

        Dim lAplikaciaWin As AplikaciaWin = Nothing

        ' sender is read late-bound, so the application object is taken from AplikaciaWin on the
        ' control's grandparent container.
        If Not IsNothing(sender.Parent) AndAlso Not IsNothing(Parent.Parent) AndAlso Not IsNothing(sender.Parent.Parent.AplikaciaWin) Then
            lAplikaciaWin = sender.Parent.Parent.AplikaciaWin
        End If

        ' The unit of work type is read from SpolocneAppData.TypUow and constructed with the
        ' AplikaciaData as its argument.
        Dim uow As UnitOfWorkSun = CType(Activator.CreateInstance(lAplikaciaWin.AplikaciaData.SpolocneAppData.TypUow, lAplikaciaWin.AplikaciaData), UnitOfWorkSun)

        Dim ParElement As EditDetailParametre
        Dim frmEditDetail As _frmEditDetail

        Dim typEDL As Type = SpolFun.GetEditForm(uow, lObjektOtvor.GetType)
        ParElement = New EditDetailParametre()

        Dim lParams As Object() = Nothing
        ParElement.EditMod = EditMod.Oprava
        ParElement.EditObject = lObjektOtvor
        ParElement.Commit = True
        ParElement.AplikaciaWin = lAplikaciaWin

        ExtensionsArray.Add(Of Object)(lParams, ParElement)

        ' Activator picks typEDL's constructor by the contents of lParams, so the edit form needs
        ' a constructor that takes one EditDetailParametre.
        frmEditDetail = CType(Activator.CreateInstance(typEDL, lParams), _frmEditDetail)
        frmEditDetail.ShowDialog()
    End Sub
End Class
