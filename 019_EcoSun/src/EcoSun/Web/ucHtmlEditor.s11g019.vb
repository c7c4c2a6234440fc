Namespace EcoSun.Web
    ' The user control of the note templates (ucHtmlEditor1) around one bASPxHtmlEditor, which ucEdit reads and
    ' writes as RTF (PriradRtfDoHtmlEdit, DajRtfzHtmlEdit).
    Public Class ucHtmlEditor
        Inherits System.Web.UI.UserControl

        Private ReadOnly _htmlEditor As New bASPxHtmlEditor With {.ID = "HtmlEditor"}

        Public ReadOnly Property HtmlEditor As bASPxHtmlEditor
            Get
                Return _htmlEditor
            End Get
        End Property

        Protected Overrides Sub CreateChildControls()
            MyBase.CreateChildControls()
            Controls.Add(_htmlEditor)
        End Sub
    End Class
End Namespace
