' Extends the fiscal shop grid panel with a grid display mode, a Boolean-Guid pair and a document
' processing state that is read through a read-and-clear getter.
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.SelneRix.Win.Fenrevel
Imports ObneDor.SelneRix.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridShopPredaj
    Inherits uPanelGridShopFiscal

#Region "komponenty hlavneho menu"
    Public Property TypZobrazeniaGridu As eTypZobrazeniaGridu
#End Region

#Region "Komponenty blocky filtracia"
#End Region

#Region "Tlacitka Blocky tlacitka blockov"
#End Region

    Public Property PriUzatvariPokracovatUzatvorenimBezTerminalu As (Boolean, Guid)


    Public ReadOnly Property SpracovanieDokladu As EditShopPredaj.eSpracovanieDoklad
        Get
            Dim rt As EditShopPredaj.eSpracovanieDoklad = _SpracovanieDokladu
            ' Clearing after the copy means each stored state is reported once, and any later read
            ' returns Ziadne until a new state is set.
            _SpracovanieDokladu = EditShopPredaj.eSpracovanieDoklad.Ziadne
            Return rt
        End Get
    End Property

End Class
End Namespace
