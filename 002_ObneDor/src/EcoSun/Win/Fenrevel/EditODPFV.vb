' Declares the designer-held members of an edit form derived from EditDokladExterny. These are
' layout and empty-space items, a partner search lookup with a grid view, five category lookups
' and two tab pages, plus private fields holding organization, document-type and state values.
' Each control field stays Nothing until an instance is created and assigned to it.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Base
Imports ObneDor.EcoSun.Win.Pu
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports DevExpress
Imports DevExpress.Xpo
Imports DevExpress.Data
Imports DevExpress.XtraRichEdit
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditODPFV
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditDokladExterny

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents makes any handler declared with a Handles clause on these fields detach from the
    ''' old control and attach to the new one on each assignment, so replacing a control at run time
    ''' keeps its events wired.
    ''' </summary>
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSearchLookUpPartner As ObneDor.Fw.Win.bSearchLookUpEditLinq
    Friend WithEvents BSearchLookUpEditLinq1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditKat5 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditKat4 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditKat3 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditKat2 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLookUpEditKat1 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BXtraTabPageParametre As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents BXtraTabPageVykazPrace As ObneDor.Fw.Win.bXtraTabPage

    ''' <summary>
    ''' A Boolean field defaults to False, so this flag is off until code sets it.
    ''' </summary>
    Private PouziOpravnenieLenUcastnikov As Boolean
    ''' <summary>
    ''' Reference fields from here down start as Nothing, so code reading them must allow for that
    ''' until they are assigned.
    ''' </summary>
    Private _PredvolenaOrganizaciaInternejObjednavky As tOrganizacia
    Private _PoslednyTypDokladu As tDokladTyp

    Private _PovodnaOrganizacia As tOrganizacia
    Private _DokladPredvolenejOrganizacie As tDokladODPFV


    Private _VlastnaOrganizacia As tOrganizacia
    Private _staryStavOD As tStavOD
End Class
End Namespace
