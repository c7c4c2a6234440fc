' Prints the per-item sales overview from the grid the user has open. Tlac first runs PredTlac,
' then checks that the active panel shows the expected grid, and copies that grid's rows into a
' flat DataTable with PripravData. It passes that table's default view, the report index and the
' tree item's custom layout to PripravReport. JeTlacZGridu marks the report as printed from a
' grid, and ChcemPridatVlastne registers a custom layout under the same report name.
Option Compare Text

Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Public Class TlacakOdbytPoPolozkach
        Inherits TlacakEcoSunZGridu

        ''' <summary>
        ''' Tlac compares this with the panel's GridID; because of Option Compare Text, that
        ''' comparison ignores letter case.
        ''' </summary>
        Public Const GridIdentifikator As String = "Obchodne_odbytPoPolozkach"
        Public Const IndexReportu As Integer = 1471
        Public Const NazovReportu As String = "RPT_FENREVEL_OdbytPoPolozkach"

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal parametre As TlacakParametreEcoSun, ByVal polozka As TlacakForm.TlacakTreeItem, ByVal aplikacia As AplikaciaWinEcoSun)
            MyBase.New(parametre, polozka, aplikacia)
        End Sub

        Public Overrides Function JeTlacZGridu() As (JeTlac As Boolean, prerusovacZaznamov As eAkeZaznamyGridu)
            Return (True, eAkeZaznamyGridu.VsetkyBezOpakovani)
        End Function

        ''' <summary>
        ''' Defines five string columns, then eight decimal columns; Rows.Add fills them by
        ''' position, so the value order below must match this column order.
        ''' </summary>
        Public Shared Function PripravData(ByVal view As GridView) As DataTable
            Dim dt As New DataTable("OdbytPoPolozkach")
            For Each str As String In New String() {"Sklad", _
                                          "Cislo", _
                                          "Nazov", _
                                          "Skupina", _
                                          "HS"}
                dt.Columns.Add(str, GetType(String))
            Next
            For Each str As String In New String() {"Mnozstvo_DL", _
                                          "CenaBezDph_DL", _
                                          "CenaDph_DL", _
                                          "Mnozstvo_FA", _
                                          "CenaBezDph_FA", _
                                          "CenaDph_FA", _
                                          "SpoluPriemCena", _
                                          "MarzaObdobie"}
                dt.Columns.Add(str, GetType(Decimal))
            Next
            ' Data row handles run from 0 to DataRowCount - 1, so the loop takes the view's data
            ' rows in their current filtered and sorted order and skips group rows.
            For i As Integer = 0 To view.DataRowCount - 1
                ' Rows that are not tTlacakKartaPohybyDLvsFA objects are left out rather than
                ' raising an error.
                Dim dr As tTlacakKartaPohybyDLvsFA = TryCast(view.GetRow(i), tTlacakKartaPohybyDLvsFA)
                If dr Is Nothing Then
                    Continue For
                End If
                dt.Rows.Add(dr.Sklad, _
                            dr.Cislo, _
                            dr.Nazov, _
                            If(dr.Karta?.KartaSkupina?.Skupina, String.Empty), _
                            If(dr.Karta?.HS?.Cislo, String.Empty), _
                            dr.Mnozstvo_DL, _
                            dr.CenaBezDph_DL, _
                            dr.CenaDph_DL, _
                            dr.Mnozstvo_FA, _
                            dr.CenaBezDph_FA, _
                            dr.CenaDph_FA, _
                            dr.SpoluPriemCena, _
                            dr.MarzaObdobie)

            Next
            Return dt
        End Function

        Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
            ' If PredTlac fails, printing stops before the panel is even inspected.
            If Not PredTlac(Nothing, cotlacim) Then
                Return False
            End If

            Dim view As Fw.Win.uPanelGrid = oTlacakParametreEcoSun.Panel
            ' Printing is refused when no panel is open or when another grid is active, because
            ' PripravData expects this grid's row type.
            If view Is Nothing OrElse view.GridID <> GridIdentifikator Then
                Info.Vystraha("Zostavu otvorte z prehľadu Odbyt po položkách.")
                Return False
            End If

            Dim dtTlac As DataTable = PripravData(view.GridView)
            ' An empty table, for example when every row is filtered out, gives a notice instead
            ' of a blank report.
            If dtTlac.Rows.Count = 0 Then
                Info.Oznam("Prehľad neobsahuje žiadne záznamy na tlač.")
                Return False
            End If

            ' The report binds to the table's DefaultView and uses the tree item's custom layout
            ' name.
            Dim oReportParEcoSun As New ReportParObjEcoSun With {.idTlace = IndexReportu, _
                                                                 .RozlozenieReportu = oTlacakTree.NazovRepxVlastne, _
                                                                 .BindingList = dtTlac.DefaultView}

            Return PripravReport(NazovReportu, oTlacakTree.NodeNazov, Nothing, Nothing, oReportParEcoSun, Nothing, False)
        End Function

        Public Overrides Sub ChcemPridatVlastne()
            PridajVlastne(oTlacakTree, NazovReportu)
        End Sub
    End Class
End Namespace
