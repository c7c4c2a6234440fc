' Holds the state of a designer-generated edit form derived from _frmEditDetail. This state is the
' layout controls, declared WithEvents so Handles clauses can bind to their events, plus a few
' flags and a set of helper business objects kept for validation. Every field here starts as
' Nothing or False, so code that reads one must allow for that until it is assigned.
Option Explicit On

Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.business
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data.Esw

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditPrevadzkaN
    Inherits _frmEditDetail

    'Vyžaduje ju Windows Form Designer.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Typed as the XPO base class XPCustomObject, so it can refer to a persistent object of any
    ''' class derived from it.
    ''' </summary>
    Private ObjectToReload As XPCustomObject
    ''' <summary>
    ''' Both flags are False when the form is constructed and change only when they are explicitly
    ''' set.
    ''' </summary>
    Private AddedAddress As Boolean
    Private isInitilized As Boolean
    ''' <summary>
    ''' As a WithEvents field, assigning another control here moves any Handles-bound handlers from
    ''' the old control to the new one.
    ''' </summary>
    Friend WithEvents BLinkLabelOrganizacia As bLinkLabel
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BCalcEditPoradieVarA As bCalcEdit
    Friend WithEvents BTextEditLinkaVarA As bTextEdit
    Friend WithEvents BTextEditRozvozVarA As bTextEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BLCGroupRozvoz As bLayoutControlGroup
    Friend WithEvents BCheckedComboBoxEditWebObchody As bCheckedComboBoxEdit
    Friend WithEvents BCheckEditWebObchod As bCheckEdit
    Friend WithEvents EmptySpaceItem9 As EmptySpaceItem
    Friend WithEvents BLayoutControlItemWebObchod As bLayoutControlItem
    Friend WithEvents BLayoutControlItemWebObchody As bLayoutControlItem
    Friend WithEvents EmptySpaceItem10 As EmptySpaceItem
    Friend WithEvents SplitterItem1 As SplitterItem
    Friend WithEvents EmptySpaceItem12 As EmptySpaceItem
    Friend WithEvents BLookUpEditXnoHS As bLookUpEditXno
    Friend WithEvents BLayoutControlItemHS As bLayoutControlItem
    Friend WithEvents BTextEditEAN As bTextEdit
    ''' <summary>
    ''' Typed as the plain DevExpress LayoutControlItem rather than bLayoutControlItem, so only the
    ''' base DevExpress members are available through this field.
    ''' </summary>
    Friend WithEvents LayoutControlItemEAN As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpOrgJed As bLookUpEditXpc
    Friend WithEvents LayoutControlItemOrgJed As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckedComboBoxEditCinnosti As bCheckedComboBoxEditXpc
    Friend WithEvents LayoutControlItem34 As bLayoutControlItem
    Friend WithEvents tabSaldoObalov As bXtraTabPage
    Friend WithEvents tabSaldoObalovPolozkove As bXtraTabPage

#Region " objekty pre validaciu - (pomocne objekty)"
    'objekty pre validaciu
    Private lPomocnyObjektKatalog As tKatalog
    ''' <summary>
    ''' Each helper is Nothing until assigned, and being Private, it is reachable only from within
    ''' this class.
    ''' </summary>
    Private lPomocnyObjektKarta As tKarta
    Private lPomocnyObjektKartaSkladova As tKartaSkladova
    Private lPomocnyObjektKartaKomis As tKartaKomis
    Private lPomocnyObjektKartaNeskladova As tKartaNeskladova
    Private lPomocnyObjektKartaObal As tKartaObal
    Private lPomocnyObjektKartaSkupina As tKartaSkupina

    ''' <summary>
    ''' The tVtz helpers follow the same pattern as the card helpers above, one field per type.
    ''' </summary>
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

    ''' <summary>
    ''' This field is also Nothing until assigned.
    ''' </summary>
    Private lPomocnyObjektPripad As tPripad
#End Region

End Class
