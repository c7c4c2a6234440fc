' Shows stock cards (tKartaSkladova) as a customer price list grid. On load it builds a unit of
' work for the current period holding a CenyNaKarte object, binds a server-side collection to the
' grid panel, then turns on row highlighting and restores the saved focus.
Namespace EcoSun.Win.Fenrevel
Public Class GridZakaznickyCennik
    Implements iFormText

    Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        DoInitializeComponent()
    End Sub

    Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As ObneDor.Fw.Win.GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        DoInitializeComponent()
    End Sub

    Sub UrobNadpisRot() Implements iFormText.UrobNadpisRot
        MyBase.UrobNadpisRot("Zákaznícky cenník", False)
    End Sub

    Private Sub InicializujUI()
        UPanelGridKarta.ZobrazToolbarOrganizacie(True)
    End Sub

    ''' <summary>
    ''' Both constructors call this, so either one gets the designer setup and the "ZC" postfix.
    ''' </summary>
    Private Sub DoInitializeComponent()
        InitializeComponent()
        Me.UPanelGridKarta.DC_Postfix = "ZC"
    End Sub

    Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles Me.Load
        Me.UrobNadpisRot()
        Me.UPanelGridKarta.NedavatMesiacDoTextu = False
        Dim lUowCeny As New EcoSun.Data.UnitOfWorkEcoSun(Me.AplikaciaData) With {
            .ParamObjekt = New ObneDor.Fw.Data.ParametreObdobiaPreUow(Me.AplikaciaData.ROT.Obdobie, 12)
         }
        ' Only a CenyNaKarte passed in the grid parameters is reused; anything else, including
        ' Nothing, gets a new CenyNaKarte(False).
        If Not Me.GridFormParam.ParametrePreVyber Is Nothing AndAlso TypeOf Me.GridFormParam.ParametrePreVyber Is EcoSun.Data.CenyNaKarte Then
            lUowCeny.PomocnyObjekt = Me.GridFormParam.ParametrePreVyber
        Else
            lUowCeny.PomocnyObjekt = New EcoSun.Data.CenyNaKarte(False)
        End If
        ' The collection starts with the criteria Oid equal to Guid.Empty, not with an empty
        ' filter.
        Dim lLinqKartoteka As New ObneDor.Fw.Data.XPServerCollectionSourceSun(lUowCeny, GetType(EcoSun.Data.tKartaSkladova), DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid=?", System.Guid.Empty), False)
        Me.UPanelGridKarta.InitAsParent(lLinqKartoteka, GetType(EditKatalogKarta), Me.AplikaciaWin, New PomocnyObjektKarty)
        Me.UPanelGridKarta.ZvyraznitNeplatneKarty()
        Me.UPanelGridKarta.ZvyraznitMinusStav()
        Me.UPanelGridKarta.ZvyraznitMinusDispStav()
        Me.UPanelGridKarta.ZvyraznitMinusMJ()
        ' Focus and first row index are restored only after InitAsParent has bound the data
        ' source.
        Me.UPanelGridKarta.ObnovNacitanyFocusedRow()
        Me.UPanelGridKarta.ObnovNacitanyPrvyRiadokIndex()
        InicializujUI()
    End Sub

End Class
End Namespace
