' Subclasses of the DevExpress ASP.NET editors. Outside design mode, each sets its font size from
' the current session's skin, and the editors show validation errors as an image with a tooltip.
' The date edit, check box and both combo boxes expose their error text, value, validity and
' client-enabled state through a shared validator interface. On Load they fill their own value
' from the data item of the grid edit form that contains them, using the binding expression in
' XpoPole. That read happens only inside a grid edit-form template container and, except for the
' dotted date path, only when an existing row is being edited rather than a new one.
Imports System.Web.UI
Imports ObneDor.Fw.Base

Namespace EcoSun.Web
''' <summary>
''' Date editor that can read either a plain field or one member of a related object, written as a
''' dotted XpoPole such as "Related.Field".
''' </summary>
Public Class bASPxDateEdit
    Inherits DevExpress.Web.ASPxEditors.ASPxDateEdit
    Implements IWebValidatorSun


    ''' <summary>
    ''' Styling reads the current session's skin, so it runs only when not in design mode.
    ''' </summary>
    Public Sub New()
        If Systemove.IsDesignMode = False Then
            Me.ValidationSettings.ErrorDisplayMode = DevExpress.Web.ASPxEditors.ErrorDisplayMode.ImageWithTooltip
            With Me.Font
                .Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)
            End With
        End If
    End Sub

    ''' <summary>
    ''' The *Sun properties forward straight to the editor's own ErrorText, Value, IsValid and
    ''' ClientEnabled, so code written against the validator interface can drive any of these
    ''' editors the same way.
    ''' </summary>
    Public Property ErrorTextSun As String Implements IWebValidatorSun.ErrorTextSun
        Get
            Return Me.ErrorText
        End Get
        Set(value As String)
            Me.ErrorText = value
        End Set
    End Property
    Public Property ValueSun As Object Implements IWebValidatorSun.ValueSun
        Get
            Return Me.Value
        End Get
        Set(value As Object)
            Me.Value = value
        End Set
    End Property
    Public Property IsValidSun As Boolean Implements IWebValidatorSun.IsValidSun
        Get
            Return Me.IsValid
        End Get
        Set(value As Boolean)
            Me.IsValid = value
        End Set
    End Property
    ''' <summary>
    ''' Maps to ClientEnabled, the browser-side enabled state, not the server-side Enabled property.
    ''' </summary>
    Public Property EnabledSun As Boolean Implements IWebValidatorSun.EnabledSun
        Get
            Return Me.ClientEnabled
        End Get
        Set(value As Boolean)
            Me.ClientEnabled = value
        End Set
    End Property

    ''' <summary>
    ''' Called from Load, and public so other code can re-run it to reload the value from the
    ''' current edit row.
    ''' </summary>
    Public Sub RefreshValue()
        If Global_asax.IsDesignModeWeb = True Then Exit Sub
        ' With no grid edit-form container there is no data item to read, so the editor keeps
        ' whatever value it already has.
        Dim oEditCont As DevExpress.Web.ASPxGridView.GridViewEditFormTemplateContainer = Spolfun.GetEditContainer(Me)
        If oEditCont Is Nothing Then Exit Sub

        ' For a dotted path, the part before the first dot names a related object and the part
        ' after it names a member of that object. For example, "Zakaznik.Datum" gives oddeleovac
        ' "Zakaznik!" and pole "Datum". For "A.B.C" only A and B are used, and any "!" in the
        ' member part is stripped.
        If XpoPole.Contains(".") = True Then
            Dim oddeleovac As String = String.Format("{0}!", XpoPole.Split(CChar("."))(0))
            Dim pole As String = XpoPole.Split(CChar("."))(1).Replace("!", "")

            ' The related object is looked up with a trailing "!" added to its name. If that
            ' object or its member is Nothing, the text is cleared and the method returns instead
            ' of going on to read the value.
            Dim AssObjekt As Object = oEditCont.DataItem(oddeleovac)
            If AssObjekt Is Nothing Then Me.Text = Nothing : Exit Sub

            Dim hodnota = oEditCont.DataItem(oddeleovac).GetMemberValue(pole)
            If hodnota Is Nothing Then Me.Text = Nothing : Exit Sub

            ' The member is read again through DataBinder.Eval with the same "name!" expression,
            ' and GetMemberValue is called late-bound on the result. The raw object is then
            ' assigned to Value.
            hodnota = DataBinder.Eval(oEditCont.DataItem, oddeleovac).GetMemberValue(pole)
            If hodnota Is Nothing Then
                Me.Text = Nothing
            Else
                Value = hodnota
            End If
        Else

            ' Unlike the dotted branch above, a plain path is skipped for new rows, so a new
            ' record starts with the editor's default.
            If oEditCont.Grid.IsNewRowEditing = False Then
                Dim oEO As Object = oEditCont.DataItem

                'pro pripad zastarale funkce pri zmene zaznamu
                If oEO Is Nothing Then
                    Me.Text = Nothing
                Else
                    ' Text is formatted with the current culture's short date pattern, and Value
                    ' is then set from the same expression.
                    Me.Text = CDate(DataBinder.Eval(oEditCont.DataItem, XpoPole)).ToShortDateString

                    Value = DataBinder.Eval(oEditCont.DataItem, XpoPole)
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' The name mentions a text box, but this handles this control's own Load and only delegates to
    ''' RefreshValue.
    ''' </summary>
    Private Sub bASPxTextBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        RefreshValue()
    End Sub


    ''' <summary>
    ''' Binding expression for the edit row. It must be set before Load whenever the control sits in
    ''' an edit form, because RefreshValue calls Contains on it.
    ''' </summary>
    Public Property XpoPole As String Implements IWebValidatorSun.XpoPole

End Class


''' <summary>
''' Check box whose interface value is a Boolean rather than an Object.
''' </summary>
Public Class bASPxCheckBox
    Inherits DevExpress.Web.ASPxEditors.ASPxCheckBox
    Implements IWebValidatorCheckBoxSun

    Public Sub New()
        If Global_asax.IsDesignModeWeb = True Then Exit Sub
        Me.ValidationSettings.ErrorDisplayMode = DevExpress.Web.ASPxEditors.ErrorDisplayMode.ImageWithTooltip
        With Me.Font
            .Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)
        End With
    End Sub

    Public Property ErrorTextSun As String Implements IWebValidatorCheckBoxSun.ErrorTextSun
        Get
            Return Me.ErrorText
        End Get
        Set(value As String)
            Me.ErrorText = value
        End Set
    End Property
    Public Property ValueSun As Boolean Implements IWebValidatorCheckBoxSun.ValueSun
        Get
            ' CBool turns a Value of Nothing into False and converts the strings "True" and
            ' "False".
            Return CBool(Me.Value)
        End Get
        Set(value As Boolean)
            Me.Value = value
        End Set
    End Property
    Public Property IsValidSun As Boolean Implements IWebValidatorCheckBoxSun.IsValidSun
        Get
            Return Me.IsValid
        End Get
        Set(value As Boolean)
            Me.IsValid = value
        End Set
    End Property

    Public Property EnabledSun As Boolean Implements IWebValidatorCheckBoxSun.EnabledSun
        Get
            Return Me.ClientEnabled
        End Get
        Set(value As Boolean)
            Me.ClientEnabled = value
        End Set
    End Property

    Private Sub bASPxCheckBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Global_asax.IsDesignModeWeb = True Then Exit Sub

        Dim oEditCont As DevExpress.Web.ASPxGridView.GridViewEditFormTemplateContainer = Spolfun.GetEditContainer(Me)
        If oEditCont Is Nothing Then Exit Sub

        If oEditCont.Grid.IsNewRowEditing = False Then
            Dim oEO As Object = oEditCont.DataItem

            'pro pripad zastarale funkce pri zmene zaznamu
            If oEO Is Nothing Then
                ' When the data item is missing, the string "False" is stored, which the ValueSun
                ' getter reads back as False.
                Me.Value = "False"
            Else
                ' For an existing row, the bound field is coerced to Boolean. New rows keep the
                ' check box's default.
                Me.Value = CBool(DataBinder.Eval(oEditCont.DataItem, XpoPole))
            End If
        End If
    End Sub

    Public Property XpoPole As String Implements IWebValidatorCheckBoxSun.XpoPole

