' The attachments panel of two forms under the other name their files give it: EditMelvavelSobas's designer creates
' UPanelGridFileEcoSun1 and its second part sets UPanelGridFileSelneRix1; EditMelvavelPrihlaseny's designer creates
' UPanelGridFileSelneRix1 and its code fills UPanelGridFileEcoSun1. One panel each.
Namespace EcoSun.Win.Melvavel
Partial Public Class EditMelvavelSobas
    Private ReadOnly Property UPanelGridFileSelneRix1 As ObneDor.SelneRix.Win.uPanelGridFileSelneRix
        Get
            Return UPanelGridFileEcoSun1
        End Get
    End Property
End Class

Partial Public Class EditMelvavelPrihlaseny
    Private ReadOnly Property UPanelGridFileEcoSun1 As ObneDor.SelneRix.Win.uPanelGridFileSelneRix
        Get
            Return UPanelGridFileSelneRix1
        End Get
    End Property
End Class
End Namespace
