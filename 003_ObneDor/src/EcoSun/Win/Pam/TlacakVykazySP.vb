' Declares the controls, layout items and state fields of a designer-generated partial form class
' that inherits TlacakEcoSun. Each control and layout item is declared WithEvents, so methods with
' Handles clauses can subscribe to its events. Editors are placed on the form through DevExpress
' layout control items, and empty space items pad the layout. The last fields hold state for the
' form's own logic rather than for the designer.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.Xpo
Imports DevExpress.XtraReports.UI
Imports DevExpress.Spreadsheet

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TlacakVykazySP
    Inherits TlacakEcoSun

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This is Public, unlike most controls here, which are Friend, so code outside the assembly
    ''' can reach it. Because it is WithEvents, assigning a new instance to the field moves any
    ''' Handles subscriptions to that new instance.
    ''' </summary>
    Public WithEvents BGridLookUpEditXnoSocPoistovna As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' This is also Public, so it is exposed beyond the assembly just like the editor above.
    ''' </summary>
    Public WithEvents BGridLookUpEditXnoSPSK As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' bCalcEdit fields such as this one and those further down are the form's numeric editors. The
    ''' names ending in Pot belong to the same family and are paired with the lciPotr layout items.
    ''' </summary>
    Friend WithEvents BCalcEditOSPZamestnanec As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLabel11 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem8 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BLabel12 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem11 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditPFPZamestnavatel As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLabel13 As ObneDor.Fw.Win.bLabel
    ''' <summary>
    ''' Most lciPotr items are bLayoutControlItem and host an editor. lciPotrOsp and lciZoznam,
    ''' however, are EmptySpaceItem, so they only reserve space in the layout and carry no control.
    ''' </summary>
    Friend WithEvents lciPotrLabel As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciZoznam As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditSPZamestnavatelPot As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditNPZamestnavatelPot As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents lciPotrNP As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciPotrSP As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditRFSZamestnavatelPot As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPFPZamestnavatelPot As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditPvNZamestnavatelPot As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditIPZamestnavatelPot As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents lciPotrIP As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciPotrPvN As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciPotrPFP As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciPotrOsp As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciPotrRFS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditSpoluZamtelPot As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSpoluZamtel As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditSpoluZamestnanec As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLabel14 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLayoutControlItem15 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem17 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciPotrSpolu As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditGPZamestnavatelPot As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditUPZamestnavatelPot As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents lciPotrUP As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciPotrGP As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' This is a search lookup editor. Its companion GridView is declared on the next line with the
    ''' same GridView type that the other lookup views use.
    ''' </summary>
    Friend WithEvents BSearchLookUpEditXnoPracPomer As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lciPracovnyPomer As ObneDor.Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' As a layout group, this can contain other layout items, unlike the plain items around it.
    ''' </summary>
    Friend WithEvents lcgZiadostVratitBPD As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditSuma As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTextEditObdobie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditDovod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem

    ''' <summary>
    ''' The fields from here down are not WithEvents, so no Handles clause can bind to them. They
    ''' carry the form's working state.
    ''' </summary>
    Private AplikaciaData As ObneDor.Fw.Data.AplikaciaData
    ''' <summary>
    ''' EditObject is a reference field, so it stays Nothing until code assigns it; any use before
    ''' that point must allow for Nothing.
    ''' </summary>
    Private EditObject As tVykazSocialnaPoistovna
    ''' <summary>
    ''' Starts as False until assigned.
    ''' </summary>
    ''' <summary>
    ''' Starts as False until assigned.
    ''' </summary>
    Private noRecord As Boolean
    ''' <summary>
    ''' lStatSK is likewise Nothing until it is assigned.
    ''' </summary>
    Private lStatSK As tStat
    ''' <summary>
    ''' This field is Public, so any holder of the form can read or overwrite it. As a String it
    ''' starts as Nothing, not as an empty string.
    ''' </summary>
    Public VystupnyXMLSubor As String

End Class
End Namespace
