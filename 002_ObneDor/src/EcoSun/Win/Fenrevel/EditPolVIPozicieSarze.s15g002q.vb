Namespace EcoSun.Win.Fenrevel
Partial Class EditPolVIPozicieSarze
    ''' <summary>s15g002q: the edited item as the stock-document item it is; the counter item's card, unit and quantity live there.</summary>
    Private ReadOnly Property EditPolozkaFS As tPolFS
        Get
            Return DirectCast(EditPolozka, tPolFS)
        End Get
    End Property
End Class
End Namespace
