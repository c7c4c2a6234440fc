' Declares the designer-managed half of a form class deriving from TlacakEcoSun: its controls and
' layout items as fields, plus a few private fields for the data the form works on. Each control
' field is declared Friend WithEvents, so other code in the same assembly can reach it, and any
' Handles clause in the class attaches to whichever instance is assigned to the field. The last
' six fields hold working state and start as Nothing or zero.
Imports DevExpress.XtraReports.UI
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.EcoSunApp
Imports DevExpress.XtraPrinting
Imports System.Drawing.Printing
Imports DevExpress.Mvvm.Native
Imports DevExpress.Office.Crypto

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TlacakVykazyZP
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend gives every module in this assembly access to these controls, not only this form, so
    ''' renaming or retyping one can break callers outside this class.
    ''' </summary>
    Friend WithEvents BLabel3 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel2 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    ''' <summary>
    ''' Layout items placed under one of these two groups can be shown, hidden or arranged together
    ''' by working on the group instead of on each item.
    ''' </summary>
    Friend WithEvents LClGroupMesacnyVykaz As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LClGroupDividendy As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' BCheckEditStrankovanie is hosted by LCStrankovanieZostavy on the next line, so changing one
    ''' usually means changing its pair.
    ''' </summary>
    Friend WithEvents BCheckEditStrankovanie As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LCStrankovanieZostavy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents btnPrilohaVykazu As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents lciPrilohaVykazu As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' Each calculator editor is placed on the form through its own bLayoutControlItem declared
    ''' further down.
    ''' </summary>
    Friend WithEvents BCalcEditPocetPrihlasenych As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditVsetciZamestnanci As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPoistneCelkom As ObneDor.Fw.Win.bCalcEdit
    ''' <summary>
    ''' The fields ending in Inv and those ending in Zdr form two sets of seven editors that match
    ''' name for name, so a change to one set usually needs the same change in the other.
    ''' </summary>
    Friend WithEvents BCalcEditPoistneInv As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPoistneZamestnanecInv As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPoistneZamestnavatelInv As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVymeriavaciZakladInv As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCelkovyPrijemInv As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPocetDniInv As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPocetZamesInv As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPoistneZdr As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPoistneZamestnanecZdr As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPoistneZamestnavatelZdr As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditVymeriavaciZakladZdr As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditCelkovyPrijemZdr As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPocetDniZdr As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPocetZamesZdr As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem13 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem14 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' BLCZamok is the layout item paired with this check button.
    ''' </summary>
    Friend WithEvents BCheckButtonZamok As ObneDor.Fw.Win.bCheckButton
    Friend WithEvents BLCZamok As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' The lookup editor and the GridView on the next line are declared as separate fields, so the
    ''' view's columns and events can be reached directly without going through the editor.
    ''' </summary>
    Friend WithEvents BGridLookUpEditXnoZPVykaz As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View1 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' This item is declared as DevExpress.XtraLayout.LayoutControlItem, not as the
    ''' ObneDor.Fw.Win.bLayoutControlItem wrapper that every other layout item here uses. Code that
    ''' casts layout items to bLayoutControlItem, or relies on members that wrapper adds, will not
    ''' reach this one.
    ''' </summary>
    Friend WithEvents LCZPVykaz As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLabel7 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BCalcEditDopocetMinZP As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem18 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem19 As ObneDor.Fw.Win.bLayoutControlItem

    ''' <summary>
    ''' At class level, Dim declares a Private field; it stays Nothing until code assigns it.
    ''' </summary>
    Dim AplikaciaData As AplikaciaData

    ''' <summary>
    ''' EditObject and lVykazZP share the type tVykazZdravotnaPoistovna but are separate references,
    ''' and nothing in this file keeps them pointing at the same object.
    ''' </summary>
    Private EditObject As ObneDor.EcoSun.Data.tVykazZdravotnaPoistovna

    ''' <summary>
    ''' The string and tStat fields start as Nothing, so code that reads them must either assign
    ''' them first or allow for Nothing.
    ''' </summary>
    Private lNazovSuboru As String
    Private lStatSK As tStat
    ''' <summary>
    ''' RokMesiac is an Integer and starts at 0 until it is set, so a 0 here can mean it was never
    ''' assigned.
    ''' </summary>
    Private RokMesiac As Integer
    Private lVykazZP As tVykazZdravotnaPoistovna

End Class
End Namespace
