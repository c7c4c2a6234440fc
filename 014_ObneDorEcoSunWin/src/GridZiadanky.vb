' Shows requests (tZiadanka) in a master grid with two linked panels: the request's RTF text and
' its attachments. On load it builds an optional filter and feeds one server-mode collection to
' the grid. The child panels are then bound to that grid and its data source.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Esw
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GridZiadanky
    Inherits ObneDor.Fw.Win.bXtraForm

    'začátek kódu písaný programátorem

    ' Sem napište konstruktor formuláře a kód události Load
    ' Následující kód zajistí, že konstruktor a událost Load jsou první metody v editoru kódu

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' Toto volání je vyžadováno Global designerem formulářů.
        InitializeComponent()
        ' Přidejte další kód inicializace po volání InitializeComponent().
    End Sub

    ''' <summary>
    ''' Chains to the other constructor first, so the controls exist before the grid parameters and
    ''' form mode are taken from the caller.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
    End Sub

    Private Sub GridPorucha_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim lCriteria As CriteriaOperator = Nothing

        ' Users with this permission get no filter (Nothing) and see every request. Others see
        ' only requests in the application year, and only their own if a person is linked to their
        ' login.
        If AplikaciaData.AktualnyUzivatel.Pristup("OPR_PRO_VidietVsetkyZiadanky") <> ePristup.Povolene Then ' Ak NEMA tento pristup tak vidi len svoje
            If lUow.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
                lCriteria = CriteriaOperator.Parse(String.Format("GetYear({0})=?", NameOf(tZiadanka.DatumOd)), lUow.AplikaciaDataEcoSun.ROT.AppRok.Rok)
            Else
                ' The upper bound is exclusive and one day past RokuKoniec. For a year ending 30
                ' June, requests dated at any time on 30 June are kept and those on 1 July are
                ' not.
                lCriteria = CriteriaOperator.Parse(String.Format("{0}>=? And {1}<?", NameOf(tZiadanka.DatumOd), NameOf(tZiadanka.DatumOd)),
                                                   lUow.AplikaciaDataEcoSun.ROT.AppRok.RokuZaciatok, lUow.AplikaciaDataEcoSun.ROT.AppRok.RokuKoniec.AddDays(1))
            End If
            Dim lOsoba = lUow.FindObject(Of tOsoba)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tOsoba.LoginUzivatel)), lUow.AplikaciaDataEcoSun.AktualnyUzivatel.Oid))
            ' If no person is linked to the login, only the year filter applies.
            If lOsoba IsNot Nothing Then
                lCriteria = GroupOperator.Combine(GroupOperatorType.And, lCriteria, CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tZiadanka.Ziadatel)), lOsoba.Oid))
            End If
        End If

        Dim lDataSource = New XPServerCollectionSourceSun(lUow, GetType(tZiadanka), lCriteria, False)

        UPanelGridZiadanky.InitAsParent(lDataSource, GetType(EditZiadanka), AplikaciaWin, False, False)
        ' The RTF editor shows ZiadostRtf of the row selected in the parent grid and uses the same
        ' data source.
        RtFpanelZiadost.InitAsGridChild(UPanelGridZiadanky, lDataSource, NameOf(tZiadanka.ZiadostRtf), AplikaciaWin)

        uPanelPrilohy.InitAsChildPanel(UPanelGridZiadanky, NameOf(tZiadanka.Prilohy), Nothing, AplikaciaWin, False, False)

    End Sub
End Class