End Class

''' <summary>
''' Combo box whose items come either from a DataSource the page assigns or, when TypEnum is set,
''' from that enum's member names.
''' </summary>
Public Class bASPxComboBox
    Inherits DevExpress.Web.ASPxEditors.ASPxComboBox
    Implements IWebValidatorSun

    Public Property NoNew As Boolean
    Public Property NoEdit As Boolean

    ''' <summary>
    ''' When set, Load replaces the items with Enum.GetNames, so each item is the member's name
    ''' text, not its numeric value.
    ''' </summary>
    Public TypEnum As System.Type

    Public Sub New()
        NoNew = False
        NoEdit = False

        If Systemove.IsDesignMode = False Then
            Me.ValidationSettings.ErrorDisplayMode = DevExpress.Web.ASPxEditors.ErrorDisplayMode.ImageWithTooltip
            With Me.Font
                .Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)
            End With
            ' Both flags are read here, during construction and right after being set to False
            ' above, before any markup or page code can assign them.
            If NoEdit = True Then
                Dim tlOpravaButton As New DevExpress.Web.ASPxEditors.EditButton
                tlOpravaButton.ToolTip = "Oprava"
                tlOpravaButton.Image.Url = "~/Images/oprava.png"
                Me.Buttons.Add(tlOpravaButton)
            End If
            If NoNew = True Then
                Dim tlNovyButton As New DevExpress.Web.ASPxEditors.EditButton
                tlNovyButton.ToolTip = "Nový"
                tlNovyButton.Image.Url = "~/Images/novy.png"
                Me.Buttons.Add(tlNovyButton)
            End If
        End If
    End Sub


    Public Property ErrorTextSun As String Implements IWebValidatorSun.ErrorTextSun
        Get
            Return Me.ErrorText
        End Get
        Set(value As String)
            Me.ErrorText = value
        End Set
    End Property
    Public Property ValueSun As Object Implements IWebValidatorSun.ValueSun
        Get
            Return Me.Value
        End Get
        Set(value As Object)
            Me.Value = value
        End Set
    End Property
    Public Property IsValidSun As Boolean Implements IWebValidatorSun.IsValidSun
        Get
            Return Me.IsValid
        End Get
        Set(value As Boolean)
            Me.IsValid = value
        End Set
    End Property
    Public Property EnabledSun As Boolean Implements IWebValidatorSun.EnabledSun
        Get
            Return Me.ClientEnabled
        End Get
        Set(value As Boolean)
            Me.ClientEnabled = value
        End Set
    End Property


    Private Sub bASPxComboBox_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Init
    End Sub

    Private Sub bASPxComboBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Global_asax.IsDesignModeWeb = True Then Exit Sub

        ' Enum names override any assigned DataSource. With neither an enum nor a DataSource there
        ' is nothing to bind, so Load stops before reading the row.
        If TypEnum IsNot Nothing Then DataSource = System.Enum.GetNames(TypEnum)
        If DataSource Is Nothing Then
            Exit Sub
        End If
        Me.DataBind()

        Dim oEditCont As DevExpress.Web.ASPxGridView.GridViewEditFormTemplateContainer = Spolfun.GetEditContainer(Me)
        If oEditCont Is Nothing Then Exit Sub


        If oEditCont.Grid.IsNewRowEditing = False Then

            Dim oEO As Object = oEditCont.DataItem

            'pro pripad zastarale funkce pri zmene zaznamu
            If oEO Is Nothing Then
                ' With no data item, the value is reset to 0.
                Me.Value = 0
            ElseIf TypEnum Is Nothing Then
                ' Without TypEnum, the stored field is treated as a position in DataSource, and
                ' that item's DisplayName is shown. For example, a field value of 2 shows
                ' DataSource(2).DisplayName. This is a late-bound access, so DataSource must be
                ' indexable by Integer and its items must have DisplayName.
                Dim indx As Integer = DataBinder.Eval(oEditCont.DataItem, XpoPole)

                Me.Value = DataSource(indx).DisplayName
            Else
                ' With TypEnum, the field value is assigned as-is, while the items hold the enum
                ' member names.
                Dim hodnota = DataBinder.Eval(oEditCont.DataItem, XpoPole)
                Me.Value = hodnota
            End If
        End If


    End Sub

    Public Property XpoPole As String Implements IWebValidatorSun.XpoPole

