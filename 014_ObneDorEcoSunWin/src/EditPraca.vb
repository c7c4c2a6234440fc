' Declares the designer-generated part of a partial form class derived from the framework's
' _frmEditDetail. It declares the layout items and the calculator, lookup, check and button
' editors the form hosts, along with the working fields the rest of the class uses. Because the
' class is Partial, all its parts share these fields, so logic written in other parts reads and
' sets them directly. Declaring the controls WithEvents lets methods in any part attach to their
' events through Handles clauses. The Public fields can be read or written by any code holding the
' form instance.
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Drawing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditPraca
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each layout item positions one editor or spacer inside the form's layout control. Renaming
    ''' or removing one here breaks any Handles clause or designer code that refers to it by name.
    ''' </summary>
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem21 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem22 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem24 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem26 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem31 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem32 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemPrevadzka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem33 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem35 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem27 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem29 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem28 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem30 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem37 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem38 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem39 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem23 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' These are three calculator editors, each declared just before its layout item. They take
    ''' numeric input for the CestaKm, CestaHod and CestaMin values.
    ''' </summary>
    Friend WithEvents BCalcEditCestaKm As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCestaHod As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCestaMin As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    ''' <summary>
    ''' Each lookup editor is followed by the GridView that serves as the grid shown in its
    ''' drop-down. The two must be kept together when either one is edited.
    ''' </summary>
    Friend WithEvents BSearchLookUpEditXnoZariadenie As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditXnoPouzZariad As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView9 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Each check editor and each button is paired with the layout item declared right after it.
    ''' </summary>
    Friend WithEvents BCheckEditLenMoje As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditUkoncitUlohu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonHodnotenie As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents layBtnHodnotenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents btnCasSkonceniaAkoTeraz As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents layCasSkonceniaAkoTeraz As ObneDor.Fw.Win.bLayoutControlItem

    Public ZakazEditovatDatumy As Boolean   'ma clovek pravo zmenit datum, cas zaciatku a konca??? (ak ho zmeni musim dat pravo zmenit)
    ''' <summary>
    ''' The record and its start and end dates are Public so callers can supply them. A Date field
    ''' that is never assigned keeps the Date type's default value, and prvyKrat stays False until
    ''' it is set.
    ''' </summary>
    Public lUloha As tUloha
    Public datZaciatok, datKoniec As Date
    Public prvyKrat As Boolean

    Private zenrilio As Boolean 'na LookupeditOrga
    Private JeKoniecCasuNow As Boolean
    ''' <summary>
    ''' Because the field is ReadOnly, only an initializer or a constructor of this class can assign
    ''' it. It has no initializer here.
    ''' </summary>
    Private ReadOnly KoniecCasuNowText As String


    ''' <summary>
    ''' These reference fields are Nothing until code assigns them.
    ''' </summary>
    Private pomOrgan As tOrganizacia

    Private AktualnyUzivatelFromUnit As tUzivatel

    Private kolekcieZaradenia As XPCollectionSun
    ''' <summary>
    ''' The Boolean flags start False, lsumaHodin starts at TimeSpan.Zero, and KedyVykonal starts at
    ''' the default Date until something sets them.
    ''' </summary>
    Private uznabehol As Boolean
    Private lsumaHodin As System.TimeSpan
    Private KtoVykonal As tOsoba
    Private KedyVykonal As Date
    Private uzNastartorval As Boolean

    ''' <summary>
    ''' This Integer starts at 0 until it is assigned.
    ''' </summary>
    Private pustenyTimer As Integer

End Class
