' Shows tDennik records in the UPanelGridDennik panel, with EditDennik as the editor for a row.
' The plain constructor opens it for the current period. The five-argument constructor also passes
' an account and HS to the panel, a period range and a window width, and sets the display type to
' 1. On Load, a unit of work gets its period parameters, and in type 1 these are narrowed to the
' passed range. The panel then loads its periods and binds a sorted server-side collection.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid

Namespace EcoSun.Win.Pu
Public Class GridDennik

    Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        UPanelGridDennik.RezimDennika = eRezimDennika.Dennik

    End Sub

    ''' <summary>
    ''' Stays 0 with the plain constructor. The second constructor sets it to 1, and Load and Shown
    ''' check it before applying the passed range and width.
    ''' </summary>
    Dim typZobrazenieDennika As Integer = 0
    ''' <summary>
    ''' Assigned only in the second constructor, so Load reads it only when typZobrazenieDennika is
    ''' 1.
    ''' </summary>
    Dim oParamObjekt As Fw.Data.ParametreObdobiaPreUow
    Dim sirkaokna As Integer


    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lucet As tUcetAnalytika, ByVal lhs As tHS, lParamObjekt As Fw.Data.ParametreObdobiaPreUow, lsirkaokna As Integer)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        typZobrazenieDennika = 1
        sirkaokna = lsirkaokna

        ' Add any initialization after the InitializeComponent() call.
        UPanelGridDennik.Ucet = lucet
        UPanelGridDennik.HS = lhs
        UPanelGridDennik.typZobrazenieDennika = typZobrazenieDennika
        oParamObjekt = lParamObjekt

        UPanelGridDennik.RezimDennika = eRezimDennika.Dennik
    End Sub

    Public Overrides Property ModulLock As Fw.Base.eAplikaciaTyp = Fw.Base.eAplikaciaTyp.Pricovnik

    ''' <summary>
    ''' The panel calls this through FuncAktualizujUI. It changes nothing and always returns False.
    ''' </summary>
    Private Function NastavNadpis(Nadpis As String) As Boolean
        Return False
    End Function


    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles Me.Load
        UrobNadpisRot("Denník", True)

        UPanelGridDennik.RokVisible = True

        UPanelGridDennik.NedavatMesiacDoTextu = True
        UPanelGridDennik.FuncAktualizujUI = New Func(Of String, Boolean)(AddressOf NastavNadpis)

        Dim ldatauow As New Data.UnitOfWorkEcoSun(AplikaciaData)

        ' A calendar year always uses 12 periods. Otherwise the count comes from the year's
        ' PocetObdobi.
        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            ldatauow.ParamObjekt = New ObneDor.Fw.Data.ParametreObdobiaPreUow(AplikaciaData.ROT.Obdobie, 12)
        Else
            ldatauow.ParamObjekt = New ObneDor.Fw.Data.ParametreObdobiaPreUow(AplikaciaData.ROT.Obdobie, AplikaciaData.ROT.AppRok.PocetObdobi)
        End If


        If typZobrazenieDennika = 1 Then
            'toto je dennik na cely rok - zamyslame zialonohy podla parametra.Prvy dennik je detailny, dalsie su v celo rocnom prehlade
            ldatauow.ParamObjekt.ObdobieOd = oParamObjekt.ObdobieOd
            ldatauow.ParamObjekt.ObdobieDo = oParamObjekt.ObdobieDo
            Me.Width = sirkaokna
        End If

        ' The panel gets the same ParamObjekt instance that the data source's unit of work holds.
        UPanelGridDennik.NacitajObdobia(Me, ldatauow.ParamObjekt)


        Dim lDataSource As New Fw.Data.XPServerCollectionSourceSun(ldatauow, GetType(tDennik))
        ' Rows sort by document type, then document number, then item. For example, two rows of
        ' one document number sort by Polozka.
        lDataSource.DefaultSorting = "DruhDokladu.Druh; CisloDokladu; Polozka"

        UPanelGridDennik.InitAsParent(lDataSource, GetType(EditDennik), Me.AplikaciaWin, False, False)


    End Sub

    Private Sub GridDennik_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Repeats the width set in Load, this time once the form is displayed.
        If typZobrazenieDennika = 1 Then Me.Width = sirkaokna
    End Sub

    Private Sub EmptySpaceItem1_Click(sender As Object, e As EventArgs)
        UPanelGridDennik.ZmenaObdobia(False)
    End Sub
End Class
End Namespace
