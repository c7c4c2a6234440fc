' Declares the designer-managed controls of a partial Windows Forms class derived from
' TlacakEcoSun: layout groups and items, empty space items, and check, radio, date, calc and text
' editors. It also holds the working fields its other code shares. The controls sit in Friend
' WithEvents fields, so any code in the class can read them and bind handlers with Handles
' clauses. The remaining fields are plain instance state: XPO queries, arrays, Decimal totals,
' counters and flags. They start at their type defaults and keep whatever the class's methods
' store in them, so only those methods decide the order of setting and reading.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraTreeList.Nodes
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports DevExpress.Xpo
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Drawing.Helpers
Imports System.CodeDom
Imports System.Data.SqlClient
Imports DevExpress.Snap
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Data.PsBrDocumentEmlELDP
Imports DevExpress.Snap.Core.Commands

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TlacakELDP
    Inherits TlacakEcoSun

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, any Handles clause on a field is detached from the old control and attached
    ''' to the new one each time the field is assigned. Before any assignment the field is Nothing,
    ''' so touching a control earlier throws NullReferenceException.
    ''' </summary>
    Friend WithEvents LayoutControlGroup8 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup9 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItemMesiace1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem73 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem74 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem75 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem76 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem77 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem78 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem79 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem80 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem81 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem82 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem83 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem84 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem85 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem86 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem87 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem88 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem89 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem54 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem57 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem58 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem59 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItemNedoplatky1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem60 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem61 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem62 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem63 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem64 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem65 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem66 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem67 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem68 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem69 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem70 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem71 As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The custom editors and layout items from Fw.Win are declared alongside the stock DevExpress
    ''' layout types. Both kinds stay Friend, so other classes in the same assembly can reach them
    ''' too.
    ''' </summary>
    Friend WithEvents BCheckEditBradfor12Mes As Fw.Win.bCheckEdit
    Friend WithEvents LCBradford12Mes As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditExportXLS As Fw.Win.bCheckEdit
    Friend WithEvents BLCExportXLS As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPoZamestnancoch As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlPoZamestnancoch As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditPoslatElektronicky As Fw.Win.bCheckEdit
    Friend WithEvents BLCitemPoslatElektronicky As Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupRekreacia As Fw.Win.bRadioGroup
    Friend WithEvents LayoutRekreacia As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutGroupRekreacia As Fw.Win.bLayoutControlGroup
    ''' <summary>
    ''' An EmptySpaceItem holds no control and no value; it only takes up room in the layout.
    ''' </summary>
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BDateEditVyrovnanieDane As Fw.Win.bDateEdit
    Friend WithEvents lcgVyrovnanieDane As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditPreplatokBonusUroky As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem50 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem14 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem15 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditVratitBonusUroky As Fw.Win.bCalcEdit
    Friend WithEvents BCheckEditBonusUroky As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem72 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem16 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem53 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem13 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditRozpisDane As Fw.Win.bCheckEdit
    Friend WithEvents lciDanPoSadzbach As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditPrijimatelSuhlas As Fw.Win.bCheckEdit
    Friend WithEvents lciPrijimatelSuhlas As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem51 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem52 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem53 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem23 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem24 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Each radio group exposes one selected item at a time, so reading it gives a single choice
    ''' rather than a set of flags.
    ''' </summary>
    Friend WithEvents BRadioGroupFinPrispevok_GK As Fw.Win.bRadioGroup
    Friend WithEvents lciZostavaPreFP_GK As Fw.Win.bLayoutControlItem
    Friend WithEvents esiZostavaPreFP_GK As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditSUbytovanim As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem54 As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDomov As Fw.Win.bDateEdit
    Friend WithEvents BDateEditDoPrace As Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem55 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem56 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditUvazkyHS As Fw.Win.bCheckEdit
    Friend WithEvents lciRekapPoUvazkoch As Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupKtoreELDP As Fw.Win.bRadioGroup
    Friend WithEvents lcgKtoreELDP As Fw.Win.bLayoutControlItem
    Friend WithEvents emptyKtoreELDP As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A calc edit holds a numeric value rather than text, so code reading it works with numbers
    ''' directly instead of parsing strings.
    ''' </summary>
    Friend WithEvents B1b_2019 As Fw.Win.bCalcEdit
    Friend WithEvents lciPrehladDuI1b2019 As Fw.Win.bLayoutControlItem
    Friend WithEvents B1bHist As Fw.Win.bCalcEdit
    Friend WithEvents lciPrehladDuI1b2019Hist As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditMeno2Perc1 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditPriezvisko2Perc1 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditRC2Perc1 As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem57 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem58 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem59 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPriezvisko2Perc2 As Fw.Win.bTextEdit
    Friend WithEvents BTextEditRC2Perc2 As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem60 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem61 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditMeno2Perc2 As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem62 As Fw.Win.bLayoutControlItem
    Friend WithEvents lcgUdajeRodicia As Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditZverenaStarostlivost As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem63 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditIbaCenaPrace As Fw.Win.bCheckEdit
    Friend WithEvents LayoutIbaCenaPrace As Fw.Win.bLayoutControlItem
    ''' <summary>
    ''' This is the last designer-managed control field; the fields below are written and read by
    ''' the class's own code, not by the designer.
    ''' </summary>
    Friend WithEvents esiPotrediskach01 As DevExpress.XtraLayout.EmptySpaceItem


#Region "Hodnoty pri Vypocte"

    ''' <summary>
    ''' This array is declared without a size, so it stays Nothing until it is sized with ReDim or
    ''' assigned. Being Public, code outside the class can also replace or resize it.
    ''' </summary>
    Public lVyp() As Decimal

    ''' <summary>
    ''' These reference-type fields start as Nothing. Public ones may be set from outside the class,
    ''' so code reading them cannot assume this class assigned them.
    ''' </summary>
    Public lInitPAM As InicializaciaPam
    Public PrijemPreRZD As tPamRocneZDPrijmy

    Public PrehladNaDU As PamMesacnyPrehlad
    Private oSnapHelperEcosun As SnapHelperEcoSunZmluvy
    ''' <summary>
    ''' Guid is a value type, so this field can never be Nothing. A check against Nothing cannot
    ''' tell whether it has been set.
    ''' </summary>
    Public UcetNaZiadostDB As Guid
    Private oReportParObj As ReportParObjEcoSun

#End Region

#Region "Konstanty, premenne,..."


    ''' <summary>
    ''' These fifteen Private constants take the consecutive values 0 through 14, each distinct.
    ''' They are compile-time values, inlined where used and invisible outside the class. If they
    ''' index an array, that array needs an upper bound of at least 14; otherwise PFPtel throws
    ''' IndexOutOfRangeException. Adding a member means taking 15 and growing any such array to
    ''' match.
    ''' </summary>
    Private Const ZPnec As Integer = 0
    Private Const ZPtel As Integer = 1
    Private Const NPnec As Integer = 2
    Private Const NPtel As Integer = 3
    Private Const SPnec As Integer = 4
    Private Const SPtel As Integer = 5
    Private Const IPnec As Integer = 6
    Private Const IPtel As Integer = 7
    Private Const PvNnec As Integer = 8
    Private Const PvNtel As Integer = 9
    Private Const UPtel As Integer = 10
    Private Const GPtel As Integer = 11
    Private Const RFtel As Integer = 12
    Private Const OSPnec As Integer = 13
    Private Const PFPtel As Integer = 14

    ''' <summary>
    ''' This is a Private instance field, Nothing until assigned, so only this class's code can set
    ''' it.
    ''' </summary>
    Private AplikaciaData As AplikaciaData

    ''' <summary>
    ''' These counters start at 0 and the flag at False. As instance fields they keep their last
    ''' values between runs on the same form. Any run that expects a fresh start must reset them
    ''' itself; otherwise a second run resumes from the first run's counts.
    ''' </summary>
    Private RiadokELDP As Integer
    Private ListELDP As Integer
    Private PokracovatELDP As Boolean

    ''' <summary>
    ''' As a String field this starts as Nothing, not an empty string. String.IsNullOrEmpty covers
    ''' both states, while a plain equality test may not.
    ''' </summary>
    Private lObdobia As String

#End Region

#Region "Spracovanie udajov pre ELDP"

    ''' <summary>
    ''' This field is Public, so other classes may replace the collection. Code here should read the
    ''' field each time rather than keep an earlier reference.
    ''' </summary>
    Public Collection1 As XPCollectionSunDisplay

    ''' <summary>
    ''' An XPQuery builds an XPO LINQ query lazily. Creating or composing it does not touch the
    ''' database; each enumeration, such as ToList or For Each, runs the query again. Reusing one
    ''' query across loops therefore costs one round trip per enumeration.
    ''' </summary>
    Private dcx_pmv As XPQuery(Of tPamMzdyVypocet)
    Private dcx_pv As XPQuery(Of tPamMzdyVypocetPolozky)
    Private dcx_mzdove As XPQuery(Of tPamMzdove)
    Private dcx_po As XPQuery(Of tPamOdchylky)

    ''' <summary>
    ''' This Boolean starts as False until the class's code sets it.
    ''' </summary>
    Private NoMainCollection As Boolean

    ''' <summary>
    ''' These Decimal fields start at 0 and keep base-10 values exact: 0.1 + 0.2 gives exactly 0.3,
    ''' which Double would not. Because they are instance fields, totals built by adding to them
    ''' keep growing across runs unless they are reset to 0 first.
    ''' </summary>
    Private lDanovyBonusSpolu As Decimal
    Private lZamestnaneckaPremia As Decimal
    Private lPreplatokNaDanovomBonuse As Decimal
    Private lPreplatokNaZamPremii As Decimal
    Private lPreplatokNaUrokoch As Decimal

    ''' <summary>
    ''' This Private field is Nothing until assigned, so any code that uses it must handle the
    ''' unassigned case.
    ''' </summary>
    Private lOknoHistoria As GridPrehladHistoria

    ''' <summary>
    ''' This Public Boolean defaults to False. Callers outside the class may set it before invoking
    ''' the class's methods, so its value on entry is not necessarily one this class chose.
    ''' </summary>
    Public Neprepocitavaj As Boolean

#End Region

End Class
End Namespace
