Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
    Partial Public Class EditPol

        ''' <summary>
        ''' s16g002u, from its caller (the bulk add of picked cards, EditPol.10): with the Pulz database a card that
        ''' already has a line on the document is skipped, so a repeated pick does not add it twice.
        ''' </summary>
        Private Function PulzVynechaj(pKarta As tKarta) As Boolean
            Return AplikaciaData.SpolocneAppData.Pulz AndAlso KartaJeNaDoklade(pKarta)
        End Function

        ''' <summary>
        ''' s16g002u, from its caller (the bulk add in the inventory-with-stocks mode, EditPol.10): the picked quantity is
        ''' the card's stock, so a card the inventory document already counts is skipped.
        ''' </summary>
        Private Function InventuraSoStavmiVynechaj(pKarta As tKarta) As Boolean
            Return KartaJeNaDoklade(pKarta)
        End Function

        ''' <summary>True when a line of the document (not deleted) holds this stock card.</summary>
        Private Function KartaJeNaDoklade(pKarta As tKarta) As Boolean
            If pKarta Is Nothing OrElse ParentDoklad Is Nothing Then Return False
            For Each pol As tPol In ParentDoklad.PolozkyBase
                If Not pol.IsDeleted AndAlso pol.SkladKarta IsNot Nothing AndAlso pol.SkladKarta.Oid = pKarta.Oid Then Return True
            Next
            Return False
        End Function

        ''' <summary>
        ''' s16g002u, from its caller (EditPol.4, form set-up): the buttons of the hidden helper bar Bar1 (Plus, stock
        ''' positions) are moved to the end of the form's main bar, as the other edit forms move theirs.
        ''' </summary>
        Public Sub MoveBarButtons()
            PridajPolozkyNaHlavnyBar(Bar1, BarHlavny.ItemLinks.Count)
        End Sub

        ''' <summary>
        ''' s16g002u, from its caller (the quantity editor's Validated, EditPol.8): with AsTrading the typed quantity of
        ''' an issue document is written to the line's issue (Vydaj), whichever field the editor is bound to, before the
        ''' units are recounted.
        ''' </summary>
        Private Sub NastavVydajAsTrading()
            If Not AplikaciaData.SpolocneAppData.AsTrading Then Exit Sub
            If pbCalcEditKusy Is Nothing OrElse EditPolozka Is Nothing OrElse ParentDoklad Is Nothing Then Exit Sub
            If ParentDoklad.TpohVydaj Then EditPolozka.Vydaj = pbCalcEditKusy.Value
        End Sub

    End Class
End Namespace
