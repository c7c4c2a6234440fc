' Declares the controls and state fields of the EditProjekt form, which inherits from
' _frmEditDetail. Each control is a Friend WithEvents field, so event handlers can attach to it
' through Handles clauses. The state fields are six XPCollectionSun collections, a tOrganizacia
' and a tPrevadzka, the Object povodnyStavPripadu, four panel controls and an
' XPServerCollectionSourceSun. None of these fields is given a value here, so each stays Nothing
' until code assigns it.
Imports FinstatApi
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Native
Imports ObneDor.EcoSun.Data.Esw
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraSpreadsheet.Commands
Imports Newtonsoft.Json
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid.Views.Grid


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditProjekt
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are WithEvents fields, assigning a new control to one moves any Handles-bound
    ''' handlers onto the new instance and detaches them from the old one.
    ''' </summary>
    Friend WithEvents LayoutControlItemVyskaUspory As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditHodnotenieDodavatela As Fw.Win.bTextEdit
    Friend WithEvents BTextEditCisloNP As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemCisloNP As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemHodnotenieDodavatela As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcZiadatelNakupu As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemZiadatelNakupu As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Typed as uPanelTokenVitaziVK rather than a framework editor, so its behaviour comes from
    ''' that control class.
    ''' </summary>
    Friend WithEvents UPanelTokenVitaziVK1 As uPanelTokenVitaziVK
    Friend WithEvents LayoutControlItemVitazi As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditRenewal As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemRenewal As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' GridView6 is a separate field of type GridView; which editor uses it is not set here.
    ''' </summary>
    Friend WithEvents BGridLookUpEditVendor As Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemVendor As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoZiskalOsoba As Fw.Win.bGridLookUpEditXno
    Friend WithEvents LayoutControlItemZiskalOsoba As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonExtObj As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonExtFA As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemExtFA As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemExtOBJ As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem84 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCisloZakaznickejReklamacie As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemCisloZakaznickejReklamacie As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditZnovuPredaneKusy As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemZnovuPredaneKusy As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Three separate bDateEdit fields, each bindable and handled on its own.
    ''' </summary>
    Friend WithEvents BDateEditDatum3 As Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatum2 As Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatum1 As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem27 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem54 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem86 As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Declared as a layout group, not a single item, so it can contain other layout items.
    ''' </summary>
    Friend WithEvents LayoutControlGroupCheckList As Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditLimitSpotovDen As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemLimitSpotovDen As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' A checked combo box lets the user tick several items at once, so its value can hold more
    ''' than one selection.
    ''' </summary>
    Friend WithEvents BCheckedComboBoxDalsi As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayoutControlItem87 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As Fw.Win.bEmptySpaceItem

#Region "Declare"

    'Inicializácia kolekcií
    Private StavXPCollectionSun As XPCollectionSun
    ''' <summary>
    ''' Private and unassigned, so any use before assignment meets Nothing.
    ''' </summary>
    Private KategoriaXPCollectionSun As XPCollectionSun
    Private Kategoria2XPCollectionSun As XPCollectionSun
    Private podKategoriaXPCollectionSun As XPCollectionSun
    Private podpodKategoriaXPCollectionSun As XPCollectionSun
    Private podpodKategoria2XPCollectionSun As XPCollectionSun

    ''' <summary>
    ''' Dim at class level is Private in Visual Basic, so only this class can reach this field.
    ''' </summary>
    Dim Link As DevExpress.XtraBars.BarItemLink

    ''' <summary>
    ''' Public, so code outside the form can read or set these parent objects; they start as
    ''' Nothing.
    ''' </summary>
    Public ParentKontakt As tOrganizacia
    Public ParentPrevadzka As tPrevadzka


    'premenne pre uchovanie povodneho stavu ak sa nepotvrdi posle sa nazaciatok
    Public povodnyStavPripadu As Object

    ''' <summary>
    ''' The four panel fields are Private and start as Nothing, so each must be created before it is
    ''' shown or accessed.
    ''' </summary>
    Private uPanelNaklady As PanelReklamacieNaklady
    Private uPanelChyby As PanelReklamacieChyby
    Private uPanelDodavatel As PanelReklamacieDodavatel
    Private uPanelCheckList As PanelChecklist

    ' zaznamenávanie prvého loadnutia

    ' kolekcia pre editabilne zoznamy

    Private Osoby As XPServerCollectionSourceSun

#End Region

End Class
