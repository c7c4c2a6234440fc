' Shows a modal dialog of overview pages for one card (tKarta), where each page's panel is built
' the first time the base form asks to initialize that page, and then kept for the life of the
' dialog. OnLoad adds the tab pages, whose set and labels depend on the Jalmevia flag, and then
' selects the page requested through UkazPrehladyKarty. ObnovKartu pushes the current card into
' every panel built so far, and the Disposed handler releases them. Leaving pages 5, 4 or 7 stores
' that grid's active filter string on its panel, and digit keys on the tab control switch pages.
' Because of Option Compare Text, the page-name comparisons below ignore case.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class FormKartaPrehlady : Inherits FormPrehladyBase

#Region " NAZVY ZALOZIEK"

    ''' <summary>
    ''' These are the names of the page controls, and the number in a name is not the display
    ''' position: TAB_NAME_10 is labelled "8.", and TAB_NAME_9 is added last, only with Jalmevia.
    ''' </summary>
    Const TAB_NAME_1 = "BXtraTabPageT1"
    Const TAB_NAME_2 = "BXtraTabPageT2"
    Const TAB_NAME_3 = "BXtraTabPageT3"
    Const TAB_NAME_4 = "BXtraTabPageT4"
    Const TAB_NAME_5 = "BXtraTabPageT5"
    Const TAB_NAME_6 = "BXtraTabPageT6"
    Const TAB_NAME_7 = "BXtraTabPageT7"
    Const TAB_NAME_9 = "BXtraTabPageT9"
    Const TAB_NAME_10 = "BXtraTabPageT10"
    Const TAB_NAME_11 = "BXtraTabPageT11"
    Const TAB_NAME_12 = "BXtraTabPageT12"
