' Two DevExpress grid lookup editors that take their selected key from the row being edited in an
' enclosing grid's edit form, and that expose their value, error text, validity and enabled state
' through IWebValidatorSun. Outside design mode, each constructor sets the validation display,
' turns off column auto-generation, enables contains-filtering, adds image buttons and sizes fonts
' from the current session skin. On every Load, RefreshValue trims the buttons according to
' OnlyEdit and NoNew. For an existing row in an edit-form container, it then reads the object
' named by XpoPole from the container's DataItem and assigns that object's Oid, or Guid.Empty. The
' second class adds a third button, marks the field required and does this work only while
' enabled.
Imports DevExpress.Utils
Imports DevExpress.Web.ASPxEditors
Imports DevExpress.Web.ASPxGridView
Imports DevExpress.Web.ASPxClasses

Imports DevExpress.Xpo
Imports System.Web.UI
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports DevExpress.Web.ASPxGridLookup


Namespace EcoSun.Web
    Public Class bASPxGridLookup
        Inherits DevExpress.Web.ASPxGridLookup.ASPxGridLookup
        Implements IWebValidatorSun
        ''' <summary>
        ''' Read by RefreshValue: when set, the button at index 1 is removed on Load.
        ''' </summary>
        Public Property OnlyEdit As Boolean
        ''' <summary>
        ''' Read by RefreshValue: when set, whatever button sits at index 0 at that point is removed
        ''' on Load.
        ''' </summary>
        Public Property NoNew As Boolean
        ''' <summary>
        ''' Path into the edit form's DataItem, either one member name or two dot-separated
        ''' segments; RefreshValue parses it.
        ''' </summary>
        Public Property XpoPole As String Implements IWebValidatorSun.XpoPole
        Public CascadeFilter As String

        Public Sub New()
            ' In design mode the constructor stops here, so the designer gets base defaults and
            ' the session skin is never read.
            If ObneDor.Fw.Base.Systemove.IsDesignMode Then
                Return
            End If
            Me.ValidationSettings.ErrorDisplayMode = DevExpress.Web.ASPxEditors.ErrorDisplayMode.ImageWithTooltip
            Me.AutoGenerateColumns = False
            Me.IncrementalFilteringMode = DevExpress.Web.ASPxEditors.IncrementalFilteringMode.Contains

            ' Buttons are indexed in the order they are added, edit first (0) and new second (1),
            ' and RefreshValue removes them by these indices.
            Dim bt As New DevExpress.Web.ASPxEditors.EditButton
            bt.ToolTip = "Oprava"
            bt.Image.Url = "~/Images/oprava.png"
            Me.Buttons.Add(bt)
            bt = New DevExpress.Web.ASPxEditors.EditButton
            bt.ToolTip = "Nový"
            bt.Image.Url = "~/Images/novy.png"
            Me.Buttons.Add(bt)
            ' A large-font skin widens the buttons to 26 so the images still fit.
            If SessionEcoSun.Aktualna.Skin.JeVelkePismo Then
                Me.ButtonStyle.Width = 26
            End If
            ' The editor and its dropdown grid both take their font size from the skin, which
            ' receives this control as an argument.
            Me.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)
            Me.GridView.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)
        End Sub

        Public Property ErrorTextSun As String Implements IWebValidatorSun.ErrorTextSun
            Get
                Return Me.ErrorText
            End Get
            Set(ByVal value As String)
                ' The same message is written to the required-field rule and to ErrorText, so an
                ' empty value and a manual IsValid = False show the same text.
                Me.ValidationSettings.RequiredField.ErrorText = value
                Me.ErrorText = value
            End Set
        End Property

        Public Property ValueSun As Object Implements IWebValidatorSun.ValueSun
            Get
                Return Me.Value
            End Get
            Set(ByVal value As Object)
                Me.Value = value
            End Set
        End Property

        Public Property IsValidSun As Boolean Implements IWebValidatorSun.IsValidSun
            Get
                Return Me.IsValid
            End Get
            Set(ByVal value As Boolean)
                Me.IsValid = value
            End Set
        End Property

        Public Property EnabledSun As Boolean Implements IWebValidatorSun.EnabledSun
            Get
                ' Maps to ClientEnabled, the client-side enabled state, not the server-side
                ' Enabled property.
                Return Me.ClientEnabled
            End Get
            Set(ByVal value As Boolean)
                Me.ClientEnabled = value
            End Set
        End Property


        ''' <summary>
        ''' Runs on every Load and re-derives Value from the enclosing edit form, so code that sets
        ''' Value earlier in the page cycle is overwritten for existing rows outside callbacks.
        ''' </summary>
        Public Sub RefreshValue()

            ' With both flags set, index 1 (new) goes first and then index 0 (edit), which leaves
            ' no buttons.
            If OnlyEdit Then
                If Me.Buttons.Count > 0 Then Me.Buttons.RemoveAt(1)
            End If
            If NoNew Then
                If Me.Buttons.Count > 0 Then Me.Buttons.RemoveAt(0)
            End If

            If Not Global_asax.IsDesignModeWeb Then
                ' Columns(0) must exist; because AutoGenerateColumns is False, columns have to be
                ' declared on the control.
                Me.GridView.SortBy(Me.GridView.Columns(0), DevExpress.Data.ColumnSortOrder.Ascending)
                Dim ec As GridViewEditFormTemplateContainer = Spolfun.GetEditContainer(Me)
                If ec IsNot Nothing Then
                    ' For a new row nothing is read, so the editor keeps its default or posted
                    ' value.
                    If Not ec.Grid.IsNewRowEditing Then

                        ' Only the first two segments are used. For "A.B!", spolstr is "A!" and
                        ' itemstr is "B"; for "A.B.C", the C part is ignored.
                        If XpoPole.Contains(".") Then
                            Dim spolstr As String = String.Format("{0}!", XpoPole.Split(".")(0)) 'musi byt bez tazky iba intellisense da vzdy, inak null
                            Dim itemstr As String = XpoPole.Split(".")(1).Replace("!", "")

                            'zisti ci je objekt
                            Dim ob As Object = ec.DataItem(spolstr)
                            If Not ob Is Nothing Then
                                ' GetMemberValue and Oid are late-bound calls on Object, so the
                                ' related item must expose them at run time or a
                                ' MissingMemberException is raised.
                                Dim memberValue As Object = ec.DataItem(spolstr).GetMemberValue(itemstr)

                                If Not memberValue Is Nothing Then
                                    Dim objitem As Object = DataBinder.Eval(ec.DataItem, spolstr).GetMemberValue(itemstr)
                                    If Not objitem Is Nothing Then
                                        ' Value is written only outside grid callbacks; during a
                                        ' callback, whatever value the editor already holds is
                                        ' left in place.
                                        If Not ec.Grid.IsCallback Then _
                                            Me.Value = objitem.Oid
                                    Else
                                        If Not ec.Grid.IsCallback Then _
                                            Me.Value = Guid.Empty
                                    End If
                                Else
                                    If Not ec.Grid.IsCallback Then _
                                        Me.Value = Guid.Empty
                                End If

                            End If
                        Else
                            ' Single-segment path: the member itself must be an object that has an
                            ' Oid.
                            Dim strob As Object = ec.DataItem(XpoPole)
                            If Not strob Is Nothing Then
                                Dim objitem As Object = DataBinder.Eval(ec.DataItem, XpoPole)
                                ' If the member resolves but its Oid is Nothing, it is treated the
                                ' same as a missing member and gets Guid.Empty.
                                If objitem IsNot Nothing AndAlso Not IsNothing(objitem.Oid) Then
                                    If Not ec.Grid.IsCallback Then _
                                        Me.Value = objitem.Oid
                                Else
                                    If Not ec.Grid.IsCallback Then _
                                        Me.Value = Guid.Empty
                                End If
                            Else
                                If Not ec.Grid.IsCallback Then _
                                    Me.Value = Guid.Empty
                            End If
                        End If
                    End If
                End If
            End If

        End Sub

        ''' <summary>
        ''' Hooked to the control's own Load, so the value and the buttons are refreshed on every
        ''' request.
        ''' </summary>
        Private Sub bASPxGridLookup_Load(sender As Object, e As System.EventArgs) Handles Me.Load
            RefreshValue()
        End Sub
    End Class


    ''' <summary>
    ''' Variant with an extra third button, a required-field rule, and value refresh only while the
    ''' editor is enabled.
    ''' </summary>
    Public Class bASPxGridLookup2
        Inherits DevExpress.Web.ASPxGridLookup.ASPxGridLookup
        Implements IWebValidatorSun
        Public Property OnlyEdit As Boolean
        Public Property NoNew As Boolean
        Public Property XpoPole As String Implements IWebValidatorSun.XpoPole
        Public CascadeFilter As String


        Public Sub New()
            If Systemove.IsDesignMode Then
                Return
            End If
            Me.ValidationSettings.ErrorDisplayMode = DevExpress.Web.ASPxEditors.ErrorDisplayMode.ImageWithTooltip
            Me.AutoGenerateColumns = False
            Me.IncrementalFilteringMode = DevExpress.Web.ASPxEditors.IncrementalFilteringMode.Contains

            Dim bt As New DevExpress.Web.ASPxEditors.EditButton
            bt.ToolTip = "Oprava"
            bt.Image.Url = "~/Images/oprava.png"
            Me.Buttons.Add(bt)
            bt = New DevExpress.Web.ASPxEditors.EditButton
            bt.ToolTip = "Nový"
            bt.Image.Url = "~/Images/novy.png"
            Me.Buttons.Add(bt)
            ' Third button at index 2; RefreshValue never removes it, so it stays after any
            ' trimming.
            bt = New DevExpress.Web.ASPxEditors.EditButton
            bt.ToolTip = "Zrušiť"
            bt.Image.Url = "~/Images/MenuBar_Delete.png"
            Me.Buttons.Add(bt)
            If SessionEcoSun.Aktualna.Skin.JeVelkePismo Then
                Me.ButtonStyle.Width = 26
            End If
            Me.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)
            Me.GridView.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)

            Me.ValidationSettings.ErrorDisplayMode = DevExpress.Web.ASPxEditors.ErrorDisplayMode.ImageWithTooltip
            ' Required validation is always on here, and its message comes from ErrorTextSun.
            Me.ValidationSettings.RequiredField.IsRequired = True

        End Sub

        Public Property ErrorTextSun As String Implements IWebValidatorSun.ErrorTextSun
            Get
                Return Me.ErrorText
            End Get
            Set(ByVal value As String)
                Me.ValidationSettings.RequiredField.ErrorText = value
                Me.ErrorText = value
            End Set
        End Property

        Public Property ValueSun As Object Implements IWebValidatorSun.ValueSun
            Get
                Return Me.Value
            End Get
            Set(ByVal value As Object)
                Me.Value = value
            End Set
        End Property

        Public Property IsValidSun As Boolean Implements IWebValidatorSun.IsValidSun
            Get
                Return Me.IsValid
            End Get
            Set(ByVal value As Boolean)
                Me.IsValid = value
            End Set
        End Property

        Public Property EnabledSun As Boolean Implements IWebValidatorSun.EnabledSun
            Get
                Return Me.ClientEnabled
            End Get
            Set(ByVal value As Boolean)
                Me.ClientEnabled = value
            End Set
        End Property


        Public Sub RefreshValue()

            ' When the editor is disabled, the buttons are left as built and Value is not
            ' re-derived from the edit form.
            If Me.IsEnabled Then
                If OnlyEdit Then
                    ' With three buttons, OnlyEdit removes "Nový" at index 1, and NoNew then
                    ' removes whatever is now at index 0; here the indices are not checked against
                    ' Count first.
                    Me.Buttons.RemoveAt(1)
                End If
                If NoNew Then
                    Me.Buttons.RemoveAt(0)
                End If

                If Not Global_asax.IsDesignModeWeb Then

                    ' Same lookup as in the first class, but the dropdown grid is not sorted
                    ' first.
                    Dim ec As GridViewEditFormTemplateContainer = Spolfun.GetEditContainer(Me)
                    If ec IsNot Nothing Then
                        If Not ec.Grid.IsNewRowEditing Then

                            ' Same parse as above: for "A.B", the object is read as "A!" and its
                            ' member as "B", and extra segments are ignored.
                            If XpoPole.Contains(".") Then
                                Dim spolstr As String = String.Format("{0}!", XpoPole.Split(".")(0)) 'musi byt bez tazky iba intellisense da vzdy, inak null
                                Dim itemstr As String = XpoPole.Split(".")(1).Replace("!", "")

                                'zisti ci je objekt
                                Dim ob As Object = ec.DataItem(spolstr)
                                If Not ob Is Nothing Then
                                    Dim memberValue As Object = ec.DataItem(spolstr).GetMemberValue(itemstr)

                                    If Not memberValue Is Nothing Then
                                        Dim objitem As Object = DataBinder.Eval(ec.DataItem, spolstr).GetMemberValue(itemstr)
                                        If Not objitem Is Nothing Then
                                            ' As in the first class, callbacks keep the existing
                                            ' value and only full requests assign it.
                                            If Not ec.Grid.IsCallback Then _
                                                Me.Value = objitem.Oid
                                        Else
                                            If Not ec.Grid.IsCallback Then _
                                                Me.Value = Guid.Empty
                                        End If
                                    Else
                                        If Not ec.Grid.IsCallback Then _
                                            Me.Value = Guid.Empty
                                    End If

                                End If
                            Else
                                Dim strob As Object = ec.DataItem(XpoPole)
                                If Not strob Is Nothing Then
                                    Dim objitem As Object = DataBinder.Eval(ec.DataItem, XpoPole)
                                    ' A null Oid falls through to Guid.Empty, just like a missing
                                    ' member.
                                    If objitem IsNot Nothing AndAlso Not IsNothing(objitem.Oid) Then
                                        If Not ec.Grid.IsCallback Then _
                                            Me.Value = objitem.Oid
                                    Else
                                        If Not ec.Grid.IsCallback Then _
                                            Me.Value = Guid.Empty
                                    End If
                                Else
                                    If Not ec.Grid.IsCallback Then _
                                        Me.Value = Guid.Empty
                                End If

                            End If

                        End If
                    End If
                End If
            End If

        End Sub
        ''' <summary>
        ''' Runs RefreshValue on each Load, so the IsEnabled state at Load time decides whether
        ''' trimming and refresh happen.
        ''' </summary>
        Private Sub bASPxGridLookup_Load(sender As Object, e As System.EventArgs) Handles Me.Load
            RefreshValue()
        End Sub

    End Class

End Namespace
