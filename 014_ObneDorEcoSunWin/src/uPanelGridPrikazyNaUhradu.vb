''' <summary>
''' A grid panel whose focused row is read as a Data.tPrikazHlavicka and whose new-record flow is
''' redirected by the RezimNovehoPrikazu field. After base initialisation it adds BarTlacitka items
''' to the main bar and shows the inkaso button only when SpolocneAppData.Obrarel is set. In
''' ZoNorritec mode, PredEditForm cancels the standard new form and opens a GridPrikazNaUhradu
''' window with False instead. The empty-order button switches to Prazdny for one PerformClick so
''' the standard form opens. The inkaso button opens the same window with True.
''' </summary>
Public Class uPanelGridPrikazyNaUhradu
    Inherits Fw.Win.uPanelGrid

    Private RezimNovehoPrikazu As eTypNovehoPrikazu

    Public ReadOnly Property EditPrikazHlavicka As Data.tPrikazHlavicka
        Get
            ' With no focused row this returns Nothing; a focused object of another type makes
            ' CType throw.
            If FocusedObject Is Nothing Then Return Nothing
            Return CType(FocusedObject, Data.tPrikazHlavicka)
        End Get
    End Property

    Private Sub DesignInicializacia()
        PridajPolozkyNaHlavnyBar(BarTlacitka, 2)

        ' Visibility is set only here, so a later change to Obrarel has no effect until PoInit
        ' runs again.
        If oAplikaciaData.SpolocneAppData.Obrarel Then
            BarButtonItemInkasnyPrikaz.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        Else
            BarButtonItemInkasnyPrikaz.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        End If


    End Sub

    Public Overrides Sub PoInit()

        MyBase.PoInit()

        DesignInicializacia()

    End Sub


    Private Sub BarButtonItemNovyPrazdnyPrikaz_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNovyPrazdnyPrikaz.ItemClick

        ' The mode is switched only for this click: PerformClick runs the new-record handlers
        ' before returning, so PredEditForm sees Prazdny, and resetting to ZoNorritec keeps the plain
        ' new button building from balances.
        RezimNovehoPrikazu = eTypNovehoPrikazu.Prazdny
        BarButtonItemNovy.PerformClick()
        RezimNovehoPrikazu = eTypNovehoPrikazu.ZoNorritec

    End Sub

    Private Sub uPanelGridPrikazyNaUhradu_PredEditForm(EditMod As ObneDor.Fw.Win.EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm

        ' Editing an existing row is never intercepted; only new records depend on the mode.
        If EditMod = Fw.Win.EditMod.emNovy Then

            Select Case RezimNovehoPrikazu

                Case eTypNovehoPrikazu.ZoNorritec

                    Dim Karta = New Win.GridPrikazNaUhradu(oAplikaciaWin, Me, False)
                    Karta.Show()
                    ' Setting nespusti cancels the standard edit form, so the window replaces it.
                    nespusti = True

                ' Prazdny leaves nespusti False, so the standard new-record form opens.
                Case eTypNovehoPrikazu.Prazdny


            End Select

        End If

    End Sub

    ''' <summary>
    ''' PomocnyObjekt is set to Prazdny for every form created, whatever the current mode.
    ''' </summary>
    Private Sub uPanelGridKarta_PredEditFormCreate(EDP As ObneDor.Fw.Win.EditDetailParametre) Handles Me.PredEditFormCreate

        If EDP.EditMod = ObneDor.Fw.Win.EditMod.emNovy Then


        End If

        If RezimNovehoPrikazu = eTypNovehoPrikazu.Prazdny Then

        End If

        'Nastaví preddefinovanú hodnotu
        EDP.PomocnyObjekt = eTypNovehoPrikazu.Prazdny

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemInkasnyPrikaz.ItemClick

        ' Show returns at once, so this handler does not wait for the window to close.
        Dim Karta = New Win.GridPrikazNaUhradu(oAplikaciaWin, Me, True)
        Karta.Show()

    End Sub

End Class
