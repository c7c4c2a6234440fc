' Declares the public WithEvents fields of the partial MDI main form: its tooltip controller, bar
' buttons and submenus, main toolbar, dock container, document manager and tabbed view.
Imports System.Drawing
Imports DevExpress.Dashboard
Imports DevExpress.Utils
Imports DevExpress.XtraBars

Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonsPanelControl
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraVerticalGrid

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Partial Public Class bMDIMain
    Inherits bXtraForm

#Region " Z pouzivatelske premene - MDI "

#Region " Base MDI "




#End Region

#End Region

#Region " Z pouzivatelske premene - BASE vzhladov "

#Region " Form vzhlad "



#End Region


#End Region

#Region " Z pouzivatelske premene - BASE ULOHY "

#Region " Form ULOHY "



#End Region

#End Region

#Region " Z pouzivatelske premene - kniha jazd "

#Region " Form kniha jazd "





#End Region
#End Region

    ''' <summary>
    ''' Each field is WithEvents, so handlers declared with Handles clauses follow it. Assigning a
    ''' new instance moves those handlers onto that instance.
    ''' </summary>
    Public WithEvents ToolTipController1 As ToolTipController
    Public WithEvents BarSYSTEMSystemSkupiny As BarButtonItem
    Public WithEvents BarButtonItemSpravaTabuliek As BarButtonItem
    Public WithEvents BarSYSTEMSystemOdhlasenie As BarButtonItem
    Public WithEvents BarButtonItemWebID As BarButtonItem
    Public WithEvents BarSYSTEMProjektTimer As BarButtonItem
    Public WithEvents DocumentManagerMain As bDocumentManager
    Public WithEvents TabbedViewMain As bTabbedView
    Public WithEvents barToolMain As DevExpress.XtraBars.Bar
    Public WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    ''' <summary>
    ''' BarSubItem fields are drop-down submenus that hold other bar items, while the BarButtonItem
    ''' fields above are single clickable commands.
    ''' </summary>
    Public WithEvents BarSYSTEMSystem As BarSubItem
    Public WithEvents BarSYSTEMPomoc As BarSubItem
    Public WithEvents BarSYSTEMSystemVzhlad As BarSubItem
    Public WithEvents BarSYSTEMSystemSkryt As BarButtonItem
End Class
