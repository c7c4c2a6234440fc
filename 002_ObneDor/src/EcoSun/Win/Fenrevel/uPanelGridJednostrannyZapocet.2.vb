' Partial grid panel uPanelGridJednostrannyZapocet exposes its focused row as tJednostrannyZapocet
' and reads a licence flag and a global setting from the Ecosun application data. PoInit binds the
' type and current-year selectors to their bar editors before base initialisation.
Imports DevExpress
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports Elcomm
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel


Partial Public Class uPanelGridJednostrannyZapocet
    Inherits uPanelGrid

    ''' <summary>
    ''' Priamy Pristup k aplikacii Ecosun
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            ' CType throws InvalidCastException if oAplikaciaData is not AplikaciaDataEcosun.
            Return CType(oAplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Public ReadOnly Property IsJU() As Boolean
        Get
            ' Reads through Uow.AplikaciaData, not oAplikaciaData.
            Return CType(Uow.AplikaciaData, AplikaciaDataEcosun).Licencie.AppJU
        End Get
    End Property

    Public ReadOnly Property NezapisovatGenUhradyDoDennika() As Boolean
        Get
            Return CType(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.NezapisovatGenUhradyZoZapoctovDoPenDennika
        End Get
    End Property

    Public ReadOnly Property EditDoklad As tJednostrannyZapocet
        Get
            If FocusedObject Is Nothing Then
                Return Nothing
            Else
                Return FocusedObject
            End If
        End Get
    End Property


    Private Function VratJednostrannyZapocet() As tJednostrannyZapocet

        Dim _Doklad As tJednostrannyZapocet = Nothing
        'ziskaj data
        If IsLinqDatasource Then
            _Doklad = Data.GetFocusedDataObject(GridView)
        Else
            _Doklad = GridControl.FocusedView.GetRow(CType(GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle)
        End If

        Return _Doklad
    End Function

    Public Overrides Sub PoInit()
        VyberTyp = New VyberTypHelper(Me, BarEditItemTyp)
        ' Reuses the year helper nested in uPanelGridVzajomnyZapocet.
        VyberAktualnyRok = New uPanelGridVzajomnyZapocet.VyberAktualnyRokHelper(Me, BarEditItemAktualnyRok)
        MyBase.PoInit()
    End Sub
End Class
End Namespace
