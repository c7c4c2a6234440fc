Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam

Partial Public Class TlacakPrehladyPam

    ' Another version's designer holds these two; this version's designer does not: free controls on no form.
    ' CheckEditPKsoboStrom.Tag chooses the node layout of the 2411 statement (Nothing or 1: ReplaceAllNodes, else
    ' ReplaceAllNodes2).
    Friend WithEvents CheckEditPKsoboStrom As New bCheckEdit With {.Name = "CheckEditPKsoboStrom"}

    ' The caption of the print grid the XML statement export sets (C531, monthly overview).
    Friend oTlacakgrid As New TlacakGridPopis

    Friend Class TlacakGridPopis
        Public Property CaptionGrid As String
    End Class

End Class

End Namespace
