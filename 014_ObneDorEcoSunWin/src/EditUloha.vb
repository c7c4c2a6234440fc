' Declares the controls of the designer-managed EditUloha form part, together with state fields
' for scheduler, calendar, parent records, users, dates and flags. No logic runs here: the methods
' that read and fill these fields are in the class's other parts or in EditUlohaBase. Value-type
' fields start at their language defaults (False, 0, Date.MinValue), and object fields start as
' Nothing until other code assigns them.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditUloha
    Inherits ObneDor.EcoSun.Win.EditUlohaBase

    'required by the Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are WithEvents, assigning a new control to a field unhooks Handles-bound
    ''' handlers from the old instance and hooks them to the new one. Friend makes each control
    ''' reachable from any code in the same assembly.
    ''' </summary>
    Friend WithEvents BSimpleButtonOpakovanaUloha As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem74 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonOpakovanaUlohaOdpojit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem47 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Unlike most controls here, this one is typed directly as the DevExpress DropDownButton
    ''' rather than as an ObneDor.Fw.Win type.
    ''' </summary>
    Friend WithEvents DropDownButtonTrovy0 As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents LayoutControlItemVycislenie As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Bar items appear on screen only through links placed in a bar or popup menu. The Link field
    ''' below holds one such BarItemLink.
    ''' </summary>
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTrovy1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTrovy2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BLinkLabelPosta As ObneDor.Fw.Win.bLinkLabel
    Friend WithEvents LayoutControlItem75 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarCheckItem keeps a checked state that toggles each time it is clicked.
    ''' </summary>
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BLookUpEditUcastnik As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LayoutControlItem76 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditVynosy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem77 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelListViewUcastnici1 As uPanelListViewUcastnici
    Friend WithEvents UPanelSchvalovanieTlacidla1 As uPanelSchvalovanieTlacidla
    Friend WithEvents LayoutSchvalovacieTlacidla As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroupSchvalovanie As ObneDor.Fw.Win.bLayoutControlGroup
    ''' <summary>
    ''' Repository items hold editor settings that grid columns or in-place editors refer to,
    ''' instead of each owning a full editor. Six separate search look-up settings let each use be
    ''' configured on its own.
    ''' </summary>
    Friend WithEvents RepositoryItemSearchLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents RepositoryItemSearchLookUpEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents RepositoryItemSearchLookUpEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents RepositoryItemSearchLookUpEdit4 As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents RepositoryItemSearchLookUpEdit5 As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents RepositoryItemSearchLookUpEdit6 As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Friend WithEvents GridView8 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemVykazPrac As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem79 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoVykazPrac As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents UPanelTokenKC1 As uPanelTokenKC
    Friend WithEvents LayoutControlItemKontakty As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BarButtonItemTicketZodp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemTicketKon As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BSimpleButtonHistoria As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemHistoria As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonPrilohy As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemPrilohy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabelPracaTrvanie As ObneDor.Fw.Win.bLabel
    Friend WithEvents LayoutControlItem31 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BarButtonPrilohy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonHistoria As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BTextEditH2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditH1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemH2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemH1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUcastnici As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditPriznak1 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem

#Region " Declarations "
    ''' <summary>
    ''' This field is declared without WithEvents, so Handles clauses cannot bind to its events. Any
    ''' handler for it must be attached with AddHandler.
    ''' </summary>
    Private uPanelLikvidacia As PanelLikvidacia
    Private _maUkonPravo As Boolean
    Private KategoriaXPCollectionSun As XPCollectionSun
    Private podKategoriaXPCollectionSun As XPCollectionSun
    Private Link As DevExpress.XtraBars.BarItemLink
    ''' <summary>
    ''' These fields are public, so a caller can set them before showing the form. They stay Nothing
    ''' if no caller does.
    ''' </summary>
    Public ParentKontakt As tOrganizacia
    Public ParentProjekt As tPripad
    ''' <summary>
    ''' Both dates start at Date.MinValue, so code that reads them before assignment sees that value
    ''' rather than a real time.
    ''' </summary>
    Private StartTime As Date
    Private EndTime As Date
    Public SchodzkaHelper As PomocnyObjektScheduler
    Public control As SchedulerControl
    ''' <summary>
    ''' Starts at 0. Because the field is public, any code holding the form can change it.
    ''' </summary>
    Public suspendUpdateCount As Integer
    Public controller As AppointmentFormController

#End Region

#Region " Declarations - kalendar "
    Public Kalendar As eKalendar


#End Region

#Region " Properties "
    ''' <summary>
    ''' This has the same type as the public controller field but is a separate field, so assigning
    ''' one never changes the other.
    ''' </summary>
    Private _UpdateController As AppointmentFormController

    ''' <summary>
    ''' These fields start as Nothing, False, Date.MinValue, Nothing and Nothing, and comparisons
    ''' made before assignment see those defaults.
    ''' </summary>
    Private _oldtexUkont As String
    Private predDokoncene As Boolean
    Private predTermin As Date
    Private predZodpovedny As tUzivatel
    Private lNewButtonMenuTrovy As ButtonMenuTrovy

#End Region

#Region " Variables "


#End Region

    ''' <summary>
    ''' A class-level Dim in Visual Basic is Private, so only EditUloha's own code can reach this
    ''' field. It stays Nothing until assigned.
    ''' </summary>
    Dim PrvaNedokocenaUloha As tUloha
End Class
