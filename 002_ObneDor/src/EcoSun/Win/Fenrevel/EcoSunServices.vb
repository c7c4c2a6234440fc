' Builds the EcoSun services handed out through IEcoSunServices: a PDF service, the online
' document import form and the customer card editor type. For the PDF service, a fresh unit of
' work is created over the application data and given to a grid panel chosen by document type.
' That panel is then wrapped by EcoSunPdfService, which prints through it.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class EcoSunServices
    Implements IEcoSunServices

    Public Function DajEcoSunPdfService(oAplikaciaWin As Fw.Win.AplikaciaWin, dokladTyp As Type) As IEcoSunPdfService Implements IEcoSunServices.DajEcoSunPdfService

        Dim oad = oAplikaciaWin.AplikaciaData
        ' CType requires the application data to be an AplikaciaDataEcosun, otherwise it throws
        ' InvalidCastException; each call gets its own unit of work.
        Dim oUow As New Data.UnitOfWorkEcoSun(CType(oad, Data.AplikaciaDataEcosun))
        Dim oPanelGridOrigin As Fw.Win.uPanelGrid = Nothing
        ' The comparison is exact type identity, so a subclass of tDokladVE or tDokladODPFV
        ' matches neither branch.
        If dokladTyp Is GetType(tDokladVE) Then
            Dim dokladPanelGrid As New uPanelGridVe
            dokladPanelGrid.oAplikaciaWin = oAplikaciaWin
            dokladPanelGrid.oAplikaciaData = oad
            dokladPanelGrid.Uow = oUow
            dokladPanelGrid.PomObjectType = dokladTyp
            oPanelGridOrigin = dokladPanelGrid
        ElseIf dokladTyp Is GetType(tDokladODPFV) Then
            Dim dokladPanelGrid As New uPanelGridODPFV
            dokladPanelGrid.oAplikaciaWin = oAplikaciaWin
            dokladPanelGrid.oAplikaciaData = oad
            dokladPanelGrid.Uow = oUow
            dokladPanelGrid.PomObjectType = dokladTyp
            oPanelGridOrigin = dokladPanelGrid
        End If
        ' Any other document type leaves the panel Nothing, which this assertion reports only in
        ' debug builds.
        Debug.Assert(oPanelGridOrigin IsNot Nothing)

        Return New EcoSunPdfService(oPanelGridOrigin)
    End Function

    Public Function DajImportDokladovEcoSunOnline(oAplikaciaWin As Fw.Win.AplikaciaWin) As System.Windows.Forms.Form Implements IEcoSunServices.DajImportDokladovEcoSunOnline
        Return New ImportDokladovEcoSunOnline(oAplikaciaWin)
    End Function

    Public Function DajTypEditShopZakaznickaKarta() As Type Implements IEcoSunServices.DajTypEditShopZakaznickaKarta
        Return GetType(Global.ObneDor.SelneRix.Win.Fenrevel.EditShopZakaznickaKarta)
    End Function

End Class
End Namespace
