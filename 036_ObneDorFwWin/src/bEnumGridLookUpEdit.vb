' Turns a DevExpress grid lookup editor into a picker for the values of one enum type, whose text
' comes from a custom format provider or, under an English UI culture, from a DescriptionEN
' attribute. The constructor sets focus colour and tooltip hooks and then calls
' InitializeComponent, which installs the provider and the editor's display-text handler.
' SetParams or SetParamsX must then be called with the host form, a column path and the enum type.
' Either one fills the popup from the enum, remembers the type in lenum, copies the current value
' from the form's edit object and binds EditValue to the form's edit collection. Disposed detaches
' the handlers again.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.Base

<System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraEditors.GridLookUpEdit)), System.ComponentModel.ToolboxItem(True)> _
Public Class bEnumGridLookUpEdit
    Inherits DevExpress.XtraEditors.GridLookUpEdit


    ''' <summary>
    ''' The shared default tooltip controller, kept so the Disposed handler can detach this
    ''' instance's handler from it.
    ''' </summary>
    Dim defController As DevExpress.Utils.ToolTipController
    ''' <summary>
    ''' Serves as the DisplayFormat formatter and as the fallback text source in PrelozEnumHodnotu;
    ''' it stays Nothing in design mode because InitializeComponent is not reached there.
    ''' </summary>
    Dim provider As ObneDor.Fw.Data.EnumConverterFwData
    Dim Criteria As DevExpress.Data.Filtering.CriteriaOperator
    ''' <summary>
    ''' The enum type passed to SetParams or SetParamsX, used to name plain Integer values; it is
    ''' Nothing until one of them runs, and then the Integer branch of the display-text handler is
    ''' skipped.
    ''' </summary>
    Dim lenum As Type

    Public DefaultButton As New DevExpress.XtraEditors.Controls.EditorButton

    Private Sub bEnumGridLookUpEdit_CloseUp(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.CloseUpEventArgs) Handles Me.CloseUp
        ' A cancelled close rejects the popup's value. The host form's NoEscape flag is set only
        ' when the form is a _frmEditDetail and no mouse button is held at that moment, so a
        ' cancel made with a button down leaves the flag untouched.
        If e.CloseMode = DevExpress.XtraEditors.PopupCloseMode.Cancel Then
            e.AcceptValue = False
            Dim myform = Me.FindForm
            If Not IsNothing(myform) Then
                If TypeOf myform Is _frmEditDetail Then
                    If Control.MouseButtons = MouseButtons.None Then
                        DirectCast(myform, _frmEditDetail).NoEscape = True
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub bEnumGridLookUpEdit_Enter(sender As Object, e As EventArgs) Handles Me.Enter
        ' The column display-text handler is attached only while the view has no columns yet.
        If Properties.View.Columns.Count = 0 Then
            AddHandler Properties.View.CustomColumnDisplayText, AddressOf gridLookUpEdit1View_CustomColumnDisplayText
        End If
    End Sub
    Private Sub EnumbGrid_Popup() Handles Me.Popup
        ' Captions the first column from resources only when it has no caption, so a caption set
        ' elsewhere is kept.
        If String.Equals(Properties.View.Columns(0).Caption, "") Then
            Properties.View.Columns(0).Caption = My.Resources.Názov
        End If
    End Sub
    Private Sub InitializeComponent()
        provider = New ObneDor.Fw.Data.EnumConverterFwData
        Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Properties.DisplayFormat.Format = provider
        AddHandler Properties.CustomDisplayText, AddressOf gridLookUpEdit1_CustomDisplayText
    End Sub

    Public Sub New()
        ' In the designer the constructor returns here, so none of the setup below runs,
        ' InitializeComponent included.
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub
        Properties.NullText = "-"
        EnterMoveNextControl = True
        Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.defController = DevExpress.Utils.ToolTipController.DefaultController

        Dim s As New DevExpress.Utils.SuperToolTip
        Me.ToolTipController = Me.defController
        Me.SuperTip = s
        ' The default controller is shared by every control that uses it, so this handler runs on
        ' every tooltip request it handles; Page_Disposed removes it again.
        AddHandler defController.GetActiveObjectInfo, New DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventHandler(AddressOf lToolTipController_BeforeShow)

        Me.Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl
        Me.Properties.AppearanceFocused.Options.UseBackColor = ObneDor.Fw.Base.AplikaciaBase.PouzitFarbuAktivnyPrvok
        InitializeComponent()
    End Sub

    Sub SetParamsX(ByRef in_Me As _frmEditDetail, ByVal in_ColumnToBind As String, ByVal in_Enum As Type, Optional ByVal in_AppointmentsLabel As Boolean = False)

        ' DataSource is set first because PopulateViewColumns and the Key/Value member mapping
        ' below rely on it.
        Properties.DataSource = ObneDor.Fw.Data.EnumHelper.GetListFromEnum(in_Enum)

        Me.lenum = in_Enum

        If Not IsNothing(in_Me) AndAlso Not IsNothing(in_Me.EditObject) Then
            ' Only the first two dot-separated parts are used: for "Address.City" the value is
            ' City read from the object in EditObject's Address member, and when Address is
            ' Nothing, EditValue is left unchanged.
            Dim subs As String() = in_ColumnToBind.Split(".")
            If subs.Length > 1 Then
                Dim fko = in_Me.EditObject.GetMemberValue(subs(0))
                If Not IsNothing(fko) Then
                    Me.EditValue = fko.GetMemberValue(subs(1))
                End If
            Else
                Me.EditValue = in_Me.EditObject.GetMemberValue(in_ColumnToBind)
            End If
        End If
        If Not IsNothing(in_Me) AndAlso Not IsNothing(in_Me.EditCollection) Then
            ' Existing bindings are cleared first, because WinForms rejects a second binding to
            ' the same EditValue property, so a repeated call replaces the binding instead of
            ' failing.
            If (DataBindings.Count > 0) Then
                DataBindings.Clear()
            End If
            DataBindings.Add("EditValue", in_Me.EditCollection, in_ColumnToBind)
        End If

        ' Columns are generated from the new data source here, so that VisibleColumns(0) exists
        ' when it is hidden further down.
        Properties.PopulateViewColumns()

        Properties.PopupFormSize = New System.Drawing.Size(0, 120)
        ToolTip = My.Resources.Vyberte_požadovaný_údaj_zo_zoz
        Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Properties.ShowPopupShadow = True
        Properties.ShowFooter = False
        Properties.ValueMember = "Key"
        Properties.DisplayMember = "Value"
        Properties.View.VisibleColumns(0).Visible = False

        Properties.View.OptionsView.ShowColumnHeaders = False
        Properties.View.OptionsView.ShowIndicator = False

    End Sub

    ''' <summary>
    ''' Unlike SetParamsX, this takes its rows from HodnotyEnumu and sets no value or display member
    ''' and no column layout, leaving those to the editor's defaults.
    ''' </summary>
    Sub SetParams(ByRef in_Me As _frmEditDetail, ByVal in_ColumnToBind As String, ByVal in_Enum As Type, Optional ByVal in_AppointmentsLabel As Boolean = False)

        Properties.DataSource = HodnotyEnumu(in_Enum)
        Me.lenum = in_Enum

        If Not IsNothing(in_Me) AndAlso Not IsNothing(in_Me.EditObject) Then
            Dim subs As String() = in_ColumnToBind.Split(".")
            If subs.Length > 1 Then
                Dim fko = in_Me.EditObject.GetMemberValue(subs(0))
                If Not IsNothing(fko) Then
                    Me.EditValue = fko.GetMemberValue(subs(1))
                End If
            Else
                Me.EditValue = in_Me.EditObject.GetMemberValue(in_ColumnToBind)
            End If
        End If
        If Not IsNothing(in_Me) AndAlso Not IsNothing(in_Me.EditCollection) Then
            If (DataBindings.Count > 0) Then
                DataBindings.Clear()
            End If
            DataBindings.Add("EditValue", in_Me.EditCollection, in_ColumnToBind)
        End If
        Properties.PopupFormSize = New System.Drawing.Size(0, 120)
        ToolTip = My.Resources.Vyberte_požadovaný_údaj_zo_zoz
        Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Properties.ShowPopupShadow = True
        Properties.ShowFooter = False
        Properties.View.OptionsView.ShowIndicator = False

    End Sub

    ''' <summary>
    ''' Under an English UI culture the DescriptionEN attribute text is returned when it is not
    ''' empty and differs from the member name; in every other case the provider formats the value.
    ''' </summary>
    Private Function PrelozEnumHodnotu(hodnota As [Enum]) As String
        If Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "en" Then
            Dim en As String = ObneDor.Fw.Data.EnumHelper.GetCustomAttribute(hodnota, False, GetType(ObneDor.Fw.Data.DescriptionEN))
            If Not String.IsNullOrEmpty(en) AndAlso en <> hodnota.ToString Then
                Return en
            End If
        End If
        Return provider.Format(String.Empty, hodnota, provider)
    End Function

    Private Sub gridLookUpEdit1_CustomDisplayText(sender As Object, e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs)

        If TypeOf e.Value Is [Enum] Then
            e.DisplayText = PrelozEnumHodnotu(e.Value)
            ' An enum whose formatted text is "0" is shown as "-", the same text as NullText.
            If e.DisplayText = "0" Then e.DisplayText = "-"
        End If
        ' A bare Integer is named through lenum: for a member named Not_Set whose value is 2, the
        ' number 2 becomes "Not_Set" and then "Not Set". Under English, the name is first parsed
        ' back to the enum and passed through PrelozEnumHodnotu. A number with no member gets no
        ' name, so the text steps are skipped.
        If TypeOf e.Value Is Integer And lenum IsNot Nothing Then
            e.DisplayText = lenum.GetEnumName(e.Value)
            If Not String.IsNullOrEmpty(e.DisplayText) Then
                If Threading.Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "en" Then
                    e.DisplayText = PrelozEnumHodnotu(DirectCast([Enum].Parse(lenum, e.DisplayText), [Enum]))
                End If
                e.DisplayText = e.DisplayText.Replace("_", " ")
            End If
        End If
    End Sub

    Private Sub gridLookUpEdit1View_CustomColumnDisplayText(sender As Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDisplayTextEventArgs)
        If TypeOf e.Value Is [Enum] Then
            e.DisplayText = PrelozEnumHodnotu(e.Value)
        End If
    End Sub

    Private Sub lToolTipController_BeforeShow(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs)
        If IsNothing(Me.ToolTipController) Then Exit Sub
        ToolTipHelper.ZobrazNazovPola(Me)
    End Sub

    ''' <summary>
    ''' Detaches this instance from the editor events and from the shared tooltip controller, and
    ''' drops the provider reference.
    ''' </summary>
    Private Sub Page_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        If Me.IsDisposed Then
            Exit Sub
        End If
        RemoveHandler Properties.CustomDisplayText, AddressOf gridLookUpEdit1_CustomDisplayText
        RemoveHandler Properties.View.CustomColumnDisplayText, AddressOf gridLookUpEdit1View_CustomColumnDisplayText

        If Not IsNothing(provider) Then
            provider = Nothing
        End If
        If Not IsNothing(defController) Then
            RemoveHandler defController.GetActiveObjectInfo, AddressOf lToolTipController_BeforeShow
        End If
    End Sub

End Class
