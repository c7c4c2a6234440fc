' Numeric spin editor that joins the IWebValidatorSun scheme and, on Load, binds its value from
' the row in the enclosing edit template. The Sun properties forward to the DevExpress ErrorText,
' Value, IsValid and ClientEnabled members. XpoPole names either a plain field or a linked object
' and one of its members written as Object.Member; a missing piece along that path leaves the
' editor with no text.
Imports System.Web.UI
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Editors
Imports DevExpress.Web.ASPxEditors
Imports DevExpress.Web.ASPxClasses
Imports DevExpress.Web.ASPxGridView

Namespace EcoSun.Web
    Public Class bASPxSpinEdit
        Inherits DevExpress.Web.ASPxEditors.ASPxSpinEdit
        Implements IWebValidatorSun
        ''' <summary>
        ''' Binding path read by the Load handler; when empty, the editor is left unbound.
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
                ' EnabledSun is backed by ClientEnabled, not the server Enabled property.
                Return Me.ClientEnabled
            End Get
            Set(value As Boolean)
                Me.ClientEnabled = value
            End Set
        End Property
        Private Sub bASPxTextBox_Load(sender As Object, e As System.EventArgs) Handles Me.Load
            'ak je Null, tak tentoraz Text urobime Null
            If Global_asax.IsDesignModeWeb = True Then Exit Sub 'v design mode nerobime Bindovnie, lebo tam nema kontext a zobrazuje sa ako prizdny
            Dim Container As GridViewEditFormTemplateContainer 'je to aj pre dataform EditTemplate, lebo dataformEditTemplate dedi zo GridViewEditFormTemplateContainer
            Container = Spolfun.GetEditContainer(Me)
            ' An empty XpoPole or a missing edit container leaves the current value as it is.
            If String.IsNullOrEmpty(XpoPole) = False Then
                If Container Is Nothing = False Then
                    Dim Pole As String
                    Dim NazovProperty As String
                    ' Only the first two dotted segments are used: "A.B!" gives Pole "A!" and
                    ' NazovProperty "B", and in "A.B.C" the "C" is ignored.
                    If XpoPole.Contains(".") = True Then
                        'Jedna sa o pole v objekte Link
                        Pole = String.Format("{0}!", XpoPole.Split("."c)(0))
                        NazovProperty = XpoPole.Split("."c)(1).Replace("!", "")
                        ' The linked object is fetched and checked for null before its member is
                        ' read, so a missing link clears the text and does not throw.
                        Dim Pomoc As Object = Container.DataItem(Pole)
                        If Pomoc Is Nothing = False Then
                            Pomoc = Container.DataItem(Pole).GetMemberValue(NazovProperty)
                            If Pomoc Is Nothing = False Then
                                ' The member is read a second time through DataBinder.Eval and
                                ' goes to Value only if it is not null.
                                Pomoc = DataBinder.Eval(Container.DataItem, Pole).GetMemberValue(NazovProperty)
                                If Pomoc Is Nothing = False Then
                                    Me.Value = Pomoc
                                Else
                                    Me.Text = Nothing
                                End If
                            Else
                                Me.Text = Nothing
                            End If
                        Else
                            Me.Text = Nothing
                        End If
                    Else

                        'pri nove zaloyenom zazname Container.DataItem nie je setnute
                        If Container.Grid.IsNewRowEditing = False Then
                            Dim Pomoc As Object = Container.DataItem
                            If Pomoc Is Nothing = False Then
                                ' DataBinder.Eval resolves XpoPole against the row, and the result
                                ' is assigned to Value, not Text.
                                Me.Value = DataBinder.Eval(Container.DataItem, XpoPole)
                            Else
                                Me.Text = Nothing
                            End If
                        End If
                    End If
                End If
            End If
        End Sub

    End Class

End Namespace
