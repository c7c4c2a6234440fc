' Prints a component report for the rows selected in a component grid panel. The constructor takes
' the panel and its unit of work from the print parameters. Tlac lets the base class decide
' whether printing goes ahead, calls PripravMainKolekciu to read the selected grid rows, and picks
' the report name by the tree node's parent index. ChcemPridatVlastne offers the same report as a
' custom entry.
Imports System.Collections.Generic
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.XtraForm
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Public Class TlacakKartaKomponent
    Inherits TlacakEcoSun

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
    End Sub

    Dim upanelTlace As uPanelGridKartaKomponent = Nothing
    Dim lUow As UnitOfWorkEcoSun = Nothing

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakTreeItem,
                   ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' The panel must be a uPanelGridKartaKomponent or the cast throws. Its unit of work is
        ' kept for the objects built later, so an instance made with the parameterless constructor
        ' has both fields Nothing and cannot print.
        upanelTlace = CType(lParamParEcoSun.Panel, uPanelGridKartaKomponent)
        lUow = CType(upanelTlace.Uow, UnitOfWorkEcoSun)
        InitializeComponent()
    End Sub


    Overrides Function PripravMainKolekciu(ByVal TypTlace As Integer) As Boolean

        Me.TypCollection = GetType(tKomponentar)
        Dim li As Integer = 0
        Dim lnuoList As New List(Of tKomponentar)
        Dim nuoDoklad As XPObjectObneDor
        ' Each selected row handle is turned into its row object and cast to tKomponentar, keeping
        ' the selection order. No selection gives an empty list, and a row of another type throws.
        For Each li In CType(upanelTlace.GridView, ColumnView).GetSelectedRows()
            nuoDoklad = CType(CType(upanelTlace.GridView, ColumnView).GetRow(li), XPObjectObneDor)
            lnuoList.Add(CType(nuoDoklad, tKomponentar))
        Next

        MainCollection = DajDataPreTlac(lnuoList)

        Return True
    End Function


    Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        If (MyBase.Tlac(eGroupNastavenieTlace.denne, cotlacim)) Then
            If PripravMainKolekciu(eTypTlace.SoSpecTlac) Then
                ' Only the parent index nodeFENREVEL_KARTA_KOMP prepares a report; any other index
                ' prints nothing, yet the method still returns True.
                Select Case oTlacakTree.ParentIndex
                    Case nodeFENREVEL_KARTA_KOMP
                        PripravReport("RPT_FENREVEL_KartaKomponent", Me.oTlacakTree.NodeNazov)
                    Case Else
                End Select
            End If
        End If
        Return True
    End Function


    Overrides Sub ChcemPridatVlastne()
        ' The report is registered only when the node's state is ZA_POVINNI and its parent index
        ' is 343.
        If oTlacakTree.TypStav = eTypStav.ZA_POVINNI Then
            Select Case oTlacakTree.ParentIndex
                Case 343
                    PridajVlastne(Me.oTlacakTree, "RPT_FENREVEL_KartaKomponent")
                Case Else
            End Select
        End If
    End Sub

    Private Function DajDataPreTlac(ByVal lCollection As List(Of tKomponentar)) As XPCollectionSunDisplay

        ' The returned collection holds a single new tKomponentar created in the panel's unit of
        ' work.
        Dim lXPColDisplay As New XPCollectionSunDisplay(lUow, GetType(tKomponentar), False)
        Dim lObjPreprava As New tKomponentar(lUow)
        lObjPreprava.Oid = Guid.Empty
        Dim lXpcol As New XPCollectionSun(Of tKomponentar)(lUow, False)
        For Each obj As tKomponentar In lCollection
            lXpcol.Add(obj)
        Next
        lXPColDisplay.Add(lObjPreprava)
        Return lXPColDisplay
    End Function


End Class
End Namespace
