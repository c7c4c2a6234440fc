' Declares the designer-held part of a menu form built on MenuMain, holding DevExpress XtraBars
' buttons, sub-menus and header items as Friend WithEvents fields so that handlers can bind to
' their events through Handles clauses, plus a private field for a frmMDIEcoSunMain window.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MenuCRM
    Inherits ObneDor.Fw.Win.MenuMain

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new item to one moves every Handles binding
    ''' onto that new item.
    ''' </summary>
    Friend WithEvents BarButtonItemDokumentyNaSchvalenie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSchvalovacieUkony As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSchvalovacieUkonyMoje As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSablonyMailov As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarSubItem shows no action of its own; it opens a list of the items linked under it.
    ''' </summary>
    Friend WithEvents BarSubItemNastSchval As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemPrijate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNaOverenie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrebiehajuce As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDokoncene As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCRMButtonItemVyjazdy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemKalendarResTree As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyDochadzka As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCRMPracovnici As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendySumarDochadzky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmAgendyDennyPlan As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmRychleNovyPripadSVyberom As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmRychleNoveZariadenie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCrmCisSablonyPripadov As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Header items only show a caption that groups the entries below them.
    ''' </summary>
    Friend WithEvents BarHeaderKontakty As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderVztahy As DevExpress.XtraBars.BarHeaderItem
    Friend WithEvents BarHeaderKomunikacia As DevExpress.XtraBars.BarHeaderItem

#Region "Private Variables"

    ''' <summary>
    ''' Dim at class level makes this field Private, and it stays Nothing until assigned.
    ''' </summary>
    Dim MainHlavneOknoEcoSun As frmMDIEcoSunMain

#End Region

End Class
