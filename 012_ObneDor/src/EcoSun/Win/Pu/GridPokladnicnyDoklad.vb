' Shows a server-mode grid of tPokladnicnyDoklad records and fills the form's tabs with detail
' panels that follow the main grid panel. Load builds the data source and the main panel. Each tab
' then builds its own child panel the first time that tab is initialised. The child panels bind to
' UPanelGridPokDok through a member name, either "Polozky", "DphPolozky", "GetKontacie",
' "Poznamka" or "Prilohy". The DPH tab is shown only when AplikaciaDataEcoSun.PlatcaDPH is set.
Imports Microsoft.VisualBasic
Imports System
Imports ObneDor.Fw
Imports DevExpress
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Views.Base


Namespace EcoSun.Win.Pu

Public Class GridPokladnicnyDoklad
    Inherits bXtraFormEcoSun
    ''' <summary>
    ''' Created in Load and kept as a field because the note tab's RTF panel also needs the same
    ''' collection source.
    ''' </summary>
    Dim PDCol As XPServerCollectionSourceSun
    ''' <summary>
    ''' Assigned only when the items tab is first initialised, so it stays Nothing until then.
    ''' </summary>
    Dim UPanelGridPokDokPol As uPanelGridPokladnicnyDoklad


    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Set before InitializeComponent and stored through the ModulLock override below.
        ModulLock = CType(13, Base.eAplikaciaTyp)

        '
        'This call is required by the Windows Form Designer.
        '
        InitializeComponent()

        '
        'Add any initialization after the InitializeComponents() call.
        '
    End Sub

    Private Sub GridPokDok_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        UrobNadpisRot("Pokladničné doklady", True)

        ' Each load opens its own unit of work, and the collection source reads through it.
        Dim uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        PDCol = New XPServerCollectionSourceSun(uow, GetType(tPokladnicnyDoklad))
        ' Sorts first by Pokladna.Cislo, then by DruhDokladu.Druh within it, and finally by
        ' CisloDokladu.
        PDCol.DefaultSorting = "Pokladna.Cislo; DruhDokladu.Druh; CisloDokladu"
        UPanelGridPokDok.InitAsParent(PDCol, GetType(EditPokladnicnyDoklad), AplikaciaWin, False, False)

    End Sub


    Private Sub XtraTabControl1_PageInit(ByVal page As ObneDor.Fw.Win.bXtraTabPage) Handles XtraTabControl1.PageInit
        If page Is TabPagePolozky Then
            UPanelGridPokDokPol = New uPanelGridPokladnicnyDoklad()
            page.AddPanel(UPanelGridPokDokPol, LayNew)
            UPanelGridPokDokPol.RezimPol = True
            UPanelGridPokDokPol.InitAsChildPanel(UPanelGridPokDok, "Polozky", GetType(EditPokladnicnyDoklad), AplikaciaWin, False, False)
        ElseIf page Is TabPageDPH Then
            Dim uPanelGridDphDokaldy1 As uPanelGridDPH = New uPanelGridDPH()
            page.AddPanel(uPanelGridDphDokaldy1, LayNew)
            uPanelGridDphDokaldy1.InitAsChildPanel(UPanelGridPokDok, "DphPolozky", GetType(EditDph), AplikaciaWin, False, False)
        ElseIf page Is TabPageKontacie Then
            Dim uPanelGridKontacie As uPanelGridKontacie
            uPanelGridKontacie = New uPanelGridKontacie
            uPanelGridKontacie.DC_Postfix = "POKL"
            page.AddPanel(uPanelGridKontacie, LayNew)
            uPanelGridKontacie.InitAsChildPanel(Me.UPanelGridPokDok, "GetKontacie", Nothing, AplikaciaWin, False, False)
            uPanelGridKontacie.SchovajToolbar(False)
        ElseIf page Is TabPagePoznamka Then
            Dim RTFPanelPoznamka As RTFpanel
            RTFPanelPoznamka = New RTFpanel

            page.AddUserControl(RTFPanelPoznamka, Nothing)
            ' Reads PDCol, so this tab depends on Load having run first.
            RTFPanelPoznamka.InitAsGridChild(UPanelGridPokDok, PDCol, "Poznamka", AplikaciaWin)

        ElseIf page Is tabPrilohy Then
            Dim uPanelDetailPrilohy As New uPanelGridFileEcoSun
            ' Unlike the other tabs, this panel is initialised before it is added to the page.
            uPanelDetailPrilohy.InitAsChildPanel(Me.UPanelGridPokDok, "Prilohy", Nothing, AplikaciaWin, False, False)
            page.AddPanel(uPanelDetailPrilohy, LayNew)
        End If

    End Sub
 
 
#Region "Prístupové modulu"


    Private _ModulLock As Base.eAplikaciaTyp
    Public Overrides Property ModulLock As Base.eAplikaciaTyp
        Get
            Return _ModulLock
        End Get
        Set(value As Base.eAplikaciaTyp)
            _ModulLock = value
        End Set
    End Property

#End Region
     
    Private Sub XtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles XtraTabControl1.InitVisibility
        ' The DPH tab's visibility follows the PlatcaDPH flag.
        TabPageDPH.Visibility = AplikaciaDataEcoSun.PlatcaDPH
    End Sub
End Class
End Namespace
