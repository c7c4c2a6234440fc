' Settings panel for a payment terminal: on load it binds its text, spin and check controls to the
' shop computer settings object, and its buttons build a terminal object from the stored settings
' to try it out. The connection test initializes the terminal and, when the error mentions the COM
' class factory, shows registration instructions instead of a plain warning. The line test,
' closing and subtotal buttons first start the fiscal printer, then run the chosen terminal
' operation and print the returned text on that printer. The test buttons show a wait animation
' while working and end with a grant or deny image.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class parShopTerminalAXA
    Inherits _parEcoSun

#Region " delegate  "
    Delegate Sub InvokeDelegateCesta(ByVal Cesta As String)
#End Region

    '###############################################################################
#Region " enum "

    ''' <summary>
    ''' Selects which terminal operation TerminalFiscalTlac runs; Ziadna matches no case there, so
    ''' no operation runs and the result stays false.
    ''' </summary>
    Private Enum eTypFunkcie
        Ziadna
        Uzavierka
        TestLinky
        Medzisucet
    End Enum

#End Region

    '###############################################################################
#Region " funkcia New() "
    Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte všetky inicializačné úlohy po InitializeComponent().

    End Sub
#End Region

    '###############################################################################
#Region " funkcie override "

    ''' <summary>
    ''' kontrolu je podľa potreby možné implementovať, 
    ''' ak je voľaná pred uložením záznamu a je vyplnená vlastnosť  
    ''' Ak zvrati FALSE, tak sa neuloží. 
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        ' Always accepts, so this panel never blocks saving the record.
        Return True

    End Function

#End Region

    '###############################################################################
