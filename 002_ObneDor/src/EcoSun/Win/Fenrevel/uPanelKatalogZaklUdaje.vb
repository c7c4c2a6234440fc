' Declares the designer-managed members of a partial user control derived from bXtraUserControl.
' It holds text editors, a check editor and a button, most paired with a layout control item that
' places them in the layout. Being WithEvents, these controls can take Handles clauses from the
' class's other part. The ZmenaSkupiny event and two private fields sit alongside them.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Pu
Imports System.ComponentModel.DataAnnotations
Imports System.IO.Compression
Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uPanelKatalogZaklUdaje
    Inherits bXtraUserControl

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' This layout item and BEmptySpaceItem1 have no editor field declared with them.
    ''' </summary>
    Friend WithEvents BLayoutControlItemPlocha As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditGTIN As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemGTIN As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditEANpopis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemEANpopis As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    ''' <summary>
    ''' The three size editors are declared together, with their layout items following in length,
    ''' width, height order.
    ''' </summary>
    Friend WithEvents BTextEditVyska As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditSirka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditDlzka As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemDlzka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemSirka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemVyska As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDopln1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditRozmer As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents layDopln1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents layRozmer As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditAkost As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents layAkost As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNorma As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents layNorma As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonSumarnaKarta As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents laySumarnaKarta As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditAtest As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents layAtest As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZJO As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemZJO As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' Subscribers must match the ZmenaSkupinyEventHandler delegate signature.
    ''' </summary>
    Public Event ZmenaSkupiny As ZmenaSkupinyEventHandler
    ''' <summary>
    ''' Dim makes this private to the class. Without WithEvents, its events cannot use Handles
    ''' clauses and need AddHandler instead.
    ''' </summary>
    Dim PanelKartaCharakter As uPanelEditKartaBase

    ''' <summary>
    ''' This is not WithEvents, unlike the designer controls above, so handlers must be attached
    ''' with AddHandler.
    ''' </summary>
    Dim DateEdit As ObneDor.Fw.Win.bDateEdit
End Class
End Namespace
