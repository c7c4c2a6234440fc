' Prints a component breakdown for dispatch documents. When the tree node's ParentIndex is 1500,
' PripravMainKolekciu chooses documents from the selected grid rows or from those marked with DL
' and OznacX "X". It builds one row per item and component, stamps each row with the document
' numbers, and totals the issued quantity per catalog number. Tlac runs that build before
' PripravReport, so the report receives MainCollection already filled. Option Compare Text makes
' the string comparisons written in this file case-insensitive.
Option Compare Text

Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Public Class TlacakDLKomponenty
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    Private AplikaciaData As ObneDor.Fw.Data.AplikaciaData = oAplikaciaWin.AplikaciaData

    Dim panel As ObneDor.Fw.Win.uPanelGrid
    Dim lObdobie As String
    Dim collection As ObneDor.Fw.Data.XPCollectionSunDisplay

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Disables the fourth print-scope option; the count check keeps the index in range when fewer
    ''' items exist.
    ''' </summary>
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        If oTlacakEcoSunZGridu.BRadioGroupBase.Properties.Items.Count > 3 Then
            oTlacakEcoSunZGridu.BRadioGroupBase.Properties.Items(3).Enabled = False
        End If
    End Sub
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As ObneDor.EcoSun.Win.TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)


        InitializeComponent()

        ' Each form gets its own unit of work, which every query, re-fetch and new component row
        ' in this class shares.
        Uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        panel = lParamParEcoSun.Panel
        collection = New ObneDor.Fw.Data.XPCollectionSunDisplay(Uow, GetType(tKomponentNaPolozke), False)
    End Sub

    Public Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)

    End Sub

    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        If MyBase.Tlac(odkial, cotlacim) Then
            ' Runs only when the base print succeeds; the collection must be built before the
            ' report is prepared, and True is returned whatever the base returned.
            If JeToMojPanel() Then OdkialTlacim = eGroupNastavenieTlace.Panel
            PripravMainKolekciu(odkial)

            Dim ReportPar As New ReportParObjEcoSun

            Select Case Me.oTlacakTree.ParentIndex
                Case 1500
                    PripravReport("RPT_FENREVEL_TlacKomponentov", oTlacakTree.NodeNazov, Nothing, Nothing, ReportPar, Nothing, False)
            End Select

        End If

        Return True
    End Function


    Public Overrides Sub ChcemPridatVlastne()
        ' The custom report is offered only in document state and only under ParentIndex 1500.
        If oTlacakTree.TypStav = eTypStav.Doklad Then
            Select Case Me.oTlacakTree.ParentIndex
                Case 1500
                    Me.PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_TlacKomponentov")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Returns a query bound to this form's unit of work.
    ''' </summary>
    Function GetQuery(Of T)() As DevExpress.Xpo.XPQuery(Of T)
        Return ObneDor.Fw.Data.DataSpolFun.GetQuery(Of T)(Uow)
    End Function

    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean
        Dim lCisla As String
        lCisla = ""
        Select Case Me.oTlacakTree.ParentIndex
            Case 1500
                'na výdajke
                collection = New ObneDor.Fw.Data.XPCollectionSunDisplay(Uow, GetType(tKomponentNaPolozke), False)
                TypCollection = GetType(tKomponentNaPolozke)
                Dim zoznam As New List(Of tDokladVE)

                'vyber komponent na výdajke pre výpis rozpisu komponent
                Select Case oTlacakEcoSunZGridu.CoeAkeZaznamyGridu
                    ' Selected rows are fetched again by Oid through Uow so the documents belong
                    ' to this unit of work; with no selection the list stays empty and the report
                    ' has no rows.
                    Case eAkeZaznamyGridu.Manualne
                        Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = oTlacakParametreEcoSun?.Panel?.GridView
                        If gridView IsNot Nothing AndAlso gridView.SelectedRowsCount > 0 Then

                            Dim selectedRows() As Integer = gridView.GetSelectedRows()

                            zoznam = New List(Of tDokladVE)()

                            For Each rowHandle In selectedRows

                                Dim dzr As tDokladVE = gridView.GetRow(rowHandle)
                                zoznam.Add(New DevExpress.Xpo.XPQuery(Of tDokladVE)(Uow).Where(Function(dokl) dokl.Oid = dzr.Oid).FirstOrDefault())
                            Next
                        End If

                    ' All other modes take every document with DL set and OznacX equal to "X".
                    Case eAkeZaznamyGridu.FilteredTovary
                        zoznam = (From x As tDokladVE In New DevExpress.Xpo.XPQuery(Of tDokladVE)(Uow).Select(Function(sal) sal) Where x.DL = True And x.OznacX = "X").ToList
                    Case Else
                        zoznam = (From x As tDokladVE In New DevExpress.Xpo.XPQuery(Of tDokladVE)(Uow).Select(Function(sal) sal) Where x.DL = True And x.OznacX = "X").ToList
                End Select


                ' Each number is added after a space, so documents 15 and 17 give " 15 17".
                For Each dokl In zoznam
                    lCisla += " " + CType(dokl, ObneDor.EcoSun.Data.tDokladFS).Cislo.ToString


                    ' One row is created per item and component, so an item whose stock card has
                    ' three components yields three rows.
                    For Each dzr As tPolFS In CType(dokl, ObneDor.EcoSun.Data.tDokladFS).Polozky
                        For Each komp In dzr.SkladKarta.Komponenty
                            Dim kol As New ObneDor.EcoSun.Data.tKomponentNaPolozke(Uow, dzr, komp)
                            collection.Add(kol)
                        Next

                    Next dzr
                Next dokl
                ' Every row carries the full list of document numbers.
                For Each vlo As ObneDor.EcoSun.Data.tKomponentNaPolozke In collection
                    vlo.Doklady = lCisla

                Next
                Dim polozkyZobrazene As New List(Of Guid)()
                Dim PocetCombinacii As New Dictionary(Of String, Decimal)

                'je to kvoli prepoctom v reporte
                For Each vlo As ObneDor.EcoSun.Data.tKomponentNaPolozke In collection
                    ' Each item is counted once, however many component rows it has. Example:
                    ' catalog A with item P1 issuing 2 and having three components, and item P2
                    ' issuing 5 with one component, totals 7, not 2×3+5=11.
                    If Not polozkyZobrazene.Contains(vlo.Polozka.Oid) Then
                        'pre upravu vypoctu spotreby len ak sa zobrazila polozka komponentu v reporte
                        If PocetCombinacii.ContainsKey(vlo.Polozka.Katalog.Cislo) Then
                            Dim reportpocitadlo = PocetCombinacii(vlo.Polozka.Katalog.Cislo)
                            ' Removing and re-adding the key with the new sum updates its total.
                            PocetCombinacii.Remove(vlo.Polozka.Katalog.Cislo)
                            PocetCombinacii.Add(vlo.Polozka.Katalog.Cislo, reportpocitadlo + vlo.Polozka.Vydaj_mj)
                        Else
                            PocetCombinacii.Add(vlo.Polozka.Katalog.Cislo, vlo.Polozka.Vydaj_mj)
                        End If
                        polozkyZobrazene.Add(vlo.Polozka.Oid)
                    End If
                Next vlo
                For Each vlo As ObneDor.EcoSun.Data.tKomponentNaPolozke In collection
                    ' The key always exists here, because the previous loop visited every row's
                    ' catalog number.
                    vlo.PocetPolozkyCelkom = PocetCombinacii(vlo.Polozka.Katalog.Cislo)

                Next
                ' For any other ParentIndex, MainCollection is left unchanged, and True is still
                ' returned.
                MainCollection = collection
        End Select

        Return True
    End Function
End Class
End Namespace