#Region " udalosti "
    Private Sub parShopTerminalAXA_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Formatting is enabled on every binding, so control edits are written into the
        ' NastaveniaShopPocitac properties; the test handlers read their connection values from
        ' ADE.Nastavenia.PocitacShop, not from these controls.
        BTextEditLanServer.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "TerminalAxaLanServer", True))
        BSpinEditLanPort.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "TerminalAxaLanPort", True))
        BTextEditAplikaciaID.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "TerminalAxaAplikaciaID", True))
        BTextEditTerminalID.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "TerminalAxaPosID", True))
        BCheckEditTlacObchodnik.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "TerminalAxaTlacObchodnik", True))
        BCheckEditTlacZakaznik.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "TerminalAxaTlacZakaznik", True))
        BCheckEditAutoUzavierka.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "TerminalAxaAutoUzavierka", True))
        BCheckEditDebug.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "TerminalAxaDebug", True))

        OznacGlobalnePrvky(BLayoutControlMain)

    End Sub

    Private Sub BSimpleButtonTest_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTest.Click

        Dim lChyba As String = String.Empty

        ' Only warns; the test still runs in a 64-bit process.
        If Environment.Is64BitProcess Then
            Info.Vystraha(My.Resources.NastaveniaparShopTerminalAXASelneRixNETJeSpustenyV64BitovejVerziiKomunikaciaSPlatobnymTerminalomPravdepodobneNebudeFungovat)
        End If

        Me.BSimpleButtonTest.ImageOptions.Image = My.Resources.AnimovanyWait
        Dim lPlatobnyTerminalAXA As New PlatobnyTerminalAXA(ADE, ADE.Nastavenia.PocitacShop.TerminalAxaLanServer, ADE.Nastavenia.PocitacShop.TerminalAxaLanPort, ADE.Nastavenia.PocitacShop.TerminalAxaAplikaciaID, ADE.Nastavenia.PocitacShop.TerminalAxaPosID, ADE.Nastavenia.PocitacShop.TerminalAxaDebug)
        Try
            If lPlatobnyTerminalAXA.Inicializacia(lChyba) Then
                Me.BSimpleButtonTest.Image = My.Resources.Action_Grant
            Else
                Me.BSimpleButtonTest.Image = My.Resources.Action_Deny
                ' A failure that names the COM class factory leads to the registration help; any
                ' other error text is shown as a plain warning.
                If lChyba.Contains("the COM class factory") Then
                    RegistrujAxaDllDoCom(lChyba)
                Else
                    Info.Vystraha(lChyba)
                End If
            End If
        Catch ex As Exception
            ' Exceptions are handled the same way, but any other exception is rethrown, and then
            ' Destroy below is not reached.
            If ex.Message.Contains("the COM class factory") Then
                RegistrujAxaDllDoCom(ex.Message)
            Else
                Throw
            End If
        End Try

        ' Releases the terminal after a test that returned or failed normally.
        lPlatobnyTerminalAXA.Destroy()

    End Sub

    Private Sub BSimpleButtonTestLinky_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTestLinky.Click
        TerminalFiscalTlac(eTypFunkcie.TestLinky, BSimpleButtonTestLinky)
    End Sub

    Private Sub BSimpleButtonAdresaIP_Click(sender As Object, e As EventArgs) Handles BSimpleButtonAdresaIP.Click

        Dim lText As String = String.Empty

        ' Maps each adapter name to its IPv4 addresses; an empty result means no adapter has an
        ' address.
        Dim lIP As Dictionary(Of String, List(Of String)) = Systemove.VratVsetkyIPv4()

        If lIP.Count > 0 Then
            For Each IP In lIP
                ' The plural word is chosen by address count, e.g. an adapter with two addresses
                ' gets "adresy" and both addresses joined by ", ".
                lText += String.Format(My.Resources.NastaveniaparShopTerminalAXASietovyAdapter01B2B3,
                                       IP.Key, If(IP.Value.Count > 1, "adresy", "adresa"), (String.Join(", ", IP.Value)), Environment.NewLine)
            Next

            ' Trim strips the newline characters left after the last adapter entry.
            Info.Oznam(String.Format(My.Resources.NastaveniaparShopTerminalAXAIPv4AdresyPocitaca012, Environment.NewLine, Environment.NewLine, lText.Trim(Environment.NewLine.ToCharArray())))

        Else
            Info.Vystraha(My.Resources.NastaveniaparShopTerminalAXATentoPocitacNemaPriradenuIPAdresu)
        End If

    End Sub

    Private Sub BSimpleButtonUzavierka_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUzavierka.Click
        TerminalFiscalTlac(eTypFunkcie.Uzavierka, BSimpleButtonUzavierka)
    End Sub

    Private Sub BSimpleButtonMedzisucet_Click(sender As Object, e As EventArgs) Handles BSimpleButtonMedzisucet.Click
        TerminalFiscalTlac(eTypFunkcie.Medzisucet, BSimpleButtonMedzisucet)
    End Sub
    ''' <summary>
    ''' Runs one terminal operation and prints its output on the fiscal printer; the button turns to
    ''' grant only when the printer starts, the terminal initializes, the operation succeeds, it
    ''' returns text and that text prints.
    ''' </summary>
    Private Sub TerminalFiscalTlac(pFunkcia As eTypFunkcie, pTlacitko As bSimpleButton)

        Dim lOdpoved As Boolean = False

        Dim lChyba As String = String.Empty
        Dim lPlatobnyTerminalAXA As PlatobnyTerminalAXA
        Dim lPrenesenaChyba As String = String.Empty

        Dim lPrenesenaTlac As String = String.Empty

        'Start fiskalnej tlaciarni 
        If ADE.SpolocneAppDataEcoSun.Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
            AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisStart,
FiscalEcoSun.ZobrazovaneWaitATextTextStart,
FindForm)
        End If

        ' Starting the printer comes first so a terminal is never created when nothing could print
        ' its output.
        lOdpoved = ADE.SpolocneAppDataEcoSun.Fiscal.Start(ADE, True, lChyba)

        If ADE.SpolocneAppDataEcoSun.Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
            AplikaciaWin.WaitKolieskoAKratkyTextEnd()
        End If

        Dim lVysledok As Boolean = False
        Dim lVysledokFunkcie As Boolean = False

        If Not lOdpoved Then
            Info.Vystraha(My.Resources.NastaveniaparShopTerminalAXAFiskalnaTlaciarenNefunguje, lChyba)
            ' Leaving here happens before the terminal exists, so no Destroy is needed on this
            ' path.
            Exit Sub
        End If


        ' The wait image goes on ImageOptions while the result image is set through Image.
        pTlacitko.ImageOptions.Image = My.Resources.AnimovanyWait

        lPlatobnyTerminalAXA = New PlatobnyTerminalAXA(ADE, ADE.Nastavenia.PocitacShop.TerminalAxaLanServer, ADE.Nastavenia.PocitacShop.TerminalAxaLanPort, ADE.Nastavenia.PocitacShop.TerminalAxaAplikaciaID, ADE.Nastavenia.PocitacShop.TerminalAxaPosID, ADE.Nastavenia.PocitacShop.TerminalAxaDebug)

        If lPlatobnyTerminalAXA.Inicializacia(lPrenesenaChyba) Then
            Select Case pFunkcia
                Case eTypFunkcie.Uzavierka
                    lVysledokFunkcie = lPlatobnyTerminalAXA.Uzavierka(lPrenesenaTlac)
                Case eTypFunkcie.TestLinky
                    lVysledokFunkcie = lPlatobnyTerminalAXA.TestLinky(lPrenesenaTlac)
                Case eTypFunkcie.Medzisucet
                    lVysledokFunkcie = lPlatobnyTerminalAXA.Medzisucet(lPrenesenaTlac)
            End Select

            'Tlac vratenej správy.
            lVysledok = lVysledokFunkcie AndAlso lPrenesenaTlac.IsNotEmpty

        Else
            ' Initialization failure warns with the terminal's message; the result stays false, so
            ' the button shows deny.
            Info.Vystraha(lPrenesenaChyba)
        End If

        ' Printing is attempted only after a successful operation, and a failed print also turns
        ' the result into deny.
        If lVysledok Then lVysledok = ADE.SpolocneAppDataEcoSun.Fiscal.PriamaTlac(lPrenesenaTlac)

        If lVysledok Then
            pTlacitko.Image = My.Resources.Action_Grant
        Else
            pTlacitko.Image = My.Resources.Action_Deny
        End If

        ' Reached on every path past the printer check, so the terminal is always released here.
        lPlatobnyTerminalAXA.Destroy()

    End Sub

    ''' <summary>
    ''' Shows the error with a registration explanation, then a second window with the command for
    ''' registering the terminal library.
    ''' </summary>
    Private Sub RegistrujAxaDllDoCom(ByVal chyba As String)


        Dim lText As String = My.Resources.NastaveniaparShopTerminalAXATestZlyhalPriKomunikaciiSAXATerminalomPreWindowsCOMZlyhanieRegistrujeDLL &
            vbCrLf & vbCrLf &
            "Chyba:" & vbCrLf &
            chyba
        Info.Vystraha(lText)

        ' The command text is built from two resources joined by a line break and shown as text
        ' only; nothing is executed here.
        Dim lTextPrikaz As String = My.Resources.NastaveniaparShopTerminalAXAOtvortePrikazovyRiadokAkoSpravcaAdministratorASpustitePrikazNizsiePoUspesnomRegistrovaniZobraziMaleVyskak & vbCrLf &
        My.Resources.NastaveniaparShopTerminalAXAWindirSysWOW64Regsvr32ExeCestaKuPriecinkuKdeJeSelnerixExeSelriTiaDll
        Info.ZobrazitText(My.Resources.NastaveniaparShopTerminalAXARegistrovanieAXAKnizniceDoWindowsCOM,
                          lTextPrikaz,
                          True,
                          False)

    End Sub

#End Region

End Class
