' Shows payment-order headers in a grid, with their items in a linked child panel. Every
' constructor ends in Inicializuj, which builds a filter on the order's source from the user's
' access rights and any caller criteria. With no vezobnyOid, the grid reads headers from a
' server-side source under that filter. With an Oid, the grid instead gets an in-memory list of
' headers whose items carry that Oid in OidPracPomeru. The same Oid is later handed to insert
' forms opened from the header panel.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GridPrikazyNaUhradu
    Inherits bXtraForm
    ''' <summary>
    ''' vezobnyOid must be assigned before Inicializuj, because Inicializuj chooses the data mode by
    ''' whether it is Nothing.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal oid As Guid)
        MyBase.New(lAplikaciaWin)
        'Tento hovor pre Windows.Form. Tento riadok nemeňte.
        InitializeComponent()
        vezobnyOid = oid
        Inicializuj()

    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lFormParam As FormParam)
        MyBase.New(lAplikaciaWin, lFormParam)
        'Tento hovor pre Windows.Form. Tento riadok nemeňte.
        InitializeComponent()
        Inicializuj()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        'Tento hovor pre Windows.Form. Tento riadok nemeňte.
        InitializeComponent()
        Inicializuj()
    End Sub
    ''' <summary>
    ''' GridFormParam must not be Nothing here, since RezimFormu is read from it before Inicializuj
    ''' runs.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin)
        'Tento hovor pre Windows.Form. Tento riadok nemeňte.
        InitializeComponent()
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = Me.GridFormParam.RezimFormu

        Inicializuj()

    End Sub
    ''' <summary>
    ''' Stays Nothing in every constructor except the one taking an Oid.
    ''' </summary>
    Private Property vezobnyOid As Object
    Private Sub Inicializuj()
        ' Skips data access when the form is opened in the designer.
        If Systemove.IsDesignMode Then Exit Sub
        If oFormParam IsNot Nothing Then
            Me.Text &= " " & oFormParam.AplikaciaTyp.ToString
        End If

        Me.JeGridPanel = True

        Dim oUow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(Me.AplikaciaData)

        Dim OCriteriaOA As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim oCriteriaPam As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim oCriteriaBoth As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim oFinalCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        ' Full PAM_PRIKAZUHR access admits Oasis records, and full FENREVEL_PRIKAZUHR access
        ' admits Pam records. When access is missing, the criterion stays Nothing and the matching
        ' flag is set.
        If AplikaciaData.AktualnyUzivatel.Pristup("PAM_PRIKAZUHR") = ePristup.PovolenyPlny Then
            OCriteriaOA = DevExpress.Data.Filtering.CriteriaOperator.Parse("eOdkialZapis = ?", eTypOdkialHbZapis.Oasis)
        Else
            nemozeFenreVel = True
        End If
        If AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_PRIKAZUHR") = ePristup.PovolenyPlny Then
            oCriteriaPam = DevExpress.Data.Filtering.CriteriaOperator.Parse("eOdkialZapis = ?", eTypOdkialHbZapis.Pam)
        Else
            nemozePam = True
        End If
        ' Records whose eOdkialZapis is Nic are admitted whatever the user's access.
        oCriteriaBoth = DevExpress.Data.Filtering.CriteriaOperator.Parse("eOdkialZapis = ?", eTypOdkialHbZapis.Nic)

        ' The three criteria are ORed, and Nothing operands are dropped. For example, a user with
        ' only PAM_PRIKAZUHR gets Nic Or Oasis.
        oFinalCriteria = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.[Or], {oCriteriaBoth, OCriteriaOA, oCriteriaPam})

        ' Caller criteria can only narrow the rights-based filter, because they are ANDed with it.
        If GridFormParam?.Criteria IsNot Nothing Then
            oFinalCriteria = DevExpress.Data.Filtering.CriteriaOperator.And(oFinalCriteria, GridFormParam.Criteria)
        End If

        If vezobnyOid Is Nothing Then
            Dim oDataSource As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(oUow, GetType(tPrikazHlavicka), oFinalCriteria, False)

            UPanelGridPrikazHlavHB.InitAsParent(oDataSource, GetType(EditPrikaz), Me.AplikaciaWin, False, False)
        Else
            Dim oPrikazHlavicky As XPCollectionSun = New XPCollectionSun(oUow, GetType(tPrikazHlavicka), False)

            UPanelGridPrikazPolozkyHB.vezobnyOid = vezobnyOid

            ' The view fetches only item Oids whose OidPracPomeru equals the given Oid. Each item
            ' is then loaded by Oid, and its header is added to the in-memory collection.
            Dim polView As New XPView(oUow, GetType(tPrikazPolozka))
            polView.Properties.AddRange({New ViewProperty("Oid", SortDirection.None, "[Oid]", True, True)})


            Dim criteriaPrikazPolozkyH As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            criteriaPrikazPolozkyH = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0} = ?) ", "OidPracPomeru"), UPanelGridPrikazPolozkyHB.vezobnyOid)
            polView.Criteria = criteriaPrikazPolozkyH
            Dim sOid As String = String.Empty
            Dim vezPoloPrikaz As tPrikazPolozka
            For Each polrecord As ViewRecord In polView
                sOid = polrecord(0).ToString
                vezPoloPrikaz = CType(oUow.FindObject(GetType(tPrikazPolozka), DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", sOid)), tPrikazPolozka)
                ' Items not found by FindObject are skipped.
                If vezPoloPrikaz IsNot Nothing Then oPrikazHlavicky.Add(vezPoloPrikaz.PrikazHlavicka)
            Next

            'nastav ostatny panel prikaz hlavicky aby sme mali z coho citat
            UPanelGridPrikazHlavHB.InitAsParent(oPrikazHlavicky, GetType(EditPrikaz), Me.AplikaciaWin, False, False, Nothing)
        End If
        'ak su parameter tohoto formularu rozsireny o nejake filtrovaciu podmienku zhodnu s Organizacia.<nieco>, kt. sa ma aplikovat na kt. sa ma aplikovat na panel polozky
        'tak ju aplikujeme, kedze sa odchyti v InitAsChildPanel a zada sa do CriteriaRola panelu
        If GridFormParam?.Criteria?.ToString?.ToLower?.Contains("organizacia") Then
            UPanelGridPrikazPolozkyHB.InitAsChildPanel(UPanelGridPrikazHlavHB, "PolozkyOrg", Nothing, Me.AplikaciaWin, False, False)
        Else
            UPanelGridPrikazPolozkyHB.InitAsChildPanel(UPanelGridPrikazHlavHB, "Polozky", Nothing, Me.AplikaciaWin, False, False)
        End If


    End Sub

    Private Sub GridPrikazyHB_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub
        If nemozeFenreVel Then
            If oFormParam?.AplikaciaTyp = eAplikaciaTyp.OAsistent Then
            End If
        End If
        If nemozePam Then
            If oFormParam?.AplikaciaTyp = eAplikaciaTyp.Pam Then
            End If
        End If
    End Sub
    ''' <summary>
    ''' Both flags are set only in Inicializuj, when the user lacks full access to the matching
    ''' right.
    ''' </summary>
    Dim nemozePam As Boolean = False
    Dim nemozeFenreVel As Boolean = False

    Private Sub UPanelGridPrikazHlavHB_PredEditFormShow(EditFormular As _frmEditDetail) Handles UPanelGridPrikazHlavHB.PredEditFormShow
        If vezobnyOid Is Nothing Then

        Else
            ' Only new orders inserted in Oid mode receive the Oid. Edits of existing orders leave
            ' the form untouched.
            If EditFormular.EditMod = EditMod.Insert Then
                Dim oEdit As EditPrikaz = CType(EditFormular, EditPrikaz)
                oEdit.vezobnyOid = vezobnyOid
            End If
        End If
    End Sub
End Class
