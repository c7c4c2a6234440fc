' Lists the combinations of organization and delivery address, taken from a set of documents,
' whose summed item values exceed the global order limit in the settings. The second constructor
' takes the documents and builds one tLimitOBJ per distinct pair: it stores the latest document
' date and a sum computed by NapocitajPolozky, keeps only rows over the limit, and adds them to
' the collection. On load, that collection is bound to a read-only grid with checkbox row
' selection.
Imports System.Linq
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports Elcomm

Namespace EcoSun.Win.Fenrevel
Public Class GridLimitOBJ
    Inherits bXtraForm

    Private col As XPCollectionSun(Of tLimitOBJ)
    Private odpfv As Object
    Private uow As UnitOfWorkEcoSun

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()

    End Sub

    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal doklady As IEnumerable(Of tDokladODPFV))
        MyBase.New(lAplikaciaWin)

        InitializeComponent()
        Me.RezimFormu = eFormRezim.Edit
        ' The rows share the first document's unit of work, so an empty document set fails here
        ' before any grid is built.
        uow = doklady.FirstOrDefault.Uow
        col = New XPCollectionSun(Of tLimitOBJ)(uow, False)
        VratData(doklady)
    End Sub

    Private Sub VratData(ByVal doklady As IEnumerable(Of tDokladODPFV))
        Dim lListDoklady = doklady.ToList
        ' Loads the item collections of all documents in one go before the loops below read them.
        uow.PreFetch(Of tDokladODPFV)(lListDoklady, New String() {"Polozky"})
        Dim lListTuple As New List(Of Tuple(Of tOrganizacia, tAdresa))
        For Each odpfv As tDokladODPFV In doklady
            lListTuple.Add(New Tuple(Of tOrganizacia, tAdresa)(odpfv.Organizacia, odpfv.AdresaDorucenia))
        Next
        ' Pairs are compared through Tuple component equality, so documents with the same
        ' organization and address produce a single row.
        Dim cuhl As List(Of tLimitOBJ) = lListTuple.Distinct.Select(Function(o)
                                                                        Return New tLimitOBJ(uow) With {.Organizacia = o.Item1, .AdresaDorucenia = o.Item2}
                                                                    End Function).ToList
        For Each cuh As tLimitOBJ In cuhl
            Dim listSuma As New List(Of Decimal)
            ' A missing address forms its own group: only documents without an address match it.
            If cuh.AdresaDorucenia IsNot Nothing Then
                cuh.MaxDatum = doklady.Where(Function(d) d.Organizacia.Oid = cuh.Organizacia.Oid AndAlso d.AdresaDorucenia IsNot Nothing AndAlso d.AdresaDorucenia.Oid = cuh.AdresaDorucenia.Oid).Max(Function(d) d.Datum)
                NapocitajPolozky(doklady.Where(Function(d) d.Organizacia.Oid = cuh.Organizacia.Oid AndAlso d.AdresaDorucenia IsNot Nothing AndAlso d.AdresaDorucenia.Oid = cuh.AdresaDorucenia.Oid), listSuma)
            Else
                cuh.MaxDatum = doklady.Where(Function(d) d.Organizacia.Oid = cuh.Organizacia.Oid AndAlso d.AdresaDorucenia Is Nothing).Max(Function(d) d.Datum)
                NapocitajPolozky(doklady.Where(Function(d) d.Organizacia.Oid = cuh.Organizacia.Oid AndAlso d.AdresaDorucenia Is Nothing), listSuma)
            End If
            cuh.Suma = listSuma.Sum
        Next
        ' The limit is a strict lower bound; for example, with a limit of 1000, a sum of exactly
        ' 1000 is dropped.
        cuhl = cuhl.Where(Function(d) d.Suma > CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.LimitObjednavok).ToList
        col.AddRange(cuhl)
    End Sub

    ''' <summary>
    ''' Collects every item value of the group into the list, then removes a value for each item
    ''' whose catalog also appears in a later document of an organization with AktualizujDodod
    ''' False.
    ''' </summary>
    Private Sub NapocitajPolozky(ByVal doklady As IEnumerable(Of tDokladODPFV), ByVal suma As List(Of Decimal))
        For Each d As tDokladODPFV In doklady
            For Each p As tPolOPF In d.Polozky
                suma.Add(p.SumaHodnotyPoloziekNaVybavenie)
            Next

            For Each d1 As tDokladODPFV In doklady.Where(Function(o) o.Organizacia.AktualizujDodod = False)
                For Each p As tPolOPF In d.Polozky
                    If d1.Polozky.Cast(Of tPolOPF).Any(Function(x) x.Katalog IsNot Nothing AndAlso p.Katalog IsNot Nothing AndAlso x.Katalog.Oid = p.Katalog.Oid) AndAlso d.Datum < d1.Datum Then
                        ' List.Remove drops the first equal value in the list, not necessarily the
                        ' one added for this item.
                        suma.Remove(p.SumaHodnotyPoloziekNaVybavenie)
                    End If
                Next
            Next
        Next
    End Sub

    Private Sub GridLimitOBJ_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim new1 As New tLimitOBJ(uow)

        UPanelGrid1.NovyDisabled = True
        UPanelGrid1.VymazDisabled = True
        UPanelGrid1.VypniEdit = True
        UPanelGrid1.NechcemNovyDvojklik = True
        UPanelGrid1.NieBaseGridDvojklik = True

        ' Binds the filtered rows to the grid; the flags above block creating, deleting and
        ' editing rows.
        UPanelGrid1.InitAsParent(col, Nothing, AplikaciaWin, True, False, Nothing)
        UPanelGrid1.BarButtonItemVyber1.Caption = "Vybrať organizáciu"
        UPanelGrid1.GridView.OptionsSelection.ShowCheckBoxSelectorInColumnHeader = DevExpress.Utils.DefaultBoolean.Default
        UPanelGrid1.GridView.OptionsSelection.ResetSelectionClickOutsideCheckboxSelector = False
        UPanelGrid1.GridView.OptionsSelection.CheckBoxSelectorColumnWidth = 30
        UPanelGrid1.GridView.FocusedColumn = UPanelGrid1.GridView.GetVisibleColumn(0)
        UPanelGrid1.GridControl.Select()
    End Sub

End Class
End Namespace
