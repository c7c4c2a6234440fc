' Part of the main MDI window. It exposes the application data and application object cast to
' their EcoSun types. It starts year-end closing through a bridge chosen by the running
' application type. It also rebuilds the main menu. HlavneMenuReset disposes the merged child
' menu, resets the base menu, clears module checks, re-merges the main and system bars, and then
' applies each module's visibility rules in a fixed order.
Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data

Partial Public Class frmMDIEcoSunMain
    Inherits ObneDor.Fw.Win.bMDIMain
    Private FormCommit As Boolean = False

    ''' <summary>
    ''' Declared WithEvents so handlers elsewhere in the class can attach to it with Handles
    ''' clauses.
    ''' </summary>
    Public WithEvents BackgroundWorkerArchivaciaAuditlog As New System.ComponentModel.BackgroundWorker

#Region " Výberove okna "

    Private WithEvents AppForm As EditNastavenieEcoSun
#End Region
    Private WithEvents CPU As ObneDor.Fw.Win.VyuzitieCPU

    Private NacitaneRoky As Boolean = False
    Private PocetNeprecitanychSprav As Integer = 0
    Private PocetNeprecitanychUloh As Integer = 0
    Private PocetNeprecitanychUlohDokoncenych As Integer = 0
    Private PocetZmeskanychHovorov As Integer = 0
    Private BolaTicho As Boolean = False
    Private maZmeneTexty As Integer = 0
    Public LogCollectionCount As Integer = 0
    Public LogViewBolZobrazeny As Boolean = False

    '3.11.2022
    Public Overrides ReadOnly Property ResManager As System.Resources.ResourceManager
        Get
            Return My.Resources.ResourceManager
        End Get
    End Property
    Public ReadOnly Property AplikaciaDataEcoSun() As ObneDor.EcoSun.Data.AplikaciaDataEcosun
        Get
            ' DirectCast throws InvalidCastException if the application data is not an
            ' AplikaciaDataEcosun, so this property assumes the EcoSun data object was installed.
            Return DirectCast(AplikaciaWin.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun)
        End Get
    End Property
    ''' <summary>SelneRix spelling of AplikaciaDataEcoSun (the SelneRix files call it so).</summary>
    Public ReadOnly Property AplikaciaDataSelneRix() As ObneDor.EcoSun.Data.AplikaciaDataEcosun
        Get
            Return AplikaciaDataEcoSun
        End Get
    End Property

    ''' <summary>
    ''' The closing mode travels in MostikParams to the bridge matching the running application
    ''' type; for any type other than the three tested, nothing is called.
    ''' </summary>
    Friend Sub SpustajRocneUzavierky(ByVal RocnaSposob As ObneDor.Fw.Win.eRocnaSposob)
        Dim mparams As New ObneDor.Fw.Win.MostikParams
        mparams.RocnaSposob = RocnaSposob
        If (AplikaciaData.ROT.Aplikacia = ObneDor.Fw.Base.eAplikaciaTyp.Oasis) Then 'Pozvanky
            ObneDor.EcoSun.Win.MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(Me.AplikaciaWinEcoSun, ObneDor.Fw.Base.eAplikaciaTyp.Oasis, mparams)
        ElseIf (AplikaciaData.ROT.Aplikacia = ObneDor.Fw.Base.eAplikaciaTyp.PrijatieUhrady) Then '28.11.2022
            ObneDor.EcoSun.Win.MostikyWinEcosun.Instance.MostikPu.VolajVolbu(Me.AplikaciaWinEcoSun, ObneDor.Fw.Base.eAplikaciaTyp.Oasis, mparams)
            '29.1.2024
        ElseIf (AplikaciaData.ROT.Aplikacia = ObneDor.Fw.Base.eAplikaciaTyp.Jedalen) Then
            ObneDor.EcoSun.Win.MostikyWinEcosun.Instance.MostikJu.VolajVolbu(Me.AplikaciaWinEcoSun, ObneDor.Fw.Base.eAplikaciaTyp.Oasis, mparams)
        End If

    End Sub

    Public ReadOnly Property AplikaciaWinEcoSun() As AplikaciaWinEcoSun
        Get
            ' Like AplikaciaDataEcoSun, this cast fails at run time if AplikaciaWin is not an
            ' AplikaciaWinEcoSun.
            Return DirectCast(AplikaciaWin, AplikaciaWinEcoSun)
        End Get
    End Property

    Public Sub New()

        InitializeComponent()

        ' Called after InitializeComponent so the window's controls exist when the title is set.
        NadpisHlavnehoOkna()

    End Sub

    Public Overrides Sub HlavneMenuReset()


        ' Merged toolbars are unmerged from the main bar before the child menu is disposed, so the
        ' main bar no longer carries its items.
        If Not MenuMain Is Nothing Then
            MenuMain.MergeToolbars(BarMenuHLAVNE, False)
            MenuMain.Dispose()
            MenuMain = Nothing
        End If
        MyBase.HlavneMenuReset()

        ' Unchecks every check item in the module submenu, so no module appears selected after a
        ' reset.
        For Each bArray As DevExpress.XtraBars.BarItemLink In BarSubItemModul.ItemLinks
            If TypeOf bArray Is DevExpress.XtraBars.BarCheckItemLink Then
                CType(bArray.Item, DevExpress.XtraBars.BarCheckItem).Checked = False
            End If
        Next

        ' The bar is cleared and re-merged with the system bar before the per-module visibility
        ' rules run, so those rules act on the rebuilt menu.
        BarMenuHLAVNE.Reset()
        MyBase.HlavneMenuSpojit(BarMenuHLAVNE, BarMenuSYSTEM)
        NastavHlavneMenu()

        NastavVisibilityVTZ()
        NastavVisibilityUTZ()
        NastavVisibilityESC()
        NastavVisibilityCRM()
        NastavVisibilityPRO()
        NastavVisibilityCMMS()
        NastavVisibilityOASIS()
        NastavVisibilityShop()
        NastavVisibilityPAM()
        NastavVisibilityPU()
        NastavVisibilityJU()
        ' MELVAVEL and ESW visibility is set only when those modules are enabled in the shared app
        ' data.
        If AplikaciaDataEcoSun.SpolocneAppData.Melvavel Then
            Me.NastavVisibilityMELVAVEL()
        End If
        If AplikaciaDataEcoSun.SpolocneAppData.ESW Then
            Me.NastavVisibilityESW()
        End If
        MyBase.NastavBarToolMain()


        ' Outside debug mode an unused MELVAVEL is hidden from the main menu as well. In debug mode its
        ' item stays as it was left.
        If Not ObneDor.Fw.Base.Systemove.IsDebugMode Then
            If Not AplikaciaDataEcoSun.SpolocneAppData.Melvavel Then
                '31.8.2022 toto dam ze ak sa nepouziva tak ho zatajim aj v Miestnom menu
                Me.BarHLAVNE_MELVAVEL.Visibility = BarItemVisibility.Never
            End If
        End If

        ' When ESW is enabled its item is forced visible; otherwise it keeps whatever the earlier
        ' steps left.
        If AplikaciaDataEcoSun.SpolocneAppData.ESW Then
            Me.BarHLAVNE_ESW.Visibility = BarItemVisibility.Always
        End If

        ' Places the import/export submenu in front of the first link of the hidden-system
        ' submenu; the item is then shown while its first link is hidden.
        BarSYSTEMSystem.InsertItem(BarSYSTEMSystemSkryt.Links(0), BarSubItemImportExportNastaveni)

        BarSubItemImportExportNastaveni.Visibility = BarItemVisibility.Always
        BarSubItemImportExportNastaveni.Links(0).Visible = False


    End Sub

    ''' <summary>
    ''' Gives the base class the main bar that the reset above rebuilds.
    ''' </summary>
    Public Overrides Function dajHlavneMenu() As DevExpress.XtraBars.Bar
        Return BarMenuHLAVNE
    End Function


End Class
