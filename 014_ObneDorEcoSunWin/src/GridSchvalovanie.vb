' Shows approval-type cases in a master grid, with their tasks and attachments in child panels,
' and previews a PDF attachment of the focused case. On load, a unit of work supplies the current
' user and a server-mode source. The source's filter depends on the SG setting and on the user's
' group. The child panels are then bound to the parent through the Ulohy and Prilohy property
' names. A FocusedRowChanged handler feeds the PDF viewer; it is attached only at run time and
' detached on dispose. Option Compare Text makes the group-name comparison case-insensitive.
Option Compare Text
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports System.IO

Public Class GridSchvalovanie
    Inherits ObneDor.Fw.Win.bXtraForm

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        
        NastartujKategorie()

    End Sub
    ''' <summary>
    ''' Chains to the basic constructor first, so InitializeComponent has already run before the
    ''' grid parameters and form mode are taken from lGridFormParametre.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub
    Private Sub NastartujKategorie()
    End Sub

    Private Sub GridSchvalovanie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim XPSource As XPServerCollectionSourceSun
        Dim nieJeSchvalovatel As Boolean = False

        Dim uowTmp = New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim uzivatel = uowTmp.AplikaciaData.AktualnyUzivatelFromUnit(uowTmp)
        If Not uzivatel.Skupina Is Nothing Then
            ' Because of Option Compare Text this match ignores case; a user without a group keeps
            ' the flag False and so gets the list filtered only by type.
            If uzivatel.Skupina.LoginMeno = "Schvaľovatelia" Then
                nieJeSchvalovatel = True
            End If
        End If
        If CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.SG Then
            If nieJeSchvalovatel = True Then
                ' Keeps cases of type Schvaľovanie where the user is Zodpovedny on the case itself
                ' or on at least one of its Ulohy; uzivatel is passed twice, once for each
                ' placeholder after the type.
                XPSource = New XPServerCollectionSourceSun(uowTmp, GetType(tPripad), CriteriaOperator.Parse("Typ = ? And (Zodpovedny = ? Or Ulohy[Zodpovedny = ?])", CInt(eTypPripadu.Schvaľovanie), uzivatel, uzivatel), False)
            Else
                XPSource = New XPServerCollectionSourceSun(uowTmp, GetType(tPripad), CriteriaOperator.Parse("Typ=?", CInt(eTypPripadu.Schvaľovanie)), False)
            End If
        Else
            XPSource = New XPServerCollectionSourceSun(uowTmp, GetType(tPripad), CriteriaOperator.Parse("Typ=?", CInt(eTypPripadu.Schvaľovanie)), False)
        End If

        UPanelGridSchvalovanie1.Typ = eTypPripadu.Schvaľovanie

        UPanelGridSchvalovanie1.InitAsParent(XPSource, GetType(EditProjekt), Me.AplikaciaWin, False, False)
        ' Child panels are initialised after the parent because they attach to
        ' UPanelGridSchvalovanie1 and follow its focused row through the named collection
        ' property.
        UPanelGridUloha1.InitAsChildPanel(UPanelGridSchvalovanie1, tPripad.Fields.Ulohy.PropertyName, Nothing, AplikaciaWin, False, False)
        If CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.SG Then
            UPanelGridUloha1.BarButtonItemNovy.Enabled = False
        Else
            UPanelGridUloha1.BarButtonItemNovy.Enabled = True
        End If

        UPanelGridPrilohy.InitAsChildPanel(UPanelGridSchvalovanie1, tPripad.Fields.Prilohy.PropertyName, Nothing, AplikaciaWin, False, False)

        If CType(Me.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.SG = True Then
        Else
            ' The group is shown only when SG is set.
            Me.LayoutControlGroup3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

        ' The handler is attached only outside design mode; Page_Disposed detaches it under the
        ' same condition.
        If Systemove.IsDesignMode = False Then

            AddHandler UPanelGridSchvalovanie1.GridView.FocusedRowChanged, AddressOf frChanged

        End If

    End Sub
    Private Sub UPanelGridProjekt_obnovujemChild() Handles UPanelGridSchvalovanie1.RefreshChildData
        ' If no row is focused, the buttons keep whatever state they had before.
        Dim RadPripad = CType(UPanelGridSchvalovanie1.GridView.GetRow(UPanelGridSchvalovanie1.GridView.FocusedRowHandle), tPripad)
        If Not RadPripad Is Nothing Then
            If RadPripad.Export = enumExport.Exportované Then
                UPanelGridLikvidacnyList1.PovolitEditTlacitka(False)
                UPanelGridLikvidacnyList1.OpravaDisabled = True
                UPanelGridLikvidacnyList1.VymazDisabled = True
                UPanelGridLikvidacnyList1.NovyDisabled = True
            Else
                UPanelGridLikvidacnyList1.PovolitEditTlacitka(True)
                UPanelGridLikvidacnyList1.OpravaDisabled = False
                UPanelGridLikvidacnyList1.VymazDisabled = False
                UPanelGridLikvidacnyList1.NovyDisabled = False
            End If
        End If
    End Sub

    Private Sub Page_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed
        If Systemove.IsDesignMode = False Then
            'tu pridal musím skontrolovat či assigment bol, iba keď bol môžem zrušiť aby som nespôsobil chybu

            If (IsNothing(UPanelGridSchvalovanie1) = False) Then


                ' The null checks cover disposal before the panel or its view exists, so
                ' RemoveHandler is never reached on a missing view.
                If (IsNothing(UPanelGridSchvalovanie1.GridView) = False) Then


                    RemoveHandler UPanelGridSchvalovanie1.GridView.FocusedRowChanged, AddressOf frChanged

                End If

            End If
        End If
    End Sub

    Private Sub frChanged(sender As Object, e As FocusedRowChangedEventArgs)
        ' A null row leaves the viewer showing the previous document unchanged.
        Dim rWork = CType(UPanelGridSchvalovanie1.GridView.GetRow(e.FocusedRowHandle), tPripad)
        If Not rWork Is Nothing Then
            Dim lPriloha As tPrilohaBase = Nothing
            If Not rWork.Prilohy Is Nothing Then
                If rWork.Prilohy.Count > 0 Then
                    ' The attachment is chosen by its Pripona value ".pdf"; cases without such an
                    ' attachment clear the viewer below.
                    lPriloha = rWork.Prilohy.NajdiObjekt(CriteriaOperator.Parse("Pripona=?", ".pdf"))
                End If
            End If
            If Not lPriloha Is Nothing Then
                Dim fi As New FileInfo(lPriloha.NazovSuboru)
                Dim tempGuid As String = AplikaciaData.Cesty.TempNewGuid
                ' The TempNewGuid prefix is joined directly to the attachment's file name, so each
                ' focus change writes a separately named copy, e.g. prefix plus "scan.pdf".
                Dim cielovySubor = tempGuid & fi.Name
                'v prvej fáze nahlas priložený pdf
                If Subory.StrToFile(lPriloha.Data, cielovySubor, False) Then
                    PdfViewer1.DocumentFilePath = cielovySubor
                Else
                    ' A failed write clears the viewer instead of leaving the previous case's PDF
                    ' on screen.
                    PdfViewer1.DocumentFilePath = Nothing
                End If
            Else
                PdfViewer1.DocumentFilePath = Nothing
            End If
        End If

    End Sub
End Class