End Class


''' <summary>
''' Same Load flow as bASPxComboBox, but without a TypEnum the index is resolved through the
''' scheduler's AppointmentLabelCollection. A stored label index therefore shows that appointment
''' label's DisplayName.
''' </summary>
Public Class bASPxAppointmentLabelEdit
    Inherits DevExpress.Web.ASPxEditors.ASPxComboBox
    Implements IWebValidatorSun

    Public TypEnum As System.Type

    Public Sub New()
        If Systemove.IsDesignMode = False Then
            Me.ValidationSettings.ErrorDisplayMode = DevExpress.Web.ASPxEditors.ErrorDisplayMode.ImageWithTooltip
            With Me.Font
                .Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)
            End With
        End If
    End Sub


    Public Property ErrorTextSun As String Implements IWebValidatorSun.ErrorTextSun
        Get
            Return Me.ErrorText
        End Get
        Set(value As String)
            Me.ErrorText = value
        End Set
    End Property
    Public Property ValueSun As Object Implements IWebValidatorSun.ValueSun
        Get
            Return Me.Value
        End Get
        Set(value As Object)
            Me.Value = value
        End Set
    End Property
    Public Property IsValidSun As Boolean Implements IWebValidatorSun.IsValidSun
        Get
            Return Me.IsValid
        End Get
        Set(value As Boolean)
            Me.IsValid = value
        End Set
    End Property
    Public Property EnabledSun As Boolean Implements IWebValidatorSun.EnabledSun
        Get
            Return Me.ClientEnabled
        End Get
        Set(value As Boolean)
            Me.ClientEnabled = value
        End Set
    End Property

    Private Sub bASPxComboBox_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Init
    End Sub

    Private Sub bASPxComboBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Global_asax.IsDesignModeWeb = True Then Exit Sub

        ' Here the DataSource check sits in the ElseIf, so setting TypEnum always leads to
        ' binding.
        If TypEnum IsNot Nothing Then
            DataSource = System.Enum.GetNames(TypEnum)
        ElseIf DataSource Is Nothing Then
            Exit Sub
        End If
        Me.DataBind()

        Dim oEditCont As DevExpress.Web.ASPxGridView.GridViewEditFormTemplateContainer = Spolfun.GetEditContainer(Me)
        If oEditCont Is Nothing Then Exit Sub


        If oEditCont.Grid.IsNewRowEditing = False Then

            Dim oEO As Object = oEditCont.DataItem

            'pro pripad zastarale funkce pri zmene zaznamu
            If oEO Is Nothing Then
                Me.Value = 0
            ElseIf TypEnum Is Nothing Then
                Dim indx As Integer = DataBinder.Eval(oEditCont.DataItem, XpoPole)

                ' DirectCast raises InvalidCastException unless DataSource really is an
                ' AppointmentLabelCollection.
                Me.Value = DirectCast(DataSource, DevExpress.XtraScheduler.AppointmentLabelCollection)(indx).DisplayName
            Else
                Dim hodnota = DataBinder.Eval(oEditCont.DataItem, XpoPole)
                Me.Value = hodnota
            End If
        End If


    End Sub

    Public Property XpoPole As String Implements IWebValidatorSun.XpoPole

End Class

''' <summary>
''' Button that only takes its font size from the session skin. OidToDisplay and ButtonIndex are
''' plain public fields that nothing here reads; other code sets and reads them.
''' </summary>
Public Class bASPxButton
    Inherits DevExpress.Web.ASPxEditors.ASPxButton
    Public Sub New()
        If Systemove.IsDesignMode = False Then
            With Me.Font
                .Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)
            End With
        End If
    End Sub

    Public OidToDisplay As String
    Public ButtonIndex As Integer


End Class

End Namespace
