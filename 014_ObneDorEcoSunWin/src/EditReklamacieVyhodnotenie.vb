Imports ObneDor.Fw.Win

Partial Public Class EditReklamacieVyhodnotenie

    'Pre-Win Form našimi metódami VedlajsiaForm
    Private EditUnitOfWork As EcoSun.Data.UnitOfWorkEcoSun
    Private VolanyPanel As uPanelGridReklamacia
    Private EditCollection As ObneDor.Fw.Data.XPCollectionSun
    Private EditObject As ObneDor.Fw.Data.XPObjectObneDor
    Private datumOd As Date
    Private datumDo As Date

    Public TypReklamacie As EcoSun.Data.eTypReklamacie


    ' Uvod
    ' Konštruktory

    ''' <summary>
    ''' Konštruktor volaný z FormMDI cez meno zostavy, meno tabuľky a styl Formu
    ''' </summary>
    ''' <param name="lAplikaciaWin"></param>
    ''' <param name="lGridFormParametre"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' This constructor leaves VolanyPanel and EditCollection as Nothing.
        MyBase.New(lAplikaciaWin, lGridFormParametre)

        ' Inicializácia komponentov tejto Formy
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Konštruktor volaný z panela panel
    ''' </summary>
    ''' <param name="lAplikaciaWin"></param>
    ''' <param name="lVolanyPanel"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lVolanyPanel As uPanelGridReklamacia)
        MyBase.New(lAplikaciaWin)

        ' Inicializácia komponentov tejto Formy
        InitializeComponent()

        ' Inicializácia dát - priradenie hodnôt premenným Forma-Level
        VolanyPanel = lVolanyPanel
        ' The collection shares the panel's unit of work, so lVolanyPanel must not be Nothing, and
        ' the loaded tPripad objects belong to that session.
        EditCollection = New Fw.Data.XPCollectionSun(VolanyPanel.Uow, GetType(EcoSun.Data.tPripad), False)

    End Sub



End Class
