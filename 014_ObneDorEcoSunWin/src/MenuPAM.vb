' Declares the designer-held fields of the MenuPAM partial class, a MenuMain subclass: the
' DevExpress bar items that make up its menu, plus one reference typed as the frmMDIEcoSunMain
' window. Each item field is WithEvents, so handlers anywhere in the class can attach to it
' through Handles clauses. The DesignerGenerated attribute marks the class for Windows Form
' Designer treatment.
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.SpParam
Imports ObneDor.Fw.Utils
Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MenuPAM
    Inherits ObneDor.Fw.Win.MenuMain

    'Vyžaduje Windows Form Designer.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend scope lets other code in the same assembly reach each item directly. Assigning a new
    ''' instance to one of these fields moves any Handles-bound handlers onto that instance, because
    ''' WithEvents rewires them on assignment.
    ''' </summary>
    Friend WithEvents BarButtonItemImportStatistic As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportIneDatove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemInfoVypocet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPAMZaklMzdPolozky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemICPVSP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPAMFinPrispevokStrava As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPodporaSkratenejPrace As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarSubItem shows a dropdown of linked items instead of acting as a single command, so its
    ''' children are attached through its links rather than handled by one click event.
    ''' </summary>
    Friend WithEvents BarPAMHlavnyPrispevokNaStravu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarPAMGastroKarta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportJRS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamPotvrdeniePreRZD As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPamZdravotnePostihnuti As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarLinkContainerItem places its linked items inline in whichever bar or menu holds it,
    ''' without opening a separate dropdown.
    ''' </summary>
    Friend WithEvents BarLinkContainerItem1 As DevExpress.XtraBars.BarLinkContainerItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImpOsDotaznik As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemImportSomi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarPamZiadanky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSpracMzdyAktMes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemImportBWSoft As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemOdmenovanie As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemOdmenovanieStruktura As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOdmenovanieKategorie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemHodnotenieZamestnancov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemAnalyzaOdmenovania As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStravovacieJednotky As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarVlastneStravovacieZariadenie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ImportDbfStepSoftware As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Dim at class level makes this field Private, and it stays Nothing until something assigns
    ''' it.
    ''' </summary>
    Dim MainHlavneOknoEcoSun As frmMDIEcoSunMain

End Class
