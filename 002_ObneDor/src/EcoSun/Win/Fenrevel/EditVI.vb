' Declares the control fields of one part of a designer-generated partial form class that extends
' EditDokladInterny and places editors and their layout items on a DevExpress layout. Each control
' is a Friend WithEvents field, so handlers elsewhere in the class can attach with Handles
' clauses. Assigning a new instance to such a field moves those handlers onto the new control.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports System.Collections.Generic
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.Xpo
Imports DevExpress.XtraCharts

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class EditVI
    Inherits ObneDor.EcoSun.Win.Fenrevel.EditDokladInterny

    'Vyžaduje Návrhár formulárov systému Windows
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Two tab pages of the form; what each page holds is built where the controls are laid out.
    ''' </summary>
    Friend WithEvents TabPageSarze As ObneDor.Fw.Win.bXtraTabPage
    Friend WithEvents TabPagePozicie As ObneDor.Fw.Win.bXtraTabPage
    ''' <summary>
    ''' Calculator editor shown through lciPercentoZapozicky, with an empty space item taking the
    ''' remaining width of that layout row.
    ''' </summary>
    Friend WithEvents BCalcEditPercentoZapozicky As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents lciPercentoZapozicky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciPercentoZapozicky2 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Grid lookup editor whose drop-down rows are displayed by BGridLookUpEditXno1View.
    ''' </summary>
    Friend WithEvents BGridLookUpEditXnoOddelenie As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemOddelenie As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Three text editors that, by their names, go with BLayoutControlGroupDopravca; the group is
    ''' declared as a bLayoutControlGroup.
    ''' </summary>
    Friend WithEvents BTextEditDopravcaMobil As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditSPZ As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditDopravcaMeno As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroupDopravca As ObneDor.Fw.Win.bLayoutControlGroup
    ''' <summary>
    ''' Image combo editor whose caption and position come from lciKontrolaPrevzatiaMaterialu.
    ''' </summary>
    Friend WithEvents BImageComboBoxEditKontrola As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents lciKontrolaPrevzatiaMaterialu As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Lookup editor paired with BLayoutControlItemZodpovedny for placement on the layout.
    ''' </summary>
    Friend WithEvents BLookUpEditZodpovedny As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemZodpovedny As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditDoprava As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Two text editors, each placed through its own layout item declared just below.
    ''' </summary>
    Friend WithEvents BTextEditNajomcaWELBENEX As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditDopravcaWELBENEX As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemDopravcaWELBENEX As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemNajomcaWELBENEX As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Check editors; each is positioned through the layout item declared after it.
    ''' </summary>
    Friend WithEvents BCheckEditNezobrazitSkener As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNeevidovatDSN As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItemNeevidovatDSN As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Three generic text editors, each hosted by one of the BLCText layout items.
    ''' </summary>
    Friend WithEvents BTextEdit3 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLCText1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLCText2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLCText3 As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' zoznam tych kusov, ktore sa maju znehodnotit
    ''' vsetky pouzite UnitOfWorkEcoSun
    ''' </summary>
    Public zoznamUowPrePoskodeneKusy As List(Of UnitOfWorkEcoSun)

End Class
End Namespace
