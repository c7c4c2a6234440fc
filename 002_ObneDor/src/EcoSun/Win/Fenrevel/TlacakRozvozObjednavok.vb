' Prints a delivery report for the order documents selected in a grid panel. The constructor takes
' the panel and its unit of work from the print parameters. Tlac lets the base class decide
' whether to go on, PripravMainKolekciu gathers the selected tDokladOPF rows, and the report name
' is chosen by the tree node's parent index. ChcemPridatVlastne offers the same report as a custom
' entry.
Imports System.Collections.Generic
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.XtraForm
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class TlacakRozvozObjednavok
    Inherits TlacakEcoSun

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub
    Dim upanelTlace As uPanelGridODPFV = Nothing
    Dim lUow As UnitOfWorkEcoSun = Nothing

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakTreeItem,
                   ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' The panel must be a uPanelGridODPFV or the cast throws. Its unit of work is used for
        ' every object DajDataPreTlac creates, so these fields must be set before printing.
        upanelTlace = CType(lParamParEcoSun.Panel, uPanelGridODPFV)
        lUow = CType(upanelTlace.Uow, UnitOfWorkEcoSun)
        InitializeComponent()
    End Sub

    Overrides Function PripravMainKolekciu(ByVal TypTlace As Integer) As Boolean

        Me.TypCollection = GetType(tTlacakRozvozObjednavok)
        Dim li As Integer = 0
        Dim lDoklad As New List(Of tDokladOPF)
        Dim nuoDoklad As XPObjectObneDor
        ' Row handles come back in selection order. Each row object is cast to tDokladOPF, so a
        ' row of another type throws and an empty selection yields an empty list.
        For Each li In CType(upanelTlace.GridView, ColumnView).GetSelectedRows()
            nuoDoklad = CType(CType(upanelTlace.GridView, ColumnView).GetRow(li), XPObjectObneDor)
            lDoklad.Add(CType(nuoDoklad, tDokladOPF))
        Next

        MainCollection = DajDataPreTlac(lDoklad)

        Return True
    End Function

    Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        If (MyBase.Tlac(eGroupNastavenieTlace.denne, cotlacim)) Then
            If PripravMainKolekciu(eTypTlace.SoSpecTlac) Then
                ' Only the parent index nodeFENREVEL_ObjednavkyEUI prepares a report; for any
                ' other index nothing is printed, but True is still returned.
                Select Case oTlacakTree.ParentIndex
                    Case nodeFENREVEL_ObjednavkyEUI
                        PripravReport("RPT_FENREVEL_RozvozObj", Me.oTlacakTree.NodeNazov)
                    Case Else
                End Select
            End If
        End If
        Return True
    End Function


    Overrides Sub ChcemPridatVlastne()
        ' The report is registered only when the node's state is ZA_POVINNI and its parent index
        ' is 165.
        If oTlacakTree.TypStav = eTypStav.ZA_POVINNI Then
            Select Case oTlacakTree.ParentIndex
                Case 165
                    PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_RozvozObj")
                Case Else
            End Select
        End If
    End Sub

    Private Function DajDataPreTlac(ByVal lCollection As List(Of tDokladOPF)) As XPCollectionSunDisplay

        ' All selected documents are packed into one tTlacakRozvozObjednavok. For example, three
        ' selected rows give a display collection of one item whose Objednavky holds those three
        ' documents.
        Dim lXPColDisplay As New XPCollectionSunDisplay(lUow, GetType(tTlacakRozvozObjednavok), False)
        Dim lObjPreprava As New tTlacakRozvozObjednavok(lUow)
        lObjPreprava.Oid = Guid.Empty
        Dim lXpcol As New XPCollectionSun(Of tDokladOPF)(lUow, False)
        For Each obj As tDokladOPF In lCollection
            lXpcol.Add(obj)
        Next
        lObjPreprava.Objednavky = lXpcol
        lXPColDisplay.Add(lObjPreprava)
        Return lXPColDisplay
    End Function

End Class
End Namespace
