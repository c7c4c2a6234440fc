' Grid handlers for VE documents: send marked orders to the Packeta and SDS services, read back
' parcel statuses, and set package counts for shipping. Each export method checks CanExecute and
' gets the marked rows from DajOznacene. It then shows a progress list, awaits CreatePackages,
' commits this panel's Uow and refreshes the grid. Each status method runs between a
' WaitForStartApp(True) and WaitForStartApp(False) pair. When Item1 is true, it commits the
' service's own unit of work and passes the returned documents to DpdWorkflow.SpracujDoklady with
' a file logger.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports IFileLogger = ObneDor.EcoSun.Data.IFileLogger

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridVe
    Inherits ObneDor.Fw.Win.uPanelGrid
    Implements iFiscalEcoSunForm


    Private Async Sub PacketaExportObjednavok()
        Dim packetaService = New PacketaService(Me.ADE)

        ' When CanExecute is False, the method leaves before any selection or progress window
        ' appears.
        If Not packetaService.CanExecute() Then Return

        Dim zoznamNaExport = DajOznacene("Export objednávok do Packeta API", "Exportovať")

        ' A Nothing result from DajOznacene ends the export without showing the progress list.
        If zoznamNaExport Is Nothing Then Return

        Info.ListInicializacia("Export objednávok do Packeta API", "Priebeh spracovania:")
        Dim oknoList = Info.OknoList
        oknoList.StartPosition = FormStartPosition.CenterScreen
        oknoList.ShowInTaskbar = True
        Info.ListShow()
        ' DoEvents lets the centered progress window paint before the long await starts.
        Application.DoEvents()

        ' Cast throws InvalidCastException if any marked item is not a tDokladVE; the List
        ' satisfies IReadOnlyCollection, so the CType only changes the static type.
        Await packetaService.CreatePackages(CType(zoznamNaExport.Cast(Of tDokladVE)().ToList(), IReadOnlyCollection(Of tDokladVE)))

        ' The commit goes through this panel's Uow, not the service's, and only after
        ' CreatePackages finishes.
        Me.Uow.CommitChanges()
        Me.RefreshGrid()
        Info.ListShowDialog(False)
    End Sub

    Private Async Sub PacketNacitanieStavuBalikov()
        ' The closing WaitForStartApp(False) call runs on every path that returns normally,
        ' including CanExecute False or Item1 False.
        SpolFun.WaitForStartApp(True, "Kontrola doručenia stavu balíkov.", "ČP", Nothing, Nothing, False)

        Dim packetaService = New PacketaService(Me.ADE)
        If packetaService.CanExecute() Then

            ' Item1 is used as a success flag; Item2 holds the documents passed on for processing.
            Dim vysledok = Await packetaService.CheckPackagesStatus(Of tDokladVE)()
            If vysledok.Item1 Then
                ' Here the service's unit of work is committed, unlike the export path, which
                ' commits Me.Uow.
                packetaService.UnitOfWorkEcoSun.CommitChanges()
                Me.RefreshGrid()

                Dim zoznam = vysledok.Item2
                If zoznam.Count > 0 Then
                    ' The Using block keeps one logger open for both processing passes and
                    ' disposes it afterwards.
                    Using fileLogger As IFileLogger = Logger.GetLogger(ADE, "PacketaLogSubor", True, True, True, "txt", "")
                        DpdWorkflow.SpracujDoklady(ADE, fileLogger, New EcoSunPdfService(Me), zoznam)
                        ' A second pass runs only when Miverio is set; it uses a tDokladODPFV
                        ' report service.
                        If (ADE.SpolocneAppData.Miverio) Then
                            Dim zoznamObj = DpdServiceExtensions.KontrolaPrijatiaObjednavkyEshop(ADE, fileLogger)
                            Dim ecoSunServices = New EcoSunServices()
                            'Potrebny iny report na vystup
                            DpdWorkflow.SpracujDoklady(ADE, fileLogger, ecoSunServices.DajEcoSunPdfService(Me.oAplikaciaWin, GetType(tDokladODPFV)), zoznamObj)
                        End If

                    End Using
                End If
            End If
        End If

        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
    End Sub

    Private Async Sub SdsExportObjednavok()
        Dim sdsService = New SdsService(Me.ADE)

        If Not sdsService.CanExecute() Then Return

        Dim zoznamNaExport = DajOznacene("Export objednávok do SDS API", "Exportovať")

        If zoznamNaExport Is Nothing Then Return

        Info.ListInicializacia("Export objednávok do SDS API", "Priebeh spracovania:")
        Dim oknoList = Info.OknoList
        oknoList.StartPosition = FormStartPosition.CenterScreen
        oknoList.ShowInTaskbar = True
        Info.ListShow()
        Application.DoEvents()

        Await sdsService.CreatePackages(CType(zoznamNaExport.Cast(Of tDokladVE)().ToList(), IReadOnlyCollection(Of tDokladVE)))

        Me.Uow.CommitChanges()
        Me.RefreshGrid()
        Info.ListShowDialog(False)
    End Sub

    Private Async Sub SdsNacitanieStavuBalikov()
        SpolFun.WaitForStartApp(True, "Kontrola doručenia stavu balíkov.", "ČP", Nothing, Nothing, False)

        Dim sdsService = New SdsService(Me.ADE)
        If sdsService.CanExecute() Then

            Dim vysledok = Await sdsService.CheckPackagesStatus(Of tDokladVE)()
            If vysledok.Item1 Then
                ' If UnitOfWorkEcoSun is not a UnitOfWorkSun, the cast throws before the commit.
                CType(sdsService.UnitOfWorkEcoSun, UnitOfWorkSun).CommitChanges()
                Me.RefreshGrid()

                Dim zoznam = vysledok.Item2
                If zoznam.Count > 0 Then
                    ' SDS logs under its own key and has no second pass.
                    Using fileLogger As IFileLogger = Logger.GetLogger(ADE, "SdsLogSubor", True, True, True, "txt", "")
                        DpdWorkflow.SpracujDoklady(ADE, fileLogger, New EcoSunPdfService(Me), zoznam)
                    End Using
                End If
            End If
        End If

        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
    End Sub

    Private Async Function Expedicia() As Threading.Tasks.Task(Of Boolean)   ' napr. pridavanie poctu balikov
        ' The function returns True on every path, including when no document is being edited.
        If Me.EditDoklad Is Nothing Then Return True
        Await GridKontrolaVE.NastavPocetBalikov(EditDoklad.Oid, Me.oAplikaciaWin, Me.ParentForm)
        Me.RefreshGrid()
        Return True
    End Function

    Private Async Sub BarButtonItemExpeduj_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemExpeduj.ItemClick
        ' The Boolean result is awaited but discarded.
        Await Expedicia()
    End Sub

End Class
End Namespace
