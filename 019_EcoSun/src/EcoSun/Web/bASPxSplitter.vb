' Splitter subclass whose empty constructor keeps every DevExpress default.
Namespace EcoSun.Web
    Public Class bASPxSplitter
        Inherits DevExpress.Web.ASPxSplitter.ASPxSplitter

        Public Sub New()

        End Sub

    End Class

End Namespace
