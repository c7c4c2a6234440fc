Imports System.Threading.Tasks

' s14g002l: written from the caller (002 EditKatalogKarta, after a new catalogue card is saved and Base is set up):
' MinoVio sends only the card's stock, everyone else all the card's values (stock, prices, text fields). The card
' belongs to the window's session, so the work runs on the caller's thread; the caller awaits the finished task and
' commits what was changed on the card.
Partial Public Class BaseLinker

    ''' <summary>Sends the stock of one card to Base.</summary>
    Public Function SpracujAOdsliStavKartyNaBase(lKatalog As tKatalog) As Task
        SpracujAOdsliStavyKartyNaBase(New List(Of tKatalog) From {lKatalog})
        Return Task.CompletedTask
    End Function

    ''' <summary>Sends the stock, the prices and the text fields of one card to Base.</summary>
    Public Function SpracujAOdsliVsetkyVlastnostiKartyNaBase(lKatalog As tKatalog) As Task
        SpracujAOdsliStavACeny(New List(Of tKatalog) From {lKatalog}, True, True)
        Return Task.CompletedTask
    End Function

End Class
