' Defines the designer half of a panel control that inherits uPanelGridShopFiscal and adds its own
' toolbar items: two filter combo boxes, action buttons, submenus and header items. The
' constructor runs InitializeComponent to build these items. Dispose releases the component
' container before handing off to the base class. One private field stores an
' EditShopPredaj.eSpracovanieDoklad value for each panel instance.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Fenrevel
Imports System.IO.Compression
Imports DevExpress.XtraEditors.Repository

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class uPanelGridShopPredaj
    Inherits uPanelGridShopFiscal

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose (disposing True) and only
        ' when the container exists. The finalizer path must not touch other managed objects.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base class runs in both the disposing and the finalizer paths, so the resources it
        ' inherits are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each filter BarEditItem is paired with the RepositoryItemComboBox declared after it, which
    ''' supplies its in-place editor.
    ''' </summary>
    Friend WithEvents BarEditItemBlockyStavFilter As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxBlockyStavFilter As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarEditItemBlockyObdobieFilter As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBoxBlockyObdobieFilter As DevExpress.XtraEditors.Repository.RepositoryItemComboBox

    ''' <summary>
    ''' Every item is declared WithEvents, so Handles clauses in the partial class attach their
    ''' click handlers. Assigning a new object to one of these fields moves those handlers to it.
    ''' </summary>
    Friend WithEvents BarButtonItemUhradaFaktury As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemBlocekVratenie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemDuplikat As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemDuplikatTlacit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDuplikatZobrazit As DevExpress.XtraBars.BarButtonItem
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
    Friend WithEvents BarButtonItemParagon As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZakaznickaKartaPriradit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTlacVydajkaTormero As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSERVIS_OpravitZakladDph As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPredajPoTsSkladoch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDuplikatTlacitSVyberom As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDuplikatZobrazitSVyberom As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarHeaderItemTerminalOps As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarSubItemDuplikatTerminal As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemTerminalDuplikatTlacit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTerminalDuplikatZobrazit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTerminalDodatocneUzatvorenie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTlacitSumar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnServisOdstranitBlocek As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' This value is kept per panel instance and starts as the enum's default member until code
    ''' assigns it.
    ''' </summary>
    Private _SpracovanieDokladu As EditShopPredaj.eSpracovanieDoklad

    ''' <summary>
    ''' Every WithEvents field above is Nothing until InitializeComponent runs, so nothing may use
    ''' those items before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Methods "

#End Region

End Class
End Namespace
