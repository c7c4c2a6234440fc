' Grid panel for client organizations that adds its own bar buttons for an OASIS pivot view, a
' turnover and receivables import, an object tree, email and an external profile search. Most
' handlers take the focused GridView row and cast it to an organization type. The import handler
' routes the importer's progress callbacks into the application's splash screen and message
' dialogs.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win


Public Class uPanelGridKlienti


    Public TypZobrazenia As Integer = 0


    ''' <summary>
    ''' Koniec inicializácie
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub PoInit()
        ' The BarOasis items are added to the main bar with argument 5, and the mail button is
        ' forced visible before the base initialisation runs.
        Me.PridajPolozkyNaHlavnyBar(Me.BarOasis, 5)
        Me.BarButtonItemMail.Visibility = BarItemVisibility.Always
        MyBase.PoInit()
    End Sub

    Public Overrides Sub posliEmailom()
        ' The grid view is passed to the main form's shared email routine together with this
        ' panel's application object.
        frmMDIEcoSunMain.posliEmailomObject(Me.oAplikaciaWin, Me.GridView)
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonPivotOasis.ItemClick
        ' The element type of the bound collection decides whether the focused row can be treated
        ' as a related organization.
        Dim typObjektu As Type = ObneDor.Fw.Data.GlobalData.GetCollectionObjectType(Me.GridControl.MainView.DataSource)
        ' Collections whose item type derives directly from XPObjectObneDor stop here. The cast
        ' below expects tSuvisiacaOrganizacia rows.
        If typObjektu.BaseType Is GetType(XPObjectObneDor) Then
            Return
        End If

        Dim i As Integer = Me.GridView.FocusedRowHandle
        Dim oSpolocnost As tSuvisiacaOrganizacia = CType(Me.GridView.GetRow(i), tSuvisiacaOrganizacia)

        If IsNothing(oSpolocnost) = False Then
            ' The pivot window opens only for organizations whose z_r1 value is non-empty.
            If Not String.IsNullOrEmpty(oSpolocnost.Organizacia.z_r1) Then
                Dim x As New PivotOASIS(oSpolocnost.Organizacia, oAplikaciaWin, oAplikaciaData)
                x.Show()
            End If
        End If
    End Sub

    Private Sub BarButtonImportObratyPohladavky_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonImportObratyPohladavky.ItemClick
        Dim import As New ImportEkonDataOASIS(oAplikaciaData, ImportEkonDataOASIS.eAkoStart.zVnutra)
        ' The handler is attached only around the synchronous load and detached afterwards, so
        ' repeated clicks do not stack subscriptions.
        AddHandler import.PriebehImportu, AddressOf PriebehImportuObratov
        import.NacitajObratPohladavkyOasis()
        RemoveHandler import.PriebehImportu, AddressOf PriebehImportuObratov
        ' The splash screen is closed once the import returns.
        AplikaciaWin.SplashClose(False)
    End Sub

#Region "Import obratov Pohladavok"
    ''' <summary>
    ''' An infoValue of -6 shows a warning and -5 shows a notice. The splash screen is hidden while
    ''' the dialog is open and restored afterwards. Any other value, such as 40, is forwarded
    ''' unchanged as a progress update.
    ''' </summary>
    Public Sub PriebehImportuObratov(ByVal info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)

        Select Case infoValue
            Case -6
                AplikaciaWin.SplashShownHiden(True)
                Info.Vystraha(info1, info2, info3)
                AplikaciaWin.SplashShownHiden(False)
            Case -5
                AplikaciaWin.SplashShownHiden(True)
                Info.Oznam(info1, info2, info3)
                AplikaciaWin.SplashShownHiden(False)
            Case Else
                AplikaciaWin.AktualizujProgress(info1, info2, info3, infoValue, Cancel, Progress2)

        End Select
    End Sub


#End Region

    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemStromObjektu.ItemClick
        frmMDIEcoSunMain.ZobrazStromObjektu(Me, Me.oAplikaciaWin, Nothing, False)
    End Sub

    Private Sub uPanelGridOrganizacia_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Systemove.IsDesignMode Then
            ' At runtime only, the tree bar items get caption text 2210, with the Slovak default
            ' as fallback.
            Me.NastavTreeBarItems(MLString.ml_string(2210, "Strom organizácie"), 5)
        End If
    End Sub

    Private Sub BarButtonItemPrevodOrg_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrevodOrg.ItemClick
        Dim i As Integer = Me.GridView.FocusedRowHandle
        Dim oOrganizacia As tOrganizacia = CType(Me.GridView.GetRow(i), tOrganizacia)

        If IsNothing(oOrganizacia) = False Then

        End If
    End Sub

    Private Sub BarButtonFoaf_Disposed(sender As Object, e As EventArgs) Handles BarButtonFoaf.Disposed
        ' The disposed button's links are cleared.
        DirectCast(sender, BarButtonItem).Links.Clear()
    End Sub
    Private Sub BarButtonFoaf_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonFoaf.ItemClick
        'Profile Foaf
        If Not (Me.GridControl.DataSource Is Nothing) Then

            Dim objectType As Type = ObneDor.Fw.Data.GlobalData.GetCollectionObjectType(Me.GridControl.MainView.DataSource)

            ' The search runs only when the collection's items are exactly tSuvisiacaOrganizacia.
            If objectType Is GetType(tSuvisiacaOrganizacia) Then

                Dim oOrganizacia As tSuvisiacaOrganizacia = CType(Me.GridView.GetRow(Me.GridView.FocusedRowHandle), tSuvisiacaOrganizacia)

                If Not (oOrganizacia Is Nothing) Then
                    ' The name falls back to the ICO when Nazov is empty.
                    Dim meno As String = IIf(String.IsNullOrEmpty(oOrganizacia.Organizacia.Nazov), oOrganizacia.Organizacia.ICO, oOrganizacia.Organizacia.Nazov).ToString
                    Dim rootUrl As String = "http://foaf.sk/search?searchString="
                    ' The name is stripped of diacritics and URL-escaped before being appended as
                    ' the query string.
                    Dim url As String = String.Format("{0}{1}", rootUrl, Uri.EscapeDataString(Retazce.RemoveDiacritics(meno)))
                    Dim uniEncoding As System.Text.UnicodeEncoding = New System.Text.UnicodeEncoding
                    url = Retazce.RemoveDiacritics(url)

                    ' The URL is opened through the shell, so the system's default handler for it
                    ' is used.
                    System.Diagnostics.Process.Start(url)


                    oOrganizacia = Nothing
                End If

            End If
        End If
    End Sub

End Class