#End Region

    ''' <summary>
    ''' Each panel field stays Nothing until its page is initialized, so every method below checks
    ''' for Nothing before using it. panelPohybyZaSklady is hosted on page 5 without Jalmevia and on
    ''' page 9 with it.
    ''' </summary>
    Private panelUdaje As uPanelKartaUdaje
    Private panelPohyby As uPanelKartaPrehladPohyby
    Private panelPriemCeny As uPanelKartaPriemCeny
    Private panelPohybyZaSklady As uPanelKartaPohybyZaSklady
    Private panelPohybyZaSklady5 As uPanelKartaPohybyZaSklady5
    Private panelStavyNaSkladoch As uPanelKartaStavyNaSkladoch
    Private panelPEVE As uPanelKartaPEVE
    ''' <summary>
    ''' The OBJ and CP/CD fields share one panel type, told apart by the first constructor argument,
    ''' "OBJ" or "CP/CD".
    ''' </summary>
    Private panelPohybyZaSkladyCPCD As uPanelKartaPohybyZaSkladyOBJaCPCD
    Private panelPohybyZaSkladyOBJ As uPanelKartaPohybyZaSkladyOBJaCPCD

    Public Sub New(ByVal lAppWin As AplikaciaWin, ByVal lKarta As tKarta, ByVal lupanel As uPanelGrid)
        MyBase.New(lAppWin, lKarta, lupanel)
        InitializeComponent()
    End Sub

    'zadame aj mesiac 
    Public Sub New(ByVal lAppWin As AplikaciaWin, ByVal lKarta As tKarta, ByVal lObdobieMesiac As Integer, ByVal lupanel As uPanelGrid)
        ' The month goes to the base form and later reaches panelUdaje through ObdobieMesiac.
        MyBase.New(lAppWin, lKarta, lObdobieMesiac, lupanel)
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Holds the page number as shown in the tab labels (1-based), set before the dialog opens and
    ''' read in OnLoad. It is also passed to the constructors of the page 4 to 7 and page 9 panels.
    ''' The default 0 passes through NastavAktivnuZalozku unchanged, as index 0.
    ''' </summary>
    Dim _pozadovanyTabIndex As Integer = 0
    Public Sub UkazPrehladyKarty(ByVal lPrehladCislo As Integer)
        _pozadovanyTabIndex = lPrehladCislo
        ' ShowDialog blocks until the dialog closes. The Dispose that follows raises Disposed,
        ' which releases all built panels, so an instance is shown only once.
        ShowDialog()
        Dispose()
    End Sub
    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
        ' Tabs are added only at run time and only while Loaded is false, and ReadLoaded is set at
        ' the end, so a repeated OnLoad does not add the pages twice.
        If Not DesignMode AndAlso Not Loaded Then
            AddTabToTabControl("1. Prehľad stavov", TAB_NAME_1)
            AddTabToTabControl("2. Pohyby na karte", TAB_NAME_2)
            AddTabToTabControl("3. Priemerné ceny", TAB_NAME_3)
            AddTabToTabControl("4. Objednávky", TAB_NAME_4)
            ' With Jalmevia, page 5 gets panelPohybyZaSklady5 and an extra page 9 is added at the end.
            ' Without Jalmevia, page 5 gets panelPohybyZaSklady.
            If AplikaciaData.SpolocneAppData.Jalmevia Then
                AddTabToTabControl("5. Pohyby za sklady, typy a dátumy", TAB_NAME_5)
            Else
                AddTabToTabControl("5. Pohyby za sklady a obdobie", TAB_NAME_5)

            End If
            AddTabToTabControl("6. Stavy na skladoch", TAB_NAME_6)
            AddTabToTabControl("7. CP/CD", TAB_NAME_7)
            AddTabToTabControl("8. Externý príjem a výdaj", TAB_NAME_10)
            If AplikaciaData.SpolocneAppData.Jalmevia Then
                AddTabToTabControl("9. Pohyby za sklady a obdobie", TAB_NAME_9)
            End If
            ' Worked example: UkazPrehladyKarty(3) stores 3, which is mapped to index 2, the "3.
            ' Priemerné ceny" page.
            NastavAktivnuZalozku(_pozadovanyTabIndex)
            ReadLoaded = True
        End If
    End Sub

    Public Overloads Overrides Sub ObnovKartu()
        MyBase.ObnovKartu()
        ' Panels not built yet get no call here; they receive Karta through their constructor when
        ' their page is first initialized.
        If panelUdaje IsNot Nothing Then panelUdaje.ObnovKartu(Karta)
        If panelPohyby IsNot Nothing Then panelPohyby.ObnovKartu(Karta)
        If panelPriemCeny IsNot Nothing Then panelPriemCeny.ObnovKartu(Karta)
        If panelPohybyZaSklady IsNot Nothing Then panelPohybyZaSklady.ObnovKartu(Karta)
        If panelPohybyZaSklady5 IsNot Nothing Then panelPohybyZaSklady5.ObnovKartu(Karta)
        If panelStavyNaSkladoch IsNot Nothing Then panelStavyNaSkladoch.ObnovKartu(Karta)
        If panelPEVE IsNot Nothing Then panelPEVE.ObnovKartu(Karta)
        If panelPohybyZaSkladyOBJ IsNot Nothing Then panelPohybyZaSkladyOBJ.ObnovKartu(Karta)
        If panelPohybyZaSkladyCPCD IsNot Nothing Then panelPohybyZaSkladyCPCD.ObnovKartu(Karta)
    End Sub

    Protected Overrides Sub DoPageInitialization(page As bXtraTabPage)
        ' Each case builds its panel only while the field is Nothing, so initializing the same
        ' page again adds no second panel. The grid panels on pages 4, 5, 6, 7 and 9 also get
        ' ZakazEdit and ZakazKopia set to True.
        Select Case page.Name
            Case TAB_NAME_1
                If panelUdaje Is Nothing Then
                    panelUdaje = New uPanelKartaUdaje(Karta, AplikaciaWin, Me, ObdobieMesiac)
                    page.AddPanel(panelUdaje, LayNew)
                    Formatter.NastavFormatHodnotamPanelu(panelUdaje)
                End If
            Case TAB_NAME_2
                If panelPohyby Is Nothing Then
                    panelPohyby = New uPanelKartaPrehladPohyby(Karta, AplikaciaWin.AplikaciaData, Me)
                    Formatter.NastavFormatHodnotamPanelu(panelPohyby)
                    page.AddPanel(panelPohyby, LayNew)
                End If
            ' Both Pristup rights must return exactly 1. Any other value leaves page 3 without a
            ' panel, and ObnovKartu and the Disposed handler then skip panelPriemCeny because it
            ' stays Nothing.
            Case TAB_NAME_3
                'Ak nema pristup k marzi a predajnym cenam, nemoze tu by zalozka s panelom priemernych cien
                'V tom pripade neinicializujeme tuto zalozku, pretoze panelPriemCeny sa nepoziadava.
                If AplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = 1 AndAlso AplikaciaData.AktualnyUzivatel.Pristup("VidietPredajneCeny") = 1 Then
                    If panelPriemCeny Is Nothing Then
                        panelPriemCeny = New uPanelKartaPriemCeny(Karta, AplikaciaWin.AplikaciaData, Me)
                        Formatter.NastavFormatHodnotamPanelu(panelPriemCeny)
                        page.AddPanel(panelPriemCeny, LayNew)
                    End If
                End If
            Case TAB_NAME_6
                If panelStavyNaSkladoch Is Nothing Then
                    panelStavyNaSkladoch = New uPanelKartaStavyNaSkladoch(Karta, AplikaciaWin, _pozadovanyTabIndex)
                    Formatter.NastavFormatHodnotamPanelu(panelStavyNaSkladoch)
                    page.AddPanel(panelStavyNaSkladoch, LayNew)
                    ' Highlighting depends on the global setting ZapnutZvyrazneniePrijmuNaSklad.
                    ' Page 6 gets only the minus-state highlight, pages 5 and 9 get three
                    ' highlights, page 4 gets one, and page 7 gets none.
                    If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZapnutZvyrazneniePrijmuNaSklad Then
                        panelStavyNaSkladoch.ZvyraznitMinusStav()
                    End If

                    panelStavyNaSkladoch.ZakazEdit = True
                    panelStavyNaSkladoch.ZakazKopia = True
                End If
            ' This page only exists when Jalmevia is on, and then panelPohybyZaSklady belongs to it
            ' and not to page 5.
            Case TAB_NAME_9
                ' OnLoad adds page 9 only with Jalmevia, and this repeated check also keeps the
                ' page from being given a panel when the flag is off.
                If AplikaciaData.SpolocneAppData.Jalmevia Then
                    If panelPohybyZaSklady Is Nothing Then
                        panelPohybyZaSklady = New uPanelKartaPohybyZaSklady(Karta, AplikaciaWin, _pozadovanyTabIndex)
                        page.AddPanel(panelPohybyZaSklady, LayNew)
                        Formatter.NastavFormatHodnotamPanelu(panelPohybyZaSklady)
                        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZapnutZvyrazneniePrijmuNaSklad Then
                            panelPohybyZaSklady.ZvyraznitPrijem()
                            panelPohybyZaSklady.ZvyraznitMinusStav()
                            panelPohybyZaSklady.ZvyraznitMinusMJ()
                        End If
                        panelPohybyZaSklady.ZakazEdit = True
                        panelPohybyZaSklady.ZakazKopia = True
                    End If
                End If


            Case TAB_NAME_5
                ' The same page name gets a different panel type and field depending on Jalmevia,
                ' and the setup steps are otherwise identical.
                If AplikaciaData.SpolocneAppData.Jalmevia Then
                    If panelPohybyZaSklady5 Is Nothing Then
                        panelPohybyZaSklady5 = New uPanelKartaPohybyZaSklady5(Karta, AplikaciaWin, _pozadovanyTabIndex)
                        page.AddPanel(panelPohybyZaSklady5, LayNew)
                        Formatter.NastavFormatHodnotamPanelu(panelPohybyZaSklady5)
                        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZapnutZvyrazneniePrijmuNaSklad Then
                            panelPohybyZaSklady5.ZvyraznitPrijem()
                            panelPohybyZaSklady5.ZvyraznitMinusStav()
                            panelPohybyZaSklady5.ZvyraznitMinusMJ()
                        End If
                        panelPohybyZaSklady5.ZakazEdit = True
                        panelPohybyZaSklady5.ZakazKopia = True
                    End If
                Else
                    If panelPohybyZaSklady Is Nothing Then
                        panelPohybyZaSklady = New uPanelKartaPohybyZaSklady(Karta, AplikaciaWin, _pozadovanyTabIndex)
                        page.AddPanel(panelPohybyZaSklady, LayNew)
                        Formatter.NastavFormatHodnotamPanelu(panelPohybyZaSklady)
                        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZapnutZvyrazneniePrijmuNaSklad Then
                            panelPohybyZaSklady.ZvyraznitPrijem()
                            panelPohybyZaSklady.ZvyraznitMinusStav()
                            panelPohybyZaSklady.ZvyraznitMinusMJ()
                        End If
                        panelPohybyZaSklady.ZakazEdit = True
                        panelPohybyZaSklady.ZakazKopia = True
                    End If
                End If
            Case TAB_NAME_10
                If panelPEVE Is Nothing Then
                    panelPEVE = New uPanelKartaPEVE(Karta, AplikaciaWin.AplikaciaData, Me)
                    Formatter.NastavFormatHodnotamPanelu(panelPEVE)
                    page.AddPanel(panelPEVE, LayNew)
                End If

            Case TAB_NAME_4
                If panelPohybyZaSkladyOBJ Is Nothing Then
                    ' The "OBJ" argument selects the order view of the shared panel type; page 7
                    ' builds the same type with "CP/CD".
                    panelPohybyZaSkladyOBJ = New uPanelKartaPohybyZaSkladyOBJaCPCD("OBJ", Karta, AplikaciaWin, _pozadovanyTabIndex)
                    page.AddPanel(panelPohybyZaSkladyOBJ, LayNew)
                    Formatter.NastavFormatHodnotamPanelu(panelPohybyZaSkladyOBJ)
                    If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZapnutZvyrazneniePrijmuNaSklad Then
                        panelPohybyZaSkladyOBJ.ZvyraznitPrijem()
                    End If
                    panelPohybyZaSkladyOBJ.ZakazEdit = True
                    panelPohybyZaSkladyOBJ.ZakazKopia = True
                End If


            Case TAB_NAME_7
                If panelPohybyZaSkladyCPCD Is Nothing Then
                    panelPohybyZaSkladyCPCD = New uPanelKartaPohybyZaSkladyOBJaCPCD("CP/CD", Karta, AplikaciaWin, _pozadovanyTabIndex)
                    page.AddPanel(panelPohybyZaSkladyCPCD, LayNew)
                    Formatter.NastavFormatHodnotamPanelu(panelPohybyZaSkladyCPCD)
                    panelPohybyZaSkladyCPCD.ZakazEdit = True
                    panelPohybyZaSkladyCPCD.ZakazKopia = True
                End If

        End Select
    End Sub

    Public Overrides Sub BXtraTabControlKeyUp(sender As Object, e As KeyEventArgs)
        If Me.DesignMode Then Exit Sub
        ' KeyCode 48 to 57 are the top-row digit keys and 96 to 105 are the numeric keypad digits,
        ' so subtracting gives the digit. For example, NumPad3 (99) gives 3, which becomes index
        ' 2.
        If e.KeyCode >= 48 AndAlso e.KeyCode <= 57 Then
            'Prevod na cislice
            NastavAktivnuZalozku(e.KeyCode - 48)
        ElseIf e.KeyCode >= 96 AndAlso e.KeyCode <= 105 Then
            'Prevod na cisla klavesnice
            NastavAktivnuZalozku(e.KeyCode - 96)
        End If
    End Sub

    ''' <summary>
    ''' Converts a 1-based page number into a 0-based tab index. Numbers 1 to 8 become 0 to 7, and 9
    ''' becomes 4, the position of page 5. Any other value, including 0 from the default field or
    ''' the 0 key, reaches SetActiveTabPage unchanged.
    ''' </summary>
    Private Sub NastavAktivnuZalozku(lPozadovanyIndex As Integer)
        Select Case lPozadovanyIndex
            Case 1
                lPozadovanyIndex = 0
            Case 2
                lPozadovanyIndex = 1
            Case 3
                lPozadovanyIndex = 2
            Case 4
                lPozadovanyIndex = 3
            Case 5
                lPozadovanyIndex = 4
            Case 6
                lPozadovanyIndex = 5
            Case 7
                lPozadovanyIndex = 6
            Case 8
                lPozadovanyIndex = 7
            Case 9
                lPozadovanyIndex = 4
        End Select

        SetActiveTabPage(lPozadovanyIndex)
    End Sub
    ''' <summary>
    ''' Releases each panel that was built, so panels whose pages were never opened are skipped.
    ''' UkazPrehladyKarty triggers this by disposing the form after the dialog closes.
    ''' </summary>
    Private Sub FormKartaPrehlady_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        If panelUdaje IsNot Nothing Then panelUdaje.Dispose()
        If panelPohyby IsNot Nothing Then panelPohyby.Dispose()
        If panelPriemCeny IsNot Nothing Then panelPriemCeny.Dispose()
        If panelPohybyZaSklady IsNot Nothing Then panelPohybyZaSklady.Dispose()
        If panelPohybyZaSklady5 IsNot Nothing Then panelPohybyZaSklady5.Dispose()
        If panelStavyNaSkladoch IsNot Nothing Then panelStavyNaSkladoch.Dispose()
        If panelPEVE IsNot Nothing Then panelPEVE.Dispose()
        If panelPohybyZaSkladyCPCD IsNot Nothing Then panelPohybyZaSkladyCPCD.Dispose()
        If panelPohybyZaSkladyOBJ IsNot Nothing Then panelPohybyZaSkladyOBJ.Dispose()

    End Sub

    ''' <summary>
    ''' Runs before the selected page changes and keeps the filter string of the grid on the page
    ''' being left in that panel's UlozenyFilterExpression.
    ''' </summary>
    Private Sub BXtraTabControl1_SelectedPageChanging(sender As Object, e As DevExpress.XtraTab.TabPageChangingEventArgs) Handles BXtraTabControl1.SelectedPageChanging
        Dim prevPage = e.PrevPage
        Dim newPage = e.Page
        ' When there is no previous page, the ?. operator yields Nothing, the comparison is false,
        ' and nothing is stored.
        If prevPage?.Name = TAB_NAME_5 Then
            If panelPohybyZaSklady IsNot Nothing Then panelPohybyZaSklady.UlozenyFilterExpression = panelPohybyZaSklady.GridView.ActiveFilterString
        End If
        If prevPage?.Name = TAB_NAME_4 Then
            If panelPohybyZaSkladyOBJ IsNot Nothing Then panelPohybyZaSkladyOBJ.UlozenyFilterExpression = panelPohybyZaSkladyOBJ.GridView.ActiveFilterString
        End If
        If prevPage?.Name = TAB_NAME_7 Then
            If panelPohybyZaSkladyCPCD IsNot Nothing Then panelPohybyZaSkladyCPCD.UlozenyFilterExpression = panelPohybyZaSkladyCPCD.GridView.ActiveFilterString
        End If
    End Sub
End Class
End Namespace
