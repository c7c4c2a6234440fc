' Implements a button editor that fills in e-mail addresses. The addresses are picked from a grid
' of communication numbers that belong to the organization chosen in a linked lookup editor. Init
' has to run once the control sits on its form. Init links the host form, its edit mode and
' collection, and the organization editor, and the form's Shown event and the organization
' editor's EditValueChanged event then drive the rest. Each pick from the grid is appended to the
' current text with a semicolon separator. The selection dialog opens from the ellipsis button or
' from F3.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


<System.ComponentModel.ToolboxItem(True)> _
<ToolboxBitmap(GetType(DevExpress.XtraEditors.ButtonEdit))> _
Public Class bButtonEditMail
    Inherits bButtonEdit

    ''' <summary>
    ''' Rebuilt by NastavCriteria right before each selection dialog opens, so it always follows the
    ''' organization selected at that moment.
    ''' </summary>
    Public criteriaOperator As DevExpress.Data.Filtering.CriteriaOperator
    Public NewButton As DevExpress.XtraEditors.Controls.EditorButton = New DevExpress.XtraEditors.Controls.EditorButton
    ''' <summary>
    ''' Blocks only the F3 route into the selection dialog. The ellipsis click handler does not read
    ''' this flag.
    ''' </summary>
    Public Property VypniTriBodkyTlacitka As Boolean = False

    ''' <summary>
    ''' Declared WithEvents so that assigning it in Init attaches the EditValueChanged handler
    ''' further down.
    ''' </summary>
    Public WithEvents BSearchLookUpEditOrganizacia As bSearchLookUpEditLinq
    Public WithEvents EditForm As bXtraForm

    Public Delegate Sub InvokeDelegate()

    ''' <summary>
    ''' Returns Nothing until Init has supplied the organization editor. OtvorVyber and ZmenKurz
    ''' treat Nothing as a reason to do nothing.
    ''' </summary>
    ReadOnly Property Organizacia As tOrganizacia
        Get
            If BSearchLookUpEditOrganizacia IsNot Nothing Then
                Return CType(BSearchLookUpEditOrganizacia.EditValueObject, tOrganizacia)
            Else
                Return Nothing
            End If
        End Get
    End Property
    ReadOnly Property EditAplikaciaWin As AplikaciaWin
        Get
            ' Reads EditForm directly, so it is only usable after Init has found the host form.
            Return EditForm.AplikaciaWin
        End Get
    End Property

    ReadOnly Property EditAplikaciaData As AplikaciaDataEcosun
        Get
            Return CType(EditForm?.AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property


    Private bEditMod As EditMod
    Private EditCollection As XPCollectionSun

    Public Sub New()
        MyBase.New()
        Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

        ' Every button of the editor raises ButtonClick, so the handler itself has to filter for
        ' the ellipsis kind.
        AddHandler Properties.ButtonClick, New ButtonPressedEventHandler(AddressOf Me.BLookUp_Vyber_Click)

    End Sub

    Private Sub AddButons()
        If Not Systemove.IsDesignMode() Then
            Me.NewButton.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis
            Me.NewButton.Visible = True
            Me.NewButton.Enabled = True

            Me.Properties.Buttons.Add(Me.NewButton)

        End If
    End Sub


    Sub BLookUp_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp

        If e.KeyCode = Keys.F3 Then
            If Not VypniTriBodkyTlacitka Then
                OtvorVyber(sender)
            End If


        End If
    End Sub
    Overridable Sub BLookUp_Vyber_Click(sender As Object, e As ButtonPressedEventArgs)


        ' Read-only editors ignore the ellipsis click.
        If e.Button.Kind = ButtonPredefines.Ellipsis And Not Me.Properties.ReadOnly Then
            OtvorVyber(sender)
        End If

    End Sub

    Public Sub OtvorVyber(sender As Object)
        If Me.Organizacia Is Nothing Then Exit Sub
        Dim aDataPole As Object() = Nothing
        Dim lFormParam As New GridFormParametre
        lFormParam.RezimFormu = eFormRezim.vyber
        NastavCriteria()
        lFormParam.Criteria = criteriaOperator
        lFormParam.VolajuciPrvok = Me
        Dim GridForm As New GridVyberMail(Me.EditAplikaciaWin, lFormParam)
        If GridForm.ShowDialog() = DialogResult.OK Then
            If GridForm.GridPanel.VybranyObject IsNot Nothing Then
                If Me.EditValue IsNot Nothing AndAlso Me.EditValue.ToString.IsNotEmpty Then
                    Me.EditValue = Me.EditValue & ";" & CType(GridForm.GridPanel.VybranyObject, tKomunikacneCislo).Cislo
                Else
                    Me.EditValue = CType(GridForm.GridPanel.VybranyObject, tKomunikacneCislo).Cislo
                End If

            End If

        End If
    End Sub

    Private Function NastavCriteria()


        ' Limits the grid to numbers of the selected organization whose type ID is 4. It
        ' dereferences Organizacia, so callers must make sure an organization is selected first.
        criteriaOperator = CriteriaOperator.Parse("Organizacia.Oid = ? and TypCisla.TypID= ?", Organizacia.Oid, 4)

    End Function

    ''' <summary>
    ''' Must be called after the control is placed on a form, because FindForm is used. A
    ''' _frmEditDetail host supplies its edit mode and bound collection. Any other host is treated
    ''' as new and leaves the collection empty.
    ''' </summary>
    Public Sub Init(pBSearchLookUpEditOrganizacia As bSearchLookUpEditLinq)
        Me.EditForm = CType(Me.FindForm(), bXtraForm)
        If TypeOf Me.EditForm Is _frmEditDetail Then
            bEditMod = CType(EditForm, _frmEditDetail).EditMod
            EditCollection = CType(EditForm, _frmEditDetail).EditCollection
        Else
            bEditMod = EditMod.Nove
        End If
        Me.BSearchLookUpEditOrganizacia = pBSearchLookUpEditOrganizacia
    End Sub

    ''' <summary>
    ''' Once the form has loaded, commits the pending edit on the current item of the bound
    ''' collection through the form's BindingContext, so that values typed so far reach the data
    ''' object.
    ''' </summary>
    Public Sub ZmenKurz()
        If Me.Organizacia Is Nothing Then Exit Sub

        If EditForm.Loaded Then
            If EditCollection IsNot Nothing Then
                EditForm.BindingContext(EditCollection).EndCurrentEdit()
            End If

        End If
    End Sub

    Private Sub EditForm_Shown(sender As Object, e As EventArgs) Handles EditForm.Shown

        ' New records commit the current edit when the form appears. Edited records only prepare
        ' the criteria, and only if an organization is already chosen.
        If bEditMod = EditMod.Nove Then
            ZmenKurz()

        End If

        If bEditMod = EditMod.Edit Then
            If DataSpolFun.MaHodnotu(Me.BSearchLookUpEditOrganizacia.EditValue) Then
                NastavCriteria()
            End If

        End If
    End Sub

    Private Sub bButtonEditMail_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If Me.IsDisposed Then
            Return
        End If
        ' Removing with a fresh delegate works because VB matches delegates by target and method.
        RemoveHandler Properties.ButtonClick, New DevExpress.XtraEditors.Controls.ButtonPressedEventHandler(AddressOf Me.BLookUp_Vyber_Click)


        If NewButton IsNot Nothing Then
            NewButton.Dispose()
        End If

        BSearchLookUpEditOrganizacia = Nothing
        criteriaOperator = Nothing
        EditForm = Nothing
        EditCollection = Nothing
    End Sub


    ''' <summary>
    ''' Reacts only after the form has loaded, so initial data binding does not trigger it.
    ''' </summary>
    Private Sub BSearchLookUpEditOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditOrganizacia.EditValueChanged

        If Me.EditForm.Loaded Then

            If IsNothing(BSearchLookUpEditOrganizacia) Then
                Exit Sub
            End If

            If IsNothing(BSearchLookUpEditOrganizacia.Properties.DataSource) Then
                Exit Sub
            End If

            ' With an organization chosen, its value is written through the editor's first data
            ' binding right away. Clearing the organization also clears the e-mail text. The first
            ' binding must exist for the write to work.
            If DataSpolFun.MaHodnotu(BSearchLookUpEditOrganizacia.EditValue) Then
                CType(BSearchLookUpEditOrganizacia, DevExpress.XtraEditors.BaseEdit).DataBindings(0).WriteValue()

            Else
                Me.EditValue = Nothing
            End If

        End If
    End Sub
End Class
