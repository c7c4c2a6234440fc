' Declares the designer-generated fields of an edit-detail form derived from _frmEditDetail. The
' fields are DevExpress grid and layout components plus the framework's own editors and layout
' items, all declared Friend WithEvents so that event handlers written with Handles clauses bind
' to them. Layout control items and groups wrap the editors, and a tabbed control group sits among
' them. A separate block of private fields holds two XPCollectionSun collections and one reference
' for each of several business object types. The class contains only declarations, so none of
' these fields is created or filled here.
Imports System.Data.SqlClient
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditPrevadzka
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Component Designer.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because the field is WithEvents, assigning a new instance to it moves any Handles-based
    ''' event handlers onto the new object.
    ''' </summary>
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RtFpanelPoznamka As Fw.Win.RTFpanel
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditTag1 As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents TabbedControlGroup2 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup13 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem29 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemTelefon As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemMobil As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemFax As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemMail As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup10 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPostovaAdresa As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemFakturacnaAdresa As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemHlavnaOsoba As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPartner As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup12 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem23 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem20 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    ''' <summary>
    ''' A repository item is a shared editor template that grid columns use for in-place editing,
    ''' not a control placed on the form by itself.
    ''' </summary>
    Friend WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox

    ''' <summary>
    ''' These are private and not WithEvents, so no Handles clause can attach to their events, and
    ''' each stays Nothing until something assigns it.
    ''' </summary>
    Private AdresaXPCollectionSun As XPCollectionSun
    Private TelefonXPCollectionSun As XPCollectionSun
    ''' <summary>
    ''' There is one field per object type, and each is Nothing until assigned, so any code that
    ''' reads one must allow for Nothing.
    ''' </summary>
    Private lPomocnyObjektKatalog As tKatalog
    Private lPomocnyObjektKarta As tKarta
    Private lPomocnyObjektKartaSkladova As tKartaSkladova
    Private lPomocnyObjektKartaKomis As tKartaKomis
    Private lPomocnyObjektKartaNeskladova As tKartaNeskladova
    Private lPomocnyObjektKartaObal As tKartaObal
    Private lPomocnyObjektKartaSkupina As tKartaSkupina
    Private lPomocnyObjektDraha As tVtzZariadenieDraha
    Private lPomocnyObjektElektricke As tVtzZariadenieElektricke
    Private lPomocnyObjektPHP As tVtzZariadeniePHP
    Private lPomocnyObjektPlynove As tVtzZariadeniePlynove
    Private lPomocnyObjektTlakove As tVtzZariadenieTlakove
    Private lPomocnyObjektZdvihacie As tVtzZariadenieZdvihacie
    Private lPomocnyObjektPoziarnyUzaver As tVtzPoziarnyUzaver
    Private lPomocnyObjektHydrant As tVtzZariadenieHydrant
    Private lPomocnyObjektNezaradene As tVtzZariadenieNezaradene
    Private lPomocnyObjektKalibracia As tVtzZariadenieKalibracia
    Private lPomocnyObjektPripad As tPripad

End Class
