' Provides a lookup editor for a reference member of a persistent object. The member named by
' KtoJeHlavnyOdkaz on oEditObject points at an object of type KtoJeTypDat, and that object's
' member KtoJeHlavnyStlpec holds the shown text. BindProperties must run before any handler, since
' all of them read the names, type and edit object it stores. Typed text, validation and the plus
' and minus buttons create, rename or delete objects in the bound collection, after which
' NastavEnabledTlacitka sets the buttons by item count. The novy_Z flag marks a change made by the
' code itself.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<ToolboxBitmap(GetType(LookUpEdit)), ToolboxItem(True)> _
Public Class bLookUpEditButton
    Inherits bLookUpEditBase

    Public PlusButton1 As New EditorButton
    Public MinusButton1 As New EditorButton
    Public ComboButton1 As New EditorButton
    ''' <summary>
    ''' Set when this code creates or removes the referenced object; the next edit-value change
    ''' clears it instead of writing Text into the previous object.
    ''' </summary>
    Dim novy_Z As Boolean = False


    ''' <summary>
    ''' Member name on oEditObject holding the edited reference, accessed through GetMemberValue and
    ''' SetMemberValue.
    ''' </summary>
    Private KtoJeHlavnyOdkaz As String          '"Nazov_Odkazatu"
    ''' <summary>
    ''' Member name on the referenced object holding its display text.
    ''' </summary>
    Private KtoJeHlavnyStlpec As String          '"NazovStlpca"
    ''' <summary>
    ''' Instantiated with oEditObject.Session as the single constructor argument whenever a new
    ''' referenced object is needed.
    ''' </summary>
    Private KtoJeTypDat As Type

    Public oEditObject As XPObjectObneDor
    Dim odatasource As XPCollectionSun
    Public Sub New()
        ' In design mode no runtime buttons are added.
        If Systemove.IsDesignMode Then Return

        ComboButton1.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo
        ComboButton1.Visible = True
        ComboButton1.Enabled = True

        Me.Properties.Buttons.Add(ComboButton1)
        ' When only the combo button exists, this adds plus at index 1 and minus at index 2, the
        ' positions the rest of the class addresses.
        PridajTlacitakAkNieSu()

    End Sub

    Public Sub BindProperties(ByVal lKtoJeHlavnyOdkaz As String, ByVal lKtoJeHlavnyStlpec As String, ByVal ldatasource As XPCollectionSun, ByVal lKtoJeTypDat As Type, ByVal lEditCollection As Object, ByVal lEditObject As XPObjectObneDor)

        '1. novomac
        '2. LookUpEdit ma len jeden riadok = riadok trvalej polozky

        KtoJeHlavnyOdkaz = lKtoJeHlavnyOdkaz
        ' The fields must be stored first, because BindPropertiesExtracted uses the type, edit
        ' object and member name to create a first item.
        KtoJeHlavnyStlpec = lKtoJeHlavnyStlpec
        oEditObject = lEditObject
        KtoJeTypDat = lKtoJeTypDat

        BindPropertiesExtracted(ldatasource)

        odatasource = ldatasource

        ' Binding runs last, once the collection holds at least one item.
        SpolFun.BindXpoLookup(Me, KtoJeHlavnyStlpec, ldatasource, KtoJeHlavnyOdkaz & "!", {KtoJeHlavnyStlpec}, lEditCollection, 0)
    End Sub

    Private Sub BindPropertiesExtracted(ByVal ldatasource As XPCollectionSun)

        ' An empty collection gets one blank object that oEditObject is pointed at, so there is
        ' always an item to type a name into; all three buttons stay disabled until
        ' NastavEnabledTlacitka next runs.
        If ldatasource.Count = 0 Then
            Dim NovyObjekt As XPObjectObneDor = CType(Activator.CreateInstance(KtoJeTypDat, oEditObject.Session), XPObjectObneDor)
            Dim Poz As Integer = ldatasource.Add(NovyObjekt)
            novy_Z = True
            oEditObject.SetMemberValue(KtoJeHlavnyOdkaz, CType(ldatasource(Poz), XPObjectObneDor))
            PridajTlacitakAkNieSu()

            CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(0).Enabled = False
            CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(1).Enabled = False
            CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(2).Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' With 0 items only plus is enabled. Otherwise minus is on, select is on only for 2 or more
    ''' items, and plus needs a non-null EditValue. For example, 1 item with a selected value gives
    ''' select off, plus on, minus on.
    ''' </summary>
    Private Sub NastavEnabledTlacitka()
        If CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource Is Nothing Then Return
        Dim Pocet As Integer = CType(CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollectionSun).Count

        If Pocet = 0 Then
            CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(2).Enabled = False 'minus
            CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(0).Enabled = False 'select
            CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(1).Enabled = True 'plus
        Else
            ' The count checks keep the index access in range when plus and minus were not added.
            If Not CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Count < 3 Then
                CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(2).Enabled = True 'minus
            End If

            If Pocet = 1 Then
                CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(0).Enabled = False 'select
            Else
                CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(0).Enabled = True 'select
            End If

            If Not CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Count < 2 Then
                If Me.EditValue Is Nothing Then
                    CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(1).Enabled = False 'plus
                Else
                    CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(1).Enabled = True 'plus
                End If
            End If
        End If

    End Sub
    Private Sub PridajTlacitakAkNieSu()
        ' Adding only when exactly one button exists keeps the constructor,
        ' BindPropertiesExtracted and OnCreateControl from adding the pair twice.
        If CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Count = 1 Then

            'PlusButton1
            PlusButton1.Kind = ButtonPredefines.Plus
            PlusButton1.Visible = True
            PlusButton1.Enabled = True
            CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(PlusButton1)

            'MinusButton1
            MinusButton1.Kind = ButtonPredefines.Minus
            MinusButton1.Visible = True
            MinusButton1.Enabled = True
            CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.Add(MinusButton1)

        End If
    End Sub
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        If Not Systemove.IsDesignMode Then

            Me.Properties.TextEditStyle = TextEditStyles.Standard

            'Pri tlacidielkach ine tooltipy ak hinty
            CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(0).Caption = "C"
            PridajTlacitakAkNieSu()
            CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(1).Caption = "P"
            CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(2).Caption = "M"

            CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(0).IsDefaultButton = True  'Select()

            CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(0).Shortcut = New KeyShortcut(Keys.Back Or Keys.Control Or Keys.Space)
            ' The tooltip is a resource format string filled with the button's shortcut.
            CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(0).ToolTip = String.Format(My.Resources.Výber_0, CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(0).Shortcut)

            CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(1).Shortcut = New KeyShortcut(Keys.Control Or Keys.Space)
            CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(1).ToolTip = String.Format(My.Resources.Pridať_0, CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(1).Shortcut)


            CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(2).Shortcut = New KeyShortcut(Keys.Back Or Keys.Control Or Keys.Space Or Keys.MButton Or Keys.RButton)
            CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(2).ToolTip = String.Format(My.Resources.Vymazať_0, CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(2).Shortcut)
        End If

        ' These settings apply in design mode too; ProcessNewValue ignores a display value equal
        ' to this NullText, so entering "-" never creates or renames an object.
        Me.Properties.NullText = "-"

        Me.Properties.SearchMode = SearchMode.OnlyInPopup

        Me.Properties.ImmediatePopup = False
        Me.Properties.AutoSearchColumnIndex = 2

        Me.Properties.TextEditStyle = TextEditStyles.Standard

        Me.Properties.Mask.AutoComplete = DevExpress.XtraEditors.Mask.AutoCompleteType.None

    End Sub

    ''' <summary>
    ''' MyBase.RaiseEditValueChanged is not called, so this routine takes the place of the base
    ''' class raising EditValueChanged.
    ''' </summary>
    Protected Overrides Sub RaiseEditValueChanged()
        BEANLookUpEdit1_EditValueChangedExtracted()
    End Sub

    Private Sub BEANLookUpEdit1_EditValueChangedExtracted()
        If Systemove.IsDesignMode Then Return
        ' Nothing happens when there is no previous value.
        If Me.OldEditValue Is Nothing Then Return

        If novy_Z = False Then
            If IsNullValue(Me.OldEditValue) = False Then
                If TypeOf (Me.OldEditValue) Is XPObjectObneDor Then
                    Dim LookUpObjekt As XPObjectObneDor = CType(Me.OldEditValue, XPObjectObneDor)

                    ' If the previous value is an object whose display member is still Nothing,
                    ' the typed Text is stored on it and the reference is kept on it, so the text
                    ' names the blank item instead of selecting another; the method exits without
                    ' refreshing the buttons.
                    If LookUpObjekt.GetMemberValue(KtoJeHlavnyStlpec) Is Nothing Then
                        LookUpObjekt.SetMemberValue(KtoJeHlavnyStlpec, Me.Text)
                        oEditObject.SetMemberValue(KtoJeHlavnyOdkaz, Me.OldEditValue)
                        Exit Sub
                    End If
                End If
            End If
        Else
            ' Consumes the flag set by a programmatic change, so that change skips the branch
            ' above.
            novy_Z = False
        End If

        ' The reference is written here only when the previous value was not an object and
        ' MaHodnotu reports a value in EditValue.
        If TypeOf (Me.OldEditValue) Is XPObjectObneDor = False Then
            If DataSpolFun.MaHodnotu(Me.EditValue) Then
                oEditObject.SetMemberValue(KtoJeHlavnyOdkaz, Me.EditValue)
            End If
        End If

        NastavEnabledTlacitka()
    End Sub
    Private Sub BEANLookUpEdit1_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.EditValueChanged
    End Sub
    Private Sub LookUpEdit1_ProcessNewValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles MyBase.ProcessNewValue
        If Systemove.IsDesignMode Then Return
        Dim Editor As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit = CType(sender, bLookUpEditButton).Properties
        ' Blank input and the null text are ignored, leaving the reference unchanged.
        If e.DisplayValue = Editor.NullText OrElse e.DisplayValue = String.Empty Then Exit Sub


        ' With no referenced object yet, a new one is created and added as the target; otherwise
        ' the text renames the object already referenced. For example, with item A selected,
        ' typing B changes A's display member to B instead of adding a second item.
        If oEditObject.GetMemberValue(KtoJeHlavnyOdkaz) Is Nothing Then
            Dim NovyObjekt As XPObjectObneDor = CType(Activator.CreateInstance(KtoJeTypDat, oEditObject.Session), XPObjectObneDor)
            Dim Poz As Integer = CType(CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollectionSun).Add(NovyObjekt)
            oEditObject.SetMemberValue(KtoJeHlavnyOdkaz, CType(CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollectionSun)(Poz))
        End If
        CType(oEditObject.GetMemberValue(KtoJeHlavnyOdkaz), XPObjectObneDor).SetMemberValue(KtoJeHlavnyStlpec, e.DisplayValue.ToString)

        e.Handled = True
        NastavEnabledTlacitka()
    End Sub
    Private Sub BEANLookUpEdit1_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles Me.ButtonClick
        ' Validation runs first, so the Validated handler can create or delete the referenced
        ' object before the button logic reads it.
        Me.DoValidate()
        Dim BaseEdit As bLookUpEditButton
        'plus
        If e.Button.Caption = "P" Then
            BaseEdit = CType(sender, bLookUpEditButton)
            BaseEdit.ClosePopup()

            Dim Z As Object
            Z = oEditObject.GetMemberValue(KtoJeHlavnyOdkaz)

            If Not Z Is Nothing Then
                Dim A As Object
                A = CType(Z, XPObjectObneDor).GetMemberValue(KtoJeHlavnyStlpec)
                If Not A Is Nothing Then
                    If Z Is Nothing OrElse String.IsNullOrEmpty(A.ToString()) = False Then

                        ' Set before EditValue is assigned below, so the resulting change clears
                        ' it instead of copying Text into the previous object.
                        novy_Z = True

                        Dim NovyZiak As XPObjectObneDor = CType(Activator.CreateInstance(KtoJeTypDat, oEditObject.Session), XPObjectObneDor)
                        Dim Poz As Integer = CType(CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollectionSun).Add(NovyZiak)

                        oEditObject.SetMemberValue(KtoJeHlavnyOdkaz, CType(CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollectionSun)(Poz))
                        Me.EditValue = oEditObject.GetMemberValue(KtoJeHlavnyOdkaz)

                        CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(1).Enabled = False
                        CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(0).Enabled = False
                        CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons(2).Enabled = False

                        CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = ""
                    End If
                End If
            End If
        End If

        'mínus
        If e.Button.Caption = "M" Then
            BaseEdit = CType(sender, bLookUpEditButton)
            BaseEdit.ClosePopup()

            If Not oEditObject.GetMemberValue(KtoJeHlavnyOdkaz) Is Nothing Then
                novy_Z = True
                If CType(CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollectionSun).Count > 1 Then
                    'ak je v zoznami viac ako jedna polozka
                    oEditObject.GetMemberValue(KtoJeHlavnyOdkaz).Delete()
                    ' Remove locates the item through the reference, which is re-pointed only
                    ' afterwards, so these steps must stay in this order.
                    CType(CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollectionSun).Remove(oEditObject.GetMemberValue(KtoJeHlavnyOdkaz))
                    oEditObject.SetMemberValue(KtoJeHlavnyOdkaz, CType(CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollectionSun)(0))
                    Me.EditValue = oEditObject.GetMemberValue(KtoJeHlavnyOdkaz)
                Else
                    oEditObject.GetMemberValue(KtoJeHlavnyOdkaz).Delete()
                    CType(CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollectionSun).Remove(oEditObject.GetMemberValue(KtoJeHlavnyOdkaz))
                    ' With one item, removal leaves the collection empty, so
                    ' BindPropertiesExtracted adds a blank object and points the reference at it:
                    ' the count goes from 1 to 0 and back to 1.
                    BindPropertiesExtracted(CType(CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollectionSun))
                    Me.EditValue = oEditObject.GetMemberValue(KtoJeHlavnyOdkaz)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Blank text deletes the referenced object and points the reference at item 0, or at Nothing
    ''' when the collection is empty; non-blank text with no reference creates and attaches a new
    ''' object.
    ''' </summary>
    Private Sub BEANLookUpEdit1_ValidatedExtracted(ByVal sender As Object)
        Dim BaseEdit As bLookUpEditButton = CType(sender, bLookUpEditButton)
        If String.IsNullOrEmpty(BaseEdit.Text.Trim) Then
            If Not oEditObject.GetMemberValue(KtoJeHlavnyOdkaz) Is Nothing Then
                oEditObject.GetMemberValue(KtoJeHlavnyOdkaz).Delete()
                If CType(CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollectionSun).Count <> 0 Then
                    oEditObject.SetMemberValue(KtoJeHlavnyOdkaz, CType(CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollectionSun)(0))
                Else
                    oEditObject.SetMemberValue(KtoJeHlavnyOdkaz, Nothing)
                End If
            End If
            Exit Sub
        End If

        If oEditObject.GetMemberValue(KtoJeHlavnyOdkaz) Is Nothing Then
            Dim NovyZiak As XPObjectObneDor = CType(Activator.CreateInstance(KtoJeTypDat, oEditObject.Session), XPObjectObneDor)
            Dim Poz As Integer = CType(CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollectionSun).Add(NovyZiak)
            oEditObject.SetMemberValue(KtoJeHlavnyOdkaz, CType(CType(CType(Me.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, XPCollectionSun)(Poz), XPObjectObneDor))
        End If

    End Sub
    Private Sub BEANLookUpEdit1_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Validated
        If Not Systemove.IsDesignMode Then
            BEANLookUpEdit1_ValidatedExtracted(sender)
            NastavEnabledTlacitka()
        End If
    End Sub

    ''' <summary>
    ''' An object whose display member is an empty string is deleted on focus loss; a member that is
    ''' Nothing is left alone, and the reference itself is not changed.
    ''' </summary>
    Private Sub bEANLookUpEdit_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles Me.LostFocus
        If Not Systemove.IsDesignMode Then
            If Not oEditObject.GetMemberValue(KtoJeHlavnyOdkaz) Is Nothing Then
                If Not CType(oEditObject.GetMemberValue(KtoJeHlavnyOdkaz), XPObjectObneDor).GetMemberValue(KtoJeHlavnyStlpec) Is Nothing Then
                    If String.IsNullOrEmpty(CType(oEditObject.GetMemberValue(KtoJeHlavnyOdkaz), XPObjectObneDor).GetMemberValue(KtoJeHlavnyStlpec).ToString()) Then
                        oEditObject.GetMemberValue(KtoJeHlavnyOdkaz).Delete()

                    End If
                End If
            End If
            NastavEnabledTlacitka()
        End If
    End Sub

    Private Sub bEANLookUpEdit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyData
            Case Keys.Control Or Keys.Tab
                Dim s As String = Me.Text
        End Select

    End Sub
End Class
