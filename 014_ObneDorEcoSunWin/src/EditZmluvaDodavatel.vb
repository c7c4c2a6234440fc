' Edit form for a Data.tZmluvaDodavatel record that binds its text, check, date and lookup editors
' to the edit object's fields and fills the note and attachment tab pages when the tab control
' raises PageInit for them.
Partial Class EditZmluvaDodavatel

    Private ReadOnly Property EditObjectZmluva As Data.tZmluvaDodavatel
        Get
            Return DirectCast(Me.EditObject, Data.tZmluvaDodavatel)
        End Get
    End Property

    'Standardny konstruktor
    Public Sub New()
        InitializeComponent()

        ' Bindings refer to controls created by InitializeComponent, so InitProperties must run
        ' after it.
        InitProperties()
    End Sub

    Public Sub New(ByVal lEDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(lEDP)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(Me.BTextEditNazov, "Nazov")
        BindXpoTextEdit(Me.BTextEditCislo, "Cislo")
        BindXpoCheckEdit(Me.BCheckEditUkoncena, "Ukoncena")
        BindXpoDateEdit(Me.BDateEditPlatnaDo, "PlatnaDo")
        BindXpoDateEdit(Me.BDateEditPlatnaOD, "PlatnaOd")
        BindXpoGridLookup(Me.BGridLookUpEditXnoTyp, "Nazov", New Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(Data.tZmluvaTyp)), "Typ!", New String() {"Nazov"}, 0)
        ' New or duplicated records can pick only organizations with Neplatny = False; other modes
        ' list every organization, including ones with Neplatny set.
        If EditMod = Fw.Win.EditMod.Novy Or EditMod = Fw.Win.EditMod.Duplikovat Then
            BindSearchLookUpEditLinq(Me.BSearchLookUpEditOrganizacia, "Nazov", Me.GetQuery(Of Data.tOrganizacia).Where(Function(z) z.Neplatny = False), "Dodavatel!", SpolFunES.GetStlpceOrganizacia(Me.AplikaciaData), 750, 0)
        Else
            BindSearchLookUpEditLinq(Me.BSearchLookUpEditOrganizacia, "Nazov", Me.GetQuery(Of Data.tOrganizacia), "Dodavatel!", SpolFunES.GetStlpceOrganizacia(Me.AplikaciaData), 750, 0)
        End If
        BindXpoLookupView(Me.BLookUpEditZodpovedny, "LoginMeno", Me.XpViewPlatniUzivatelia(Nothing), "Zodpovedny!", New String() {"LoginMeno"}, 0)
    End Sub

    ''' <summary>
    ''' Each page gets its content from this handler: an RTF panel bound to "Poznamka", or a file
    ''' grid panel editing the same EditObject's "Prilohy" collection.
    ''' </summary>
    Private Sub XtraTabControl1_PageInit(page As Fw.Win.bXtraTabPage) Handles BXtraTabControl1.PageInit
        If page Is BXtraTabPagePoznamka Then
            Dim r As New Fw.Win.RTFpanel
            page.AddUserControl(r, Nothing)
            BindXpoRtfPanel(r, "Poznamka")
        ElseIf page Is BXtraTabPagePrilohy Then
            Dim uP As New uPanelGridFileEcoSun
            page.AddPanel(uP, Me.LayNew)
            uP.InitAsChildEdit(Me.EditObject, "Prilohy", Nothing, AplikaciaWin, False, Nothing, True)
        End If
    End Sub

End Class
