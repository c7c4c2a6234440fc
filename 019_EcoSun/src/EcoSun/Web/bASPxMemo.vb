' Multi-line text editor that takes part in the IWebValidatorSun scheme and fills its own text
' from the row being edited. The Sun properties pass straight through to the DevExpress ErrorText,
' Value, IsValid and ClientEnabled members. On every Load, RefreshValue finds the enclosing edit
' template container through Spolfun.GetEditContainer and copies the field named by XpoPole into
' Text.
Imports System.Web.UI
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Editors
Imports DevExpress.Web.ASPxEditors
Imports DevExpress.Web.ASPxClasses
Imports DevExpress.Web.ASPxGridView

Namespace EcoSun.Web
    Public Class bASPxMemo
        Inherits DevExpress.Web.ASPxEditors.ASPxMemo
        Implements IWebValidatorSun
        ''' <summary>
        ''' Field name that RefreshValue looks up on the edited row; it must be set before Load.
        ''' </summary>
        Public Property XpoPole As String Implements IWebValidatorSun.XpoPole

        Public Sub New()
            If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
                ' Validation errors are shown as text beside the editor.
                Me.ValidationSettings.ErrorDisplayMode = ErrorDisplayMode.Text
                Me.Font.Size = SessionEcoSun.Aktualna.Skin.FontVelkost(Me)

            End If
        End Sub

        Public Property ErrorTextSun As String Implements IWebValidatorSun.ErrorTextSun
            Get
                Return Me.ErrorText
            End Get
            Set(ByVal value As String)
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
                ' Backed by ClientEnabled, so the server-side Enabled property is not touched.
                Return Me.ClientEnabled
            End Get
            Set(value As Boolean)
                Me.ClientEnabled = value
            End Set
        End Property
        Public Sub RefreshValue()
            'RefreshValue operácia je používaná v moduloch, kde je použitý tento editor, ale nemá prirodzeny DataBinding k datovej vrsvtve
            If Global_asax.IsDesignModeWeb = True Then Exit Sub
            Dim Container As GridViewEditFormTemplateContainer 'je to aj pre dataform EditTemplate, lebo dataformEditTemplate dedi zo GridViewEditFormTemplateContainer
            Container = Spolfun.GetEditContainer(Me)
            'Nepotrebujeme spracovat Header TemplateContainer template
            If Container Is Nothing Then Exit Sub
            ' New rows have no stored values, so the current Text is kept.
            If Container.Grid.IsNewRowEditing = True Then Exit Sub
            Dim Pomoc As Object
            Pomoc = Container.DataItem(XpoPole)
            ' A null field clears the text; otherwise DataBinder.Eval resolves XpoPole against the
            ' row and its string form becomes the text.
            If Pomoc IsNot Nothing Then
                Me.Text = DataBinder.Eval(Container.DataItem, XpoPole).ToString
            Else
                Me.Text = String.Empty
            End If

        End Sub

        Private Sub bASPxTextBox_Load(sender As Object, e As System.EventArgs) Handles Me.Load
            ' Runs on every Load, postbacks included, so the text is reset from the row each time.
            RefreshValue()
        End Sub

    End Class

End Namespace
