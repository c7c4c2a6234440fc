' Declares a form class derived from TlacakEcoSun: a component container, a set of WithEvents
' editor controls each paired with a layout item that hosts it, and private state fields. Because
' the controls are declared WithEvents, Handles clauses can bind to their events. The index,
' DataTable, String and Boolean fields have no initializers, so they hold 0, Nothing or False
' until some code assigns them. Dispose frees the container's components and then hands off to the
' base class.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Nlm
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win


Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class TlacakKarta
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Holds designer-created components; it can be Nothing, which is why Dispose checks it before
    ''' use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field can be named in a Handles clause, and assigning a new object to the
    ''' field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BRadioGroupVyberZGridu As bRadioGroupVyberZGridu
    Friend WithEvents BLayoutControlItemVyberZGridu As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditObdobie As bLookUpEdit
    Friend WithEvents LayoutControlItemLookupObdobie As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents BImageComboBoxEditTypPreVykazSpotrebnejDane As bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemTypPreVykazSpotrebnejDane As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents BCalcEditRok As bCalcEdit
    Friend WithEvents BLayoutControlItemRok As bLayoutControlItem
    Friend WithEvents BCheckedComboBoxSklady As bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlSklady As bLayoutControlItem
    Friend WithEvents BDateEditDatumDo As bDateEdit
    Friend WithEvents BDateEditDatumOd As bDateEdit
    Friend WithEvents BCheckEditPouzitOdDoDatumy As bCheckEdit
    Friend WithEvents BCheckedComboBoxEditTypPohybu As bCheckedComboBoxEdit
    Friend WithEvents layTypPohybu As bLayoutControlItem
    Friend WithEvents layPouzitOdDoDatumy As bLayoutControlItem
    Friend WithEvents layDatumOd As bLayoutControlItem
    Friend WithEvents layDatumDo As bLayoutControlItem
    Friend WithEvents BRadioGroupZaznamOPrijmeAVydaji As bRadioGroup
    Friend WithEvents layRadioGroupZaznamOPrijmeAVydaji As bLayoutControlItem
    Friend WithEvents BEmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BCheckEditTlacitStraty As bCheckEdit
    Friend WithEvents BCheckEditTlacitCeny As bCheckEdit
    Friend WithEvents layTlacitCeny As bLayoutControlItem
    Friend WithEvents layTlacitStraty As bLayoutControlItem
    Friend WithEvents BCheckEditNetlacitKartySNulovymStavom As bCheckEdit
    Friend WithEvents layNetlacitKartySNulovymStavom As bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditTypyVE As bCheckedComboBoxEdit
    Friend WithEvents layTypyVE As bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditTypyVI As bCheckedComboBoxEdit
    Friend WithEvents layTypyVI As bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditTypyPE As bCheckedComboBoxEdit
    Friend WithEvents layTypyPE As bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditTypyPI As bCheckedComboBoxEdit
    Friend WithEvents layTypyPI As bLayoutControlItem
    Friend WithEvents BCalcEditDphEu As bCalcEdit
    Friend WithEvents BCalcEditDphMimoEu As bCalcEdit
    Friend WithEvents layDphMimoEu As bLayoutControlItem
    Friend WithEvents layDphEU As bLayoutControlItem
    Friend WithEvents BCheckedComboBoxEditTovSkupiny As bCheckedComboBoxEdit
    Friend WithEvents layTovSkupiny As bLayoutControlItem

    ''' <summary>
    ''' Both fields stay Nothing until assigned, so code that reads them first would throw.
    ''' </summary>
    Dim lObjektRadioVybery As ObjektRadioVybery
    Dim uPanelGrid As ObneDor.Fw.Win.uPanelGrid

    ''' <summary>
    ''' Stays Nothing until filled; reading rows before that fails.
    ''' </summary>
    Dim obdobiaTable As DataTable

    Dim format_ddMMyyyy As String


    ''' <summary>
    ''' Every index field starts at 0, so before assignment they all compare equal to each other and
    ''' to 0.
    ''' </summary>
    Dim indexTlacKarietZGriduKariet As Integer
    Dim indexTlacKarietZGriduKomponentara As Integer
    Dim indexTlacMesacnehoVykazuKSpotrebnejDani As Integer
    Dim indexTlacProvizii As Integer
    Dim indexTlacStavuZasobLiehuBRILETOR As Integer
    Dim indexTlacSkladovychPrehladovBRILETOR As Integer
    Dim indexTlacZaznamuOPrijmeAVydajiBRILETOR As Integer
    Dim indexTlacObratyStavyALitreAlkoholu As Integer
    Dim indexTlacKalkulacieJedal As Integer

    ''' <summary>
    ''' Defaults to False until set.
    ''' </summary>
    Dim mesacnyVykazKSpotrebnejDani_param_cigaretyATabakoveVyrobky_zakladnaMjSuKartonyANieKusy As Boolean

    ''' <summary>
    ''' The debugger steps over this method by default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso skips the call when components is Nothing, and the components are freed only
        ' when disposing is True.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        ' Runs whether or not disposing is True, so the base class always gets its own cleanup.
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
