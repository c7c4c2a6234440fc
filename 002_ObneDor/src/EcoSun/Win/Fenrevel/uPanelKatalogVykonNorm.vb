Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data


Namespace EcoSun.Win.Fenrevel
Public Class uPanelKatalogVykonNorm

    Inherits bXtraUserControl

    Dim oEditKatalog As EditKatalogKarta

#Region "Inicializacia"
    ''' <summary>
    ''' lEditKatalog must not be Nothing. It is dereferenced at once, as is its ObjektKatalog.
    ''' </summary>
    Public Sub Inicializuj(ByVal lEditKatalog As EditKatalogKarta)

        oEditKatalog = lEditKatalog

        ' Without a card, KartaPreVypocetVN keeps whatever value it already had. It is not
        ' cleared.
        If (Not (oEditKatalog.ObjektKarta Is Nothing)) Then
            'Nastavenie Karty pre Katalog
            oEditKatalog.ObjektKatalog.KartaPreVypocetVN = oEditKatalog.ObjektKarta
        End If


        '--------- nacitaj Kolekcie Catalog a Katalog -----------
        Dim lType As Type = Nothing
        ' Nortevik is checked before Rallevik, so if both are set the NORTEVIK norm editor is used. If
        ' neither is set, the generic editor is used.
        If oEditKatalog.AplikaciaData.SpolocneAppData.Nortevik Then
            lType = GetType(EditVykonovaNormaNORTEVIK)
        ElseIf oEditKatalog.AplikaciaData.SpolocneAppData.Rallevik Then
            lType = GetType(EditVykonovaNormaRallevik)
        Else
            lType = GetType(EditVykonovaNorma)
        End If
        UPanelGridVykonovaNorma1.InitAsChildEdit(oEditKatalog.ObjektKatalog, "VykonovaNorma", lType, oEditKatalog.AplikaciaWin, True, Nothing, True)

        SpolFun.BindXpoTextEdit(BCalcEditTolerancia, "Tolerancia", oEditKatalog.BindingKatalog, oEditKatalog.ObjektKatalog, False)

    End Sub

    Public Sub InitPanels()
    End Sub

    Public Sub ReInitPanels()
    End Sub

#End Region


    Private Sub uPanel_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Drops the reference to the catalogue editor when the panel is disposed.
        oEditKatalog = Nothing
    End Sub


End Class
End Namespace
