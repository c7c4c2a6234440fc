Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.SelneRix.Win.Fenrevel
Imports ObneDor.SelneRix.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridShopPredaj
    Inherits uPanelGridShopFiscal

#Region "komponenty hlavneho menu"
    Friend WithEvents BarButtonItemDuplikatZobrazit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBlocekVratenie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemDuplikat As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemDuplikatTlacit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemParagon As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZakaznickaKartaPriradit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZasuvkaStav As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDennaUzavierkaPriebezna As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItemPrehlady As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemIntervalovaUzavierka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItemOperacie As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemSERVIS_UzatvoritData As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSERVIS_ZobrazitDennyBinZurnal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItemFunkciePredaj As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarButtonItemZmenaPlatidiel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSERVIS_OpravitPlatby As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPlatobnyTerminalMedzisucet As DevExpress.XtraBars.BarButtonItem
    Public Property TypZobrazeniaGridu As eTypZobrazeniaGridu
    Friend WithEvents BarButtonItemTlacVydajkaTormero As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSERVIS_OpravitZakladDph As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPredajPoTsSkladoch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDuplikatTlacitSVyberom As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDuplikatZobrazitSVyberom As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemUhradaFaktury As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItemTerminalOps As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarSubItemDuplikatTerminal As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemTerminalDuplikatTlacit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTerminalDuplikatZobrazit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTerminalDodatocneUzatvorenie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTlacitSumar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnServisOdstranitBlocek As DevExpress.XtraBars.BarButtonItem
#End Region

#Region "Komponenty blocky filtracia"
    Public WithEvents BarBlockyFilter As DevExpress.XtraBars.Bar
    Friend WithEvents BarEditItemBlockyStavFilter As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxBlockyStavFilter As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarEditItemBlockyObdobieFilter As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxBlockyObdobieFilter As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
#End Region

#Region "Tlacitka Blocky tlacitka blockov"
    Public WithEvents BarTlacitka As DevExpress.XtraBars.Bar
#End Region

    ''' <summary>
    ''' The Boolean and the Guid are set and read together as one value. Replace the whole tuple
    ''' rather than relying on one part alone.
    ''' </summary>
    Public Property PriUzatvariPokracovatUzatvorenimBezTerminalu As (Boolean, Guid)

    ''' <summary>
    ''' Backing field for the read-once property below. Nothing else in this file writes it, so it
    ''' stays Ziadne until other code in the class sets it.
    ''' </summary>
    Private _SpracovanieDokladu As EditShopPredaj.eSpracovanieDoklad

    ''' <summary>
    ''' Reading this property consumes the stored value: it returns the last processing mode and
    ''' resets the field to Ziadne, so a second read returns Ziadne. Read it once into a local
    ''' variable. A debugger watch also runs the getter and clears it.
    ''' </summary>
    Public ReadOnly Property SpracovanieDokladu As EditShopPredaj.eSpracovanieDoklad
        Get
            Dim rt As EditShopPredaj.eSpracovanieDoklad = _SpracovanieDokladu
            ' The reset comes before the return so the caller gets the old value while the field
            ' is already cleared for the next receipt.
            _SpracovanieDokladu = EditShopPredaj.eSpracovanieDoklad.Ziadne
            Return rt
        End Get
    End Property

End Class
End Namespace
