Imports System.Runtime.CompilerServices
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Adds to a price list the catalog items that a document uses but the list does not have yet.
''' </summary>
Friend Module tCennikExtensions

    <Extension()>
    Public Sub ImportujPolozky(cennik As tCennik, doklad As tDoklad)
        'hotove polpolozky v prislusnom cennku
        'hotove polpolozky z aktualneho dokladu

        ' Jedna sa o polpolozky ktore nemaju spoluprace v cenniku vytvoreme polozku v danom cennniku

        Dim uow = cennik.Uow

        ' This Oid list is built once before the loop and is not updated inside it.
        Dim idkatalky As List(Of Guid) = cennik.CennikPolozky.Cast(Of tCennikPolozka).Select(Function(cp) cp.Katalog.Oid).ToList()
        Dim polozkyNaImport As Func(Of tPol, Boolean) = Function(importPolozka As tPol) Not idkatalky.Contains(importPolozka.Katalog.Oid)
        For Each po As tPol In doklad.PolozkyBase
            If polozkyNaImport(po) Then
                Dim cenikPolozka As tCennikPolozka
                ' Creating the item in the unit of work registers it. The single commit below
                ' saves every new item at once, and it also runs when nothing was added.
                cenikPolozka = New tCennikPolozka(uow) With {
                        .Cennik = cennik,
                        .Katalog = po.Katalog,
                        .CenaBezDph = po.CenaBezDph,
                        .CenaDph = po.CenaDph
                        }
            End If
        Next

        uow.CommitChanges()
    End Sub
End Module
End Namespace
