' Presents an economic summary as numeric fields (margins, revenue, receivables, payables, cash,
' banks, VAT) on a detail form whose new and save buttons are hidden. Loading and the Refresh
' button both call NacitajData, and the Shown event then gives every amount field the same
' two-decimal mask and colouring. The constructors taking parameters call InitProperties after
' InitializeComponent, because it changes designer-created controls and layout groups. Option
' Compare Text makes the string comparisons in this file, including the state-name test in
' WhereSaldo, compare as text rather than as binary.
Option Compare Text

Imports ObneDor.Fw.Win
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports System.Linq.Expressions
Imports DevExpress.XtraEditors.Repository

Partial Public Class FormEkonomickyPrehlad
    Inherits _frmEditDetail

    ''' <summary>
    ''' Obdobie, ObdobieStr and RokStr read from the main form's ROT object. CType throws an
    ''' InvalidCastException if the main form is not a bXtraForm.
    ''' </summary>
    Public ReadOnly Property Obdobie As Integer
        Get
            Return CType(ObneDor.Fw.Win.AplikaciaWin.MainForm, bXtraForm).AplikaciaWin.ROT.Obdobie
        End Get
    End Property

    Public ReadOnly Property ObdobieStr As String
        Get
            Return CType(ObneDor.Fw.Win.AplikaciaWin.MainForm, bXtraForm).AplikaciaWin.ROT.ObdobieStr
        End Get
    End Property

    Public ReadOnly Property RokStr As String
        Get
            Return CType(ObneDor.Fw.Win.AplikaciaWin.MainForm, bXtraForm).AplikaciaWin.ROT.AppRok.Rok
        End Get
    End Property

    ''' <summary>
    ''' This constructor skips InitProperties, so the edit buttons stay visible and the DPH and
    ''' Pelmevex groups are never hidden.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Hands the parameters to the base form, then hides the edit buttons and any conditional
    ''' groups.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub
    ''' <summary>
    ''' Sets AplikaciaData and a UnitOfWorkEcoSun over it before InitializeComponent. This gives the
    ''' form the data object that VratNoveAppData returns for the caller's data.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        AplikaciaWin = lAplikaciaWin
        ' The result is cast to AplikaciaDataEcosun elsewhere, in InitProperties and WhereSaldo,
        ' so VratNoveAppData must return that type.
        AplikaciaData = CType(DataSpolfunEcoSun.VratNoveAppData(CType(lAplikaciaWin.AplikaciaData, AplikaciaDataEcosun)), ObneDor.Fw.Data.AplikaciaData)
        EditUnitOfWork = New UnitOfWorkEcoSun(AplikaciaData)
        InitializeComponent()
        InitProperties()
    End Sub

    ''' <summary>
    ''' Leaves Refresh as the only active bar action: new, save and save-and-close are hidden, along
    ''' with the four-button edit strip.
    ''' </summary>
    Private Sub InitProperties()
        UcStyriEditTlacitka1.Visible = False
        BarButtonItemNovy.Visibility = BarItemVisibility.Never
        BarButtonItemUloz.Visibility = BarItemVisibility.Never
        BarButtonItemUlozZavri.Visibility = BarItemVisibility.Never

        ' If the company is not a VAT payer, the DPH group is hidden.
        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.NeplatcaDPH Then
            ExtensionsControl.SetVisibility(grpDPH, False, False)
        End If

        ' The Pelmevex margin group only appears when the Pelmevex flag is set.
        If Not AplikaciaData.SpolocneAppData.Pelmevex Then
            grpPelmevex.Visibility = LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Data is read on Load, before Shown applies the masks.
    ''' </summary>
    Private Sub EditHS_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        NacitajData()
    End Sub

    ''' <summary>
    ''' Passes layout upgrades to LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Filter for saldo rows. With ObneDorDat set it drops items whose state name is
    ''' "Nevymáhať"; otherwise it returns an always-true predicate, so callers can apply it
    ''' unconditionally.
    ''' </summary>
    Private Function WhereSaldo() As Expressions.Expression(Of Func(Of tSaldo, Boolean))
        If AplikaciaData.SpolocneAppData.ObneDorDat Then
            Return Function(y As tSaldo) y.Stav.Nazov <> "Nevymáhať"
        Else
            Return Function(y As tSaldo) True
        End If
    End Function

    Private Sub BarButtonItemRefresh_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRefresh.ItemClick
        NacitajData()
    End Sub

    ''' <summary>
    ''' Gives all 23 amount and percentage fields the same format once the form is visible.
    ''' </summary>
    Private Sub FormDashboard_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NastavMasku(BCalcEditMarzaDnes)
        NastavMasku(BCalcEditMarzaMesiac)
        NastavMasku(BCalcEditTrzbaDnes)
        NastavMasku(BCalcEditTrzbaMesiac)
        NastavMasku(BCalcEditPohladavkyFA)
        NastavMasku(BCalcEditPohladavkyPoSplatnostiFA)
        NastavMasku(BCalcEditPohladavkyIne)
        NastavMasku(BCalcEditPohladavkyPoSplatnostiIne)
        NastavMasku(BCalcEditPohladavkyPF)
        NastavMasku(BCalcEditPohladavkyPoSplatnostiPF)
        NastavMasku(BCalcEditZavazkyFA)
        NastavMasku(BCalcEditZavazkyPoSplatnostiFA)
        NastavMasku(BCalcEditZavazkyIne)
        NastavMasku(BCalcEditZavazkyPoSplatnostiIne)
        NastavMasku(BCalcEditZavazkyPF)
        NastavMasku(BCalcEditZavazkyPoSplatnostiPF)
        NastavMasku(BCalcEditPokladne)
        NastavMasku(BCalcEditBanky)
        NastavMasku(BCalcEditDPH)
        NastavMasku(BCalcEditPercMarzeDnes)
        NastavMasku(BCalcEditPercMarzeMesiac)
        NastavMasku(BCalcEditMarzaDLPelmevex)
        NastavMasku(BCalcEditMarzaPokPelmevex)

    End Sub


    ''' <summary>
    ''' The "n2" mask, used as the display format, shows values with two decimals. Read-only and
    ''' disabled states get the same background colour, so every field looks the same whatever its
    ''' state.
    ''' </summary>
    Private Sub NastavMasku(ByVal lTextEdit As bCalcEdit)
        CType(lTextEdit.Properties, RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        CType(lTextEdit.Properties, RepositoryItemTextEdit).Mask.EditMask = "n2"
        CType(lTextEdit.Properties, RepositoryItem).DisplayFormat.FormatString = "# ##0.00"

        CType(lTextEdit.Properties, RepositoryItem).AppearanceReadOnly.BackColor = ObneDor.Fw.Win.Skin.GetFarbaFocusedControl()
        CType(lTextEdit.Properties, RepositoryItem).AppearanceDisabled.BackColor = ObneDor.Fw.Win.Skin.GetFarbaFocusedControl()

    End Sub


End Class
