' Works out a round-trip order for the waypoints of a tTrasa on the map panel, one step at a time,
' picking the nearest next stop by route distance or by travel time. Each step draws a two-point
' trial route and returns; UPanelMapaBing1_VypocitatRouteHotovo resumes the work when the panel
' reports a result. Shared fields act as the cursor: VychodziBod is the current origin, PorCislo
' and PocetPrechodov walk the remaining candidates, and NajBod keeps the best one so far. Each
' step is queued with BeginInvoke. Each finished order is stored in lAlternativneTrasy and listed
' in BListBox1, and the chosen route can be written back to the tTrasa.
Option Compare Text
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports System.Diagnostics.CodeAnalysis
Imports DevExpress.XtraMap
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Utils.Layout

Namespace EcoSun.Win.Fenrevel
Public Class FormOptimalizaciaTrasy

    Inherits bXtraForm
    ''' <summary>
    ''' Starting best values for each round. Any real result at or below them replaces them, and
    ''' subUrobZnovaTest resets them before each new round.
    ''' </summary>
    Private NajkratsiaVzdialenost As Decimal = 99999999
    Private NajkratsiCas As New TimeSpan(10, 23, 59, 59)
    ''' <summary>
    ''' PokusnyBod is the candidate under test, VychodziBod is the current origin, and NajBod is the
    ''' best candidate found in the current round.
    ''' </summary>
    Private PokusnyBod As MapPushpin
    Private VychodziBod As MapPushpin
    Private NajBod As MapPushpin
    ''' <summary>
    ''' When True, the next completion event belongs to a finished full route rather than to a trial
    ''' segment, so it goes to SkusDalsiePonuky.
    ''' </summary>
    Private robimTrasux As Boolean = False

    ''' <summary>
    ''' Gates the list box handlers so that clicking an entry redraws a stored route only once a run
    ''' has completed.
    ''' </summary>
    Private UzMamPopocitane As Boolean = False

    ''' <summary>
    ''' Roles of the lists: the base route as loaded, the candidates still unvisited, the two-point
    ''' trial, the order being built, the last route drawn with zoom, and all finished orders.
    ''' </summary>
    Private RozvozVratPrechodoveBody As List(Of MapPushpin)
    Private PomocneVratPrechodoveBody As List(Of MapPushpin)
    Private lNovePrechodoveBody As List(Of MapPushpin)
    Private lOptimalnePrechodoveBody As List(Of MapPushpin)

    Private lHotovePrechodoveBody As List(Of MapPushpin)
    Private lAlternativneTrasy As List(Of List(Of MapPushpin))
    Private StartBod As MapPushpin
    ''' <summary>
    ''' While True, completion events are treated as trial results to compare. PorCislo is the index
    ''' of the current candidate, and PocetPrechodov is the last valid index.
    ''' </summary>
    Private pocitamTrasu As Boolean = False
    Private PorCislo As Integer = 1
    Private PocetPrechodov As Integer = 0

    Private lPushPinZoznam As List(Of MapPushpin)

    ''' <summary>
    ''' Index into the reloaded waypoint list of the point a run starts from. It is bounded by
    ''' PocetNovychZaciatkov in SkusDalsiePonuky.
    ''' </summary>
    Private ZacatZKtoreho As Integer = 0
    Private PocetNovychZaciatkov As Integer = 0

    Private PocitamNajkratsiuTrasu As Boolean = True

    Private akyTypPocitaj As eTypVypocetOptimalizacia

    Private rozvoz As tTrasa
    Private PushPinZoznam As List(Of MapPushpin)
    Private LenJednu As Boolean

    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, lFormParam As FormParam)
        MyBase.New(lAplikaciaWin, lFormParam)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Takes the route whose waypoints are optimized. inicializuj reads it on Load, and
    ''' UkonciAOdloz writes the result back into it.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lrozvoz As tTrasa)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        rozvoz = lrozvoz
    End Sub

    ''' <summary>
    ''' Runs on Load. The first waypoint becomes StartBod, the point each finished order returns to.
    ''' The list must hold at least one point, or index 0 throws.
    ''' </summary>
    Private Sub inicializuj()
        UPanelMapaBing1.InitAsForm()
        lNovePrechodoveBody = New List(Of MapPushpin)
        lOptimalnePrechodoveBody = New List(Of MapPushpin)

        PomocneVratPrechodoveBody = rozvoz.VratPrechodoveBodyPushPin()
        StartBod = PomocneVratPrechodoveBody(0)
        PocetNovychZaciatkov = PomocneVratPrechodoveBody.Count - 1

        UrobZakladnuTrasu(UPanelMapaBing1.VypocetOptimalizaciaTyp)
        lAlternativneTrasy = New List(Of List(Of MapPushpin))
        UzMamPopocitane = False
    End Sub

    ''' <summary>
    ''' Redraws the given points as blue pushpins and marks them all as waypoints. The next step
    ''' waits for the panel's completion event that follows. With noZoom False the list is also
    ''' remembered as lHotovePrechodoveBody, so trial segments drawn with noZoom True neither refit
    ''' the map nor replace the last full route.
    ''' </summary>
    Private Sub NakresilCosik(lRozvozVratPrechodoveBody As List(Of MapPushpin), noZoom As Boolean)

        If noZoom = False Then
            lHotovePrechodoveBody = lRozvozVratPrechodoveBody
        End If
        UPanelMapaBing1.VypnutyZoomFitRefresh = noZoom

        UPanelMapaBing1.MapaVymazatVsetko()

        If Not (lRozvozVratPrechodoveBody Is Nothing) Then
            For Each lbod As MapPushpin In lRozvozVratPrechodoveBody
                Dim Novy As MapPushpin = UPanelMapaBing1.PushPinNakreslit(TryCast(lbod.Information, MapaAzureBase.PrechodovyBod).Poloha, False, ePushPinFarba.Modra)
                MapaAzureBase.PushPinNastavID(Novy, TryCast(lbod.Information, MapaAzureBase.PrechodovyBod).ID)
            Next
        End If

        UPanelMapaBing1.PushPinNastavitBodPrechoduVsetky()
    End Sub

    Private Sub EditLinky_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then Return
        inicializuj()
    End Sub

    ''' <summary>
    ''' Resets the output and queues ZacniZBoduNejakeho, so the run starts after the click handler
    ''' has returned.
    ''' </summary>
    Private Sub PustiPocitanie(lenJedno As Boolean)
        UPanelMapaBing1.VypocetOptimalizaciaTyp = akyTypPocitaj

        LenJednu = lenJedno
        UzMamPopocitane = False
        MemoEdit1.Text = ""
        BMemoEdit1.Text = ""
        ZacatZKtoreho = 0
        BeginInvoke(New InvokePocTrasu(AddressOf ZacniZBoduNejakeho))
    End Sub

    ''' <summary>
    ''' Parameterless delegates used with BeginInvoke to post the next step to the UI message loop
    ''' instead of calling it from inside the event handler.
    ''' </summary>
    Delegate Sub InvokePocTrasu()
    Delegate Sub InvokeSkusDalsieMoznosti()
    ''' <summary>
    ''' Each of the four run buttons disables itself and picks a mode. PocitamNajkratsiuTrasu True
    ''' compares distance, and False compares duration. akyTypPocitaj is the calculation type the
    ''' panel uses.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonRV.Click
        BSimpleButtonRV.Enabled = False
        PocitamNajkratsiuTrasu = True
        akyTypPocitaj = eTypVypocetOptimalizacia.Dlzka
        PustiPocitanie(True)
    End Sub

    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles BSimpleButtonRC.Click
        BSimpleButtonRC.Enabled = False
        PocitamNajkratsiuTrasu = False
        akyTypPocitaj = eTypVypocetOptimalizacia.Dlzka
        PustiPocitanie(True)
    End Sub


    ''' <summary>
    ''' Records one finished run as a list entry. The entry begins with "D" for the Dlzka type and
    ''' "T" otherwise, which ZobrazTrasuZComba reads back. It is followed by the panel's figures for
    ''' the full route just drawn. The entry's position matches the route that subUrobZnovaTest
    ''' appended to lAlternativneTrasy.
    ''' </summary>
    Private Sub SkusDalsiePonuky()
        If ZacatZKtoreho <= PocetNovychZaciatkov Then
            UzMamPopocitane = False
            Dim WW As Integer = BListBox1.Items.Count
            Dim newstring As String = CStr(IIf(akyTypPocitaj = eTypVypocetOptimalizacia.Dlzka, "D", "T")) & " " & (WW + 1).ToString & "  : " & CStr(IIf(akyTypPocitaj = eTypVypocetOptimalizacia.Dlzka, "NAJ DLŽKA", "NAJ ČAS")) &
                                  " | " & CStr(IIf(PocitamNajkratsiuTrasu = True, "Najkratšia", "Najrychlejšia")) & " * " & CDec(UPanelMapaBing1.TrasaVzdialenost).ToString & " km .." & UPanelMapaBing1.TrasaTrvanie.ToString & " : " & UPanelMapaBing1.TrasaOdkial &
                                  vbCrLf
            BListBox1.Items.Add(newstring)

            ZacatZKtoreho = ZacatZKtoreho + 1
            UzMamPopocitane = True

            MemoEdit1.Text = ""
            BMemoEdit1.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Closes the loop. If exactly one point in the list has AkyBod's coordinates, AkyBod is
    ''' appended again. For example, [A,B,C] becomes [A,B,C,A], while [A,B,C,A] stays unchanged.
    ''' </summary>
    Private Sub pridajVychodziBod(ByRef lPrechodoveBody As List(Of MapPushpin), AkyBod As MapPushpin)
        Dim WW As Integer = 0
        For Each lBod As MapPushpin In lPrechodoveBody
            Dim lPomocnyBod As MapaAzureBase.PrechodovyBod = TryCast(lBod.Information, MapaAzureBase.PrechodovyBod)

            Dim lAkyPomocnyBod As MapaAzureBase.PrechodovyBod = TryCast(AkyBod.Information, MapaAzureBase.PrechodovyBod)
            If lPomocnyBod.Poloha.Location.Latitude = lAkyPomocnyBod.Poloha.Location.Latitude AndAlso lPomocnyBod.Poloha.Location.Longitude = lAkyPomocnyBod.Poloha.Location.Longitude Then
                WW = WW + 1

            End If
        Next

        If WW = 1 Then
            lPrechodoveBody.Add(AkyBod)
        End If

    End Sub

    ''' <summary>
    ''' Starts a run. The waypoints are reloaded from rozvoz so earlier removals do not carry over,
    ''' and a closing copy of the start is dropped. The point at ZacatZKtoreho becomes the origin
    ''' and leaves the candidate list. With candidates [B,C,D], PocetPrechodov is 2, so PorCislo
    ''' goes 0, 1, 2.
    ''' </summary>
    Private Sub ZacniZBoduNejakeho()
        lOptimalnePrechodoveBody.Clear()
        PomocneVratPrechodoveBody.Clear()
        MemoEdit1.Text = ""
        BMemoEdit1.Text = ""
        PomocneVratPrechodoveBody = rozvoz.VratPrechodoveBodyPushPin()
        odstranDruhyBodzZoznamu(PomocneVratPrechodoveBody, StartBod)

        VychodziBod = PomocneVratPrechodoveBody(ZacatZKtoreho)
        NajBod = Nothing
        lOptimalnePrechodoveBody.Add(VychodziBod)

        PorCislo = 0
        odstranBodzZoznamu(PomocneVratPrechodoveBody, VychodziBod)
        PocetPrechodov = PomocneVratPrechodoveBody.Count - 1
        pocitamTrasu = True
        MemoEdit1.Text = MemoEdit1.Text & "Start z - " & TryCast(VychodziBod.Information, MapaAzureBase.PrechodovyBod).Poloha.DisplayName & vbCrLf
        MemoEdit1.Text = MemoEdit1.Text & " ******************* " & vbCrLf

        BMemoEdit1.Text = BMemoEdit1.Text & " 0 - " & TryCast(VychodziBod.Information, MapaAzureBase.PrechodovyBod).Poloha.DisplayName & vbCrLf

        BeginInvoke(New InvokePocTrasu(AddressOf VyrobCistkovuTrasu))
    End Sub

    ''' <summary>
    ''' Ends a round. The winner NajBod becomes the new origin. If it is the only candidate left,
    ''' the order is complete: with A as start and winners C, D, B, the order becomes [A,C,D,B,A].
    ''' Otherwise the winner is added and removed, and the next round starts over the remaining
    ''' candidates.
    ''' </summary>
    Private Sub subUrobZnovaTest()
        PokusnyBod = Nothing
        NajkratsiaVzdialenost = 99999999
        NajkratsiCas = New TimeSpan(10, 23, 59, 59)
        PorCislo = 0
        VychodziBod = NajBod
        If PomocneVratPrechodoveBody.Count = 1 Then
            NajBod = Nothing
            lOptimalnePrechodoveBody.Add(VychodziBod)
            odstranBodzZoznamu(PomocneVratPrechodoveBody, VychodziBod)
            pridajVychodziBod(lOptimalnePrechodoveBody, StartBod)
            pocitamTrasu = False
            ' The list is copied because lOptimalnePrechodoveBody is cleared at the start of the
            ' next run.
            Dim IneTrasy As List(Of MapPushpin) = New List(Of MapPushpin)
            For Each lBod As MapPushpin In lOptimalnePrechodoveBody
                IneTrasy.Add(lBod)
            Next
            lAlternativneTrasy.Add(IneTrasy)
            ' Set before drawing, so the completion event for the full route is routed to
            ' SkusDalsiePonuky.
            robimTrasux = True
            NakresilCosik(lOptimalnePrechodoveBody, False)
        Else
            MemoEdit1.Text = MemoEdit1.Text & "  " & TryCast(VychodziBod.Information, MapaAzureBase.PrechodovyBod).Poloha.DisplayName & vbCrLf
            MemoEdit1.Text = MemoEdit1.Text & " ******************* " & vbCrLf
            lOptimalnePrechodoveBody.Add(VychodziBod)
            PorCislo = 0
            odstranBodzZoznamu(PomocneVratPrechodoveBody, VychodziBod)
            PocetPrechodov = PomocneVratPrechodoveBody.Count - 1
            NajBod = Nothing

            BeginInvoke(New InvokePocTrasu(AddressOf VyrobCistkovuTrasu))
        End If
    End Sub

    ''' <summary>
    ''' Removes the second point that has the start point's coordinates, such as the closing point
    ''' added by pridajVychodziBod. Exit For right after Remove is required, because continuing a
    ''' For Each over a modified List throws.
    ''' </summary>
    Private Sub odstranDruhyBodzZoznamu(ByRef lpombody As List(Of MapPushpin), vychodziBod As MapPushpin)

        Dim Ww As Integer = 0
        For Each Abod As MapPushpin In lpombody
            Dim APpoint As MapaAzureBase.PrechodovyBod = TryCast(Abod.Information, MapaAzureBase.PrechodovyBod)

            If APpoint.Poloha.Location.Longitude = TryCast(vychodziBod.Information, MapaAzureBase.PrechodovyBod).Poloha.Location.Longitude And APpoint.Poloha.Location.Latitude = TryCast(vychodziBod.Information, MapaAzureBase.PrechodovyBod).Poloha.Location.Latitude Then
                Ww = Ww + 1
                If Ww = 2 Then
                    lpombody.Remove(Abod)
                    Exit For
                End If

            End If
        Next
    End Sub
    ''' <summary>
    ''' Removes the first entry for which Equals holds, then leaves the loop for the same
    ''' enumeration reason.
    ''' </summary>
    Private Sub odstranBodzZoznamu(ByRef lpombody As List(Of MapPushpin), vychodziBod As MapPushpin)
        For Each Abod As MapPushpin In lpombody
            If Abod.Equals(vychodziBod) Then
                lpombody.Remove(Abod)
                Exit For
            End If
        Next
    End Sub


    ''' <summary>
    ''' Draws the trial segment from the origin to the candidate at PorCislo, without zoom. The
    ''' result arrives in UPanelMapaBing1_VypocitatRouteHotovo.
    ''' </summary>
    Private Sub VyrobCistkovuTrasu()
        lNovePrechodoveBody.Clear()
        lNovePrechodoveBody.Add(VychodziBod)

        PokusnyBod = PomocneVratPrechodoveBody(PorCislo)
        lNovePrechodoveBody.Add(PokusnyBod)
        NakresilCosik(lNovePrechodoveBody, True)
    End Sub
    Private RobimClosee As Boolean = False

    ''' <summary>
    ''' Completion handler that drives the state machine. The flags are checked in order: closing,
    ''' then a finished full route, then a trial result. In a comparison, &gt;= means that on a tie
    ''' the later candidate replaces the earlier one. Both figures of the winner are kept, whichever
    ''' one decided.
    ''' </summary>
    Private Sub UPanelMapaBing1_VypocitatRouteHotovo(RouteVysledok As AzureRouteResult) Handles UPanelMapaBing1.VypocitatRouteHotovo

        If RobimClosee Then
            BeginInvoke(New InvokePocTrasu(AddressOf UkonciAOdloz))
            Return
        End If

        If robimTrasux Then
            robimTrasux = False
            BeginInvoke(New InvokeSkusDalsieMoznosti(AddressOf SkusDalsiePonuky))
            Exit Sub
        End If

        If pocitamTrasu = True Then
            If PocitamNajkratsiuTrasu = True Then
                If Convert.ToDouble(NajkratsiaVzdialenost) >= UPanelMapaBing1.TrasaVzdialenost Then
                    NajkratsiaVzdialenost = CDec(UPanelMapaBing1.TrasaVzdialenost)
                    NajkratsiCas = UPanelMapaBing1.TrasaTrvanie
                    NajBod = PokusnyBod
                End If
            Else
                If NajkratsiCas >= UPanelMapaBing1.TrasaTrvanie Then
                    NajkratsiaVzdialenost = CDec(UPanelMapaBing1.TrasaVzdialenost)
                    NajkratsiCas = UPanelMapaBing1.TrasaTrvanie
                    NajBod = PokusnyBod
                End If
            End If
            MemoEdit1.Text = MemoEdit1.Text & CDec(UPanelMapaBing1.TrasaVzdialenost).ToString & " km .." & UPanelMapaBing1.TrasaTrvanie.ToString & " : " & UPanelMapaBing1.TrasaKam & vbCrLf
            ' More candidates remain, so the next trial is queued. Otherwise the round's winner is
            ' logged and subUrobZnovaTest picks it.
            If PorCislo < PocetPrechodov Then
                PorCislo = PorCislo + 1
                BeginInvoke(New InvokePocTrasu(AddressOf VyrobCistkovuTrasu))
            Else
                MemoEdit1.Text = MemoEdit1.Text & "**********************" & vbCrLf
                If PocitamNajkratsiuTrasu Then
                    BMemoEdit1.Text = BMemoEdit1.Text & NajkratsiaVzdialenost.ToString & " - " & TryCast(NajBod.Information, MapaAzureBase.PrechodovyBod).Poloha.DisplayName & vbCrLf
                Else
                    BMemoEdit1.Text = BMemoEdit1.Text & NajkratsiCas.ToString & " - " & TryCast(NajBod.Information, MapaAzureBase.PrechodovyBod).Poloha.DisplayName & vbCrLf
                End If

                BeginInvoke(New InvokePocTrasu(AddressOf subUrobZnovaTest))
            End If

        End If
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        UrobZakladnuTrasu(eTypVypocetOptimalizacia.Dlzka)

    End Sub

    ''' <summary>
    ''' Reloads the route as stored, adds the return to its first point, and draws it with the given
    ''' calculation type.
    ''' </summary>
    Private Sub UrobZakladnuTrasu(aku As eTypVypocetOptimalizacia)
        UPanelMapaBing1.VypocetOptimalizaciaTyp = aku

        If Not (RozvozVratPrechodoveBody Is Nothing) Then
            RozvozVratPrechodoveBody.Clear()
        End If
        RozvozVratPrechodoveBody = rozvoz.VratPrechodoveBodyPushPin()
        pridajVychodziBod(RozvozVratPrechodoveBody, RozvozVratPrechodoveBody(0))
        NakresilCosik(RozvozVratPrechodoveBody, False)
    End Sub

    Private Sub BListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BListBox1.SelectedIndexChanged
        If UzMamPopocitane Then
            ZobrazTrasuZComba()
        End If
    End Sub

    ''' <summary>
    ''' The entry's first letter restores the calculation type used for that run. Option Compare
    ''' Text makes this comparison case-insensitive.
    ''' </summary>
    Private Sub ZobrazTrasuZComba()
        If BListBox1.SelectedIndex >= 0 And BListBox1.SelectedIndex <= lAlternativneTrasy.Count Then
            Dim ToDate As String = BListBox1.Items(BListBox1.SelectedIndex).trim()
            If ToDate.Substring(0, 1) = "D" Then
                UPanelMapaBing1.VypocetOptimalizaciaTyp = eTypVypocetOptimalizacia.Dlzka
            Else
                UPanelMapaBing1.VypocetOptimalizaciaTyp = eTypVypocetOptimalizacia.Vzdialenost
            End If
            NakresilCosik(lAlternativneTrasy.Item(BListBox1.SelectedIndex), False)
        End If

    End Sub

    Private Sub BListBox1_Click(sender As Object, e As EventArgs) Handles BListBox1.Click
        If UzMamPopocitane Then
            ZobrazTrasuZComba()
        End If

    End Sub

    ''' <summary>
    ''' Clears the list entries and the stored routes together, which keeps their indexes aligned.
    ''' </summary>
    Private Sub BSimpleButton4_Click(sender As Object, e As EventArgs) Handles BSimpleButton4.Click
        BListBox1.Items.Clear()
        lAlternativneTrasy.Clear()
    End Sub

    Private Sub BSimpleButton5_Click(sender As Object, e As EventArgs) Handles BSimpleButton5.Click
        UrobZakladnuTrasu(eTypVypocetOptimalizacia.Vzdialenost)
    End Sub

    Private Sub BSimpleButton6_Click(sender As Object, e As EventArgs) Handles BSimpleButtonCV.Click
        BSimpleButtonCV.Enabled = False
        PocitamNajkratsiuTrasu = True
        akyTypPocitaj = eTypVypocetOptimalizacia.Vzdialenost
        PustiPocitanie(True)
    End Sub

    Private Sub BSimpleButton7_Click(sender As Object, e As EventArgs) Handles BSimpleButtonCC.Click
        BSimpleButtonCC.Enabled = False
        PocitamNajkratsiuTrasu = False
        akyTypPocitaj = eTypVypocetOptimalizacia.Vzdialenost
        PustiPocitanie(True)
    End Sub

    ''' <summary>
    ''' Copies the panel's current pushpins and route figures into rozvoz and then closes the form.
    ''' </summary>
    Private Sub UkonciAOdloz()
        rozvoz.VytvoritPrechodoveBody(UPanelMapaBing1.PushPinZoznam)
        rozvoz.Odkial = UPanelMapaBing1.TrasaOdkial
        rozvoz.Kam = UPanelMapaBing1.TrasaKam
        rozvoz.Vzdialenost = CType(UPanelMapaBing1.TrasaVzdialenost, Decimal)
        rozvoz.Trvanie = UPanelMapaBing1.TrasaTrvanie
        Close()
    End Sub

    ''' <summary>
    ''' RobimClosee is set before the redraw, so the completion event that follows saves and closes
    ''' the form instead of continuing a calculation. The closing duplicate of the start is removed
    ''' from the last fully drawn route first.
    ''' </summary>
    Private Sub BSimpleButton8_Click(sender As Object, e As EventArgs) Handles BSimpleButton8.Click
        RobimClosee = True
        odstranDruhyBodzZoznamu(lHotovePrechodoveBody, StartBod)
        NakresilCosik(lHotovePrechodoveBody, False)
    End Sub
End Class
End Namespace
