' Extends an MRU editor with an ellipsis button that opens a grid selection dialog, also reachable
' with F3. SetParams must be called first to give the object type, the member to copy and an
' optional filter. While no type is set, the selection does nothing. The chosen object is loaded
' in a fresh unit of work, kept in Vyber, and the value of the given member, possibly a nested
' path, becomes the editor's value.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraFilterEditor
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<System.Drawing.ToolboxBitmap(GetType(MRUEdit))>
<ComponentModel.ToolboxItem(True)>
Public Class bMRUEditEx
    Inherits bMRUEdit

    ''' <summary>
    ''' Set only through SetParams and read by OtvorVyber.
    ''' </summary>
    Private Table As System.Type
    Private Column As String
    Private Criteria As DevExpress.Data.Filtering.CriteriaOperator
    ''' <summary>
    ''' Holds the last chosen object. A cancelled dialog leaves the previous choice in place.
    ''' </summary>
    Public Vyber As XPObjectObneDor = Nothing
    Public NewButton As EditorButton = New EditorButton

    Public Sub New()
        MyBase.new()

    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        If Not Systemove.IsDesignMode Then
            AddButons()
            SpolFun.SetReadonlyColors(Me, False)
        End If
    End Sub

    ''' <summary>
    ''' Called from OnCreateControl, so the button is added once per control creation.
    ''' </summary>
    Private Sub AddButons()
        If Not Systemove.IsDesignMode Then
            NewButton.Kind = ButtonPredefines.Ellipsis
            NewButton.Tag = "..."
            NewButton.Visible = True
            NewButton.Enabled = True
            Me.Properties.Buttons.Add(NewButton)
        End If
    End Sub

    Sub SetParams(in_Table As System.Type, in_Column As String, Optional in_CriteriaOperator As DevExpress.Data.Filtering.CriteriaOperator = Nothing)
        Table = in_Table
        Column = in_Column
        Criteria = in_CriteriaOperator
    End Sub

    Sub BLookUp_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F3 Then
            OtvorVyber(sender)
        End If
    End Sub

    Private Sub BButtonEditEx_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles Me.ButtonClick
        ' Any ellipsis-kind button opens the selection, not only NewButton.
        If e.Button.Kind = ButtonPredefines.Ellipsis Then
            OtvorVyber(sender)
        End If
    End Sub

    ''' <summary>
    ''' The application is taken from the sender's grandparent control through late binding. Its
    ''' shared data names the unit-of-work type, which is constructed with the application data as
    ''' its single argument.
    ''' </summary>
    Private Sub OtvorVyber(sender As Object)
        If Table Is Nothing Then Exit Sub
        Dim aplikacia As AplikaciaWin = Nothing
        If Not IsNothing(sender.Parent) AndAlso Not IsNothing(Me.Parent.Parent) AndAlso Not IsNothing(sender.Parent.Parent.AplikaciaWin) Then
            aplikacia = sender.Parent.Parent.AplikaciaWin
        End If
        Dim xpCollection As New XPCollectionSun(Table)
        Dim localuow As UnitOfWorkSun = CType(Activator.CreateInstance(aplikacia.AplikaciaData.SpolocneAppData.TypUow, New Object() {aplikacia.AplikaciaData}), UnitOfWorkSun)
        Dim newdet As bXtraForm
        Dim tb As Type = Nothing
        Dim vybprazdny As Boolean = False
        vybprazdny = True
        newdet = New frmVyberZGridu(Table, localuow, aplikacia, Criteria, Nothing, 0)
        Dim dr As DialogResult = newdet.ShowDialog()
        If dr = DialogResult.OK Then
            ' The selected grid object is looked up again by Oid in localuow. The assigned value
            ' is read from Column, which may be a nested member path.
            Vyber = CType(localuow.GetObjectByKey(Table, CType(newdet.GridPanel.VybranyObject, XPObjectObneDor).Oid), XPObjectObneDor)
            If Not Vyber Is Nothing Then
                Me.EditValue = DataSpolFun.GetNestedMemberValue(Vyber, Column)
            End If
        Else
        End If

        ' The dialog is disposed whether it returned OK or not.
        newdet.Dispose()

    End Sub

End Class
