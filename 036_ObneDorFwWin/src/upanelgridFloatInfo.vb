' Shows tFloatInfo records in a grid and plays sounds for notification types. spustInfoContainer
' must run first: it stores the application and counter holder, opens a UnitOfWorkSun, builds the
' collection on it and resolves the sound directory. InicializujContainer then binds the grid to
' that collection. PridajZaznam either plays a sound or adds a timestamped record and increments
' PocetZaznamov, which the refresh button sets back to zero.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraBars.Navigation

Public Class upanelgridFloatInfo
    Inherits ObneDor.Fw.Win.uPanelGrid

    Private xinfColection As ObneDor.Fw.Data.XPCollectionSun
    Private Ounitofwork As Data.UnitOfWorkSun
    Private CestaSound As String = Nothing
    Private oInfoWindPram As InfoWindPram

    Public Sub spustInfoContainer(ByVal lAplikaciaWin As AplikaciaWin, ByVal lInfoWindPram As InfoWindPram)
        oAplikaciaWin = lAplikaciaWin
        oInfoWindPram = lInfoWindPram
        Ounitofwork = New Data.UnitOfWorkSun(oAplikaciaWin.AplikaciaData)
        xinfColection = New Data.XPCollectionSun(Ounitofwork, GetType(ObneDor.Fw.Data.tFloatInfo), False)
        CestaSound = oAplikaciaWin.AplikaciaData.Cesty.DefaultDir(Base.Cesty.eTypDefault.DefSaund, Base.EnumDefDir.tDirZdroj)
    End Sub

    Public Sub InicializujContainer()
        InitAsParent(xinfColection, Nothing, oAplikaciaWin, False)
        BarButtonItemOprava.Visibility = BarItemVisibility.Always
        BarButtonItemNovy.Visibility = BarItemVisibility.Always
        BarButtonItemVymaz.Visibility = BarItemVisibility.Always
        BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Always
        NieBaseGridDvojklik = True
    End Sub


    Public Sub PridajZaznam(ByVal ltyp As ObneDor.Fw.Data.eTypOdkazu, ByVal info As String)
        ' These two types never create a record; only Sprava16x16 maps to a file, so ICO32x32 ends
        ' with soundfile Nothing and produces neither sound nor record.
        If ltyp = eTypOdkazu.ICO32x32 Or ltyp = eTypOdkazu.Sprava16x16 Then ' zvukova notifikacia
            Dim soundfile As String = Nothing
            Dim cestaSuboru As String = Nothing
            Select Case ltyp
                Case eTypOdkazu.Sprava16x16
                    soundfile = "Sprava.wav"
            End Select
            If soundfile IsNot Nothing Then
                cestaSuboru = Base.Retazce.AddBs(CestaSound) + soundfile
                ' Background mode returns at once, so the caller is not blocked while the file
                ' plays.
                My.Computer.Audio.Play(cestaSuboru, AudioPlayMode.Background)
            End If
        Else
            ' Every other type becomes a record in the shared unit of work and is counted, e.g.
            ' three calls raise PocetZaznamov from 0 to 3.
            Dim float As New Data.tFloatInfo(Ounitofwork)
            float.DatumExecute = Now
            float.TypOdkazu = ltyp
            float.InfoText = info
            xinfColection.Add(float)
            oInfoWindPram.PocetZaznamov += 1
        End If
    End Sub

    Public Overrides Sub PoInit()
        MyBase.PoInit()
        ' In the designer the grid keeps its defaults and no preview or image column is set up.
        If Base.Systemove.IsDesignMode Then Return

        Dim lPreview As Boolean = True
        GridView.PreviewFieldName = "InfoText"
        GridView.OptionsView.ShowPreview = lPreview
        GridView.OptionsView.ShowPreviewRowLines = IIf(lPreview, DevExpress.Utils.DefaultBoolean.True, DevExpress.Utils.DefaultBoolean.False)
        GridView.OptionsView.AutoCalcPreviewLineCount = lPreview

        AddImageComboPicturesInColumnEnum("TypOdkazu", GetType(ObneDor.Fw.Data.eTypOdkazu), New String() {"Sprava16x16", "BO_Task", "BO_Task_Complete"}, Nothing)
    End Sub

    Private Sub BarButtonItemRefresh_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRefresh.ItemClick
        ' Only the counter is cleared; records already in xinfColection stay.
        oInfoWindPram.PocetZaznamov = 0
    End Sub
End Class
