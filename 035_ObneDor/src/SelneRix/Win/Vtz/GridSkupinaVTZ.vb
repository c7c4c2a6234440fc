Imports DevExpress.XtraEditors
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace SelneRix.Win.Vtz
''' <summary>
''' nas sordt permisom tu davam rezim procesu a potom nad jeho zaklade zastavujem a nastavujem rezim predka pre child panel
''' a to si predajem do abstraktneho panelu a ten uz vo funkcii init as child na zaklade toho nastavuje rezim pre linq source
''' </summary>
Public Class GridSkupinaVTZ
    Public Sub New(lAplikaciaWin As AplikaciaWin)
        ' Toto volanie je vyžadované dizajnérom.
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ' Uveďte prípadné inicializácie po volaní InitializeComponent().
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        ' GridFormParam must not be Nothing here, or reading RezimFormu throws.
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    ''' <summary>
    ''' Runs on Load, after the constructor, so RezimFormu is already set when the panels
    ''' initialise.
    ''' </summary>
    Private Sub GridSkupinaVTZ_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim uow As UnitOfWorkSelneRix = New UnitOfWorkSelneRix(AplikaciaData)
        Dim lXPServerInstantFeedbackSourceSun As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(uow, GetType(tSkupinaVtz))
        UPanelGridSkupinaVTZ.InitAsParent(lXPServerInstantFeedbackSourceSun, GetType(EditSkupinaVTZ), AplikaciaWin, False, False)
        ' Initialised after the group panel, which is passed in as its parent.
        UPanelGridCisDefPrehliadky1.InitAsChildPanel(UPanelGridSkupinaVTZ, "CisDefiniciePrehliadky", Nothing, AplikaciaWin, False, False)
    End Sub



End Class
End Namespace
