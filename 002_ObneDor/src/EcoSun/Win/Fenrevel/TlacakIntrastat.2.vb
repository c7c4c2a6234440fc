' Produces Intrastat output for the selected print-tree node. Tlac runs the base check, reloads
' changed objects and builds the main collection, then branches on the node's parent index. That
' branch leads either to an XML export or to one of two named report layouts. ChcemPridatVlastne
' lets custom layouts be added for the same report-based indexes. The XML path passes the main
' collection to ExportToXmlIntrastat, which picks the XML kind from the index.
Imports Eco.Base
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI
Imports System.ComponentModel.DataAnnotations
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakIntrastat
    Inherits TlacakEcoSun

    Dim lporadiePolozky As Integer = 1
    Public Sub New()

        AplikaciaData = DirectCast(oAplikaciaWin, AplikaciaWin).AplikaciaData
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, lstruTlacakTree As TlacakForm.TlacakTreeItem, lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        ' DirectCast throws if oAplikaciaWin is not an AplikaciaWin, so construction fails rather
        ' than leaving AplikaciaData empty.
        AplikaciaData = DirectCast(oAplikaciaWin, AplikaciaWin).AplikaciaData
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        TypTlacenia = eTypTlaceniaTlacak.normalny
        panel = lParamParEcoSun.Panel
    End Sub
    Public Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
        MyBase.PripravParametreReportu(odkial, lcotlacim)
    End Sub
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean
        ' A False from the base skips all printing, yet the caller still receives True.
        If Not MyBase.Tlac(odkial, cotlacim) Then
            Return True
        End If
        ' Reloading before the collection is built means the printout reflects changes made
        ' elsewhere in this unit of work.
        Me.Uow.ReloadChangedObjects()
        PripravMainKolekciu(odkial)

        ' 331 and 334 export XML, and the index is passed on as the XML kind; 332/335 and 333/336
        ' share two layouts; any other index prints nothing.
        Select Case oTlacakTree.ParentIndex
            Case 331
                TlacXMLintrastat(True, 331, False)
            Case 332
                PripravReport("RPT_FENREVEL_Intrastat", oTlacakTree.NodeNazov)
            Case 333
                PripravReport("RPT_FENREVEL_IntrastatPol", oTlacakTree.NodeNazov)
            Case 334
                TlacXMLintrastat(True, 334, False)
            Case 335
                PripravReport("RPT_FENREVEL_Intrastat", oTlacakTree.NodeNazov)
            Case 336
                PripravReport("RPT_FENREVEL_IntrastatPol", oTlacakTree.NodeNazov)
        End Select

        Return True
    End Function
    Public Overrides Sub ChcemPridatVlastne()
        ' Custom layouts are offered only for data-state nodes, using the same index-to-layout
        ' pairs as Tlac.
        If oTlacakTree.TypStav = eTypStav.udaje Then
            Select Case oTlacakTree.ParentIndex
                Case 332
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_Intrastat")
                Case 333
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_IntrastatPol")
                Case 335
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_Intrastat")
                Case 336
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_IntrastatPol")
            End Select
        End If

    End Sub
    Private Sub TlacXMLintrastat(ByVal lShowAfterCreate As Boolean, ByVal lAke As Integer, ByVal lNeprepisuj As Boolean)
        ' With an empty collection, the user gets a message and no export object is created.
        If MainCollection.Count = 0 Then
            MsgBox("Žiadne doklady pre Intrastat")
            Exit Sub
        End If
        Dim lExportToXmlIntrastat = New ExportToXmlIntrastat(AplikaciaData)
        lExportToXmlIntrastat.SetSourceObject(MainCollection)
        lExportToXmlIntrastat.RozhodniAkyXml(lAke, lNeprepisuj)
        If lShowAfterCreate Then lExportToXmlIntrastat.otvorTargetXml()
        lExportToXmlIntrastat.PrelozDoCielovehoAdresare(True)
    End Sub
End Class
End Namespace
