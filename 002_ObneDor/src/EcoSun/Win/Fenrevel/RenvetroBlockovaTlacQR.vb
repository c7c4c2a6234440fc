' A print dialog for one catalog card. On load it shows the card name and fills the printer list
' from TlacQR. The Print button checks the chosen printer and count, builds the QR text from the
' weight mask in the global settings, and hands both to TlacQR. Escape or Cancel closes the
' dialog, Escape by way of BTimerClose.
Option Compare Text

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Public Class RenvetroBlockovaTlacQR
    Private ReadOnly Katalog As EcoSun.Data.tKatalog
    Private ReadOnly TlacQR As EcoSun.Data.BlockovaTlacQR_Renvetro

    ''' <summary>
    ''' Casts the inherited AplikaciaData to the EcoSun type, so GenerujQR can read the QR weight
    ''' mask from its settings.
    ''' </summary>
    Private ReadOnly Property ADE As ObneDor.EcoSun.Data.AplikaciaDataEcosun
        Get
            Return DirectCast(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' Katalog and TlacQR stay Nothing here; only the three-argument constructor sets them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(pAW As ObneDor.Fw.Win.AplikaciaWin, pOkno As Form, pKatalog As ObneDor.EcoSun.Data.tKatalog)
        MyBase.New(pAW)

        InitializeComponent()

        Icon = pOkno.Icon

        Katalog = pKatalog
        TlacQR = New EcoSun.Data.BlockovaTlacQR_Renvetro()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Dim vVyprazd As Boolean = False

        Select Case keyData
            Case Keys.Escape
                BoloStlaceneEsc(vVyprazd)
            Case Else
        End Select

        ' For Escape the message is cleared before the base call, and the form is closed on the
        ' next BTimerClose tick rather than here.
        If vVyprazd Then _
            msg = Nothing

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = True

        BTimerClose.Start()
    End Sub

    Private Sub NacitajTlaciarne()
        For Each T In TlacQR.NainstalovaneTlaciarne
            BComboBoxEditTlaciaren.Properties.Items.Add(T)
        Next
    End Sub

    Private Sub InicializaciaDesign()
        BTextEditNazov.EditValue = Katalog.Nazov

        NacitajTlaciarne()
    End Sub

    ''' <summary>
    ''' The section spans from the first to the last occurrence of pZnak, so "ccxcc" with 'c' gives
    ''' start 0 and length 5. An absent character gives start -1 and a False result.
    ''' </summary>
    Private Function ParseMaska(pMaska As String, pZnak As Char, ByRef pZaciatok As Integer, ByRef pDlzka As Integer) As Boolean
        pZaciatok = pMaska.IndexOf(pZnak)
        pDlzka = pMaska.LastIndexOf(pZnak) - pZaciatok + 1
        Return pZaciatok <> -1 AndAlso pDlzka > 0
    End Function

    Private Function GenerujQR(pKusy As Decimal, ByRef pChyba As String) As String
        Dim KodKarty As String
        Dim MaskaHmotnosti As String
        Dim Vysledok As String
        Dim Cela As String
        Dim Desatinna As String
        Dim ZaciatokCela As Integer
        Dim DlzkaCela As Integer
        Dim ZaciatokDesat As Integer
        Dim DlzkaDesat As Integer
        Dim ZaciatokKod As Integer
        Dim DlzkaKod As Integer

        pChyba = String.Empty

        KodKarty = Katalog.Cislo.Trim()
        MaskaHmotnosti = ADE.Nastavenia.GlobalOasis.MaskaHmotnostQR?.Trim()

        ' Prerobenie kusov na hmotnost
        If Not String.IsNullOrEmpty(Katalog.MJ?.Kod) AndAlso Katalog.MJ.Kod.Trim().ToLower() = "cks" Then
            ' Counts in "cks" units are divided by 100, so 250 becomes 2.5.
            pKusy /= 100
        End If

        Cela = Math.Truncate(pKusy).ToString()
        ' The fraction is formatted with nine decimals, and only the digits after the point are
        ' kept, without trailing zeros; 1234.5 gives Cela "1234" and Desatinna "5".
        Desatinna = (pKusy - Math.Truncate(pKusy)).ToStringInvariant("n9").Split("."c)(1).TrimEnd("0"c)

        'Default desat
        Desatinna.IfEmpty("0")

        If MaskaHmotnosti.IsEmpty() Then
            pChyba = "Nie je nastavená maska hmotnosti pre tlač QR kódu v špeciálnych parametroch OASIS, časť SHOP."
            Return String.Empty
        End If

        If Not ParseMaska(MaskaHmotnosti, "c"c, ZaciatokKod, DlzkaKod) Then
            pChyba = "V maske hmotnosti pre tlač QR kódu chýba sekcia pre číslo karty."
            Return String.Empty
        End If

        If KodKarty.Length > DlzkaKod Then
            pChyba = "V maske hmotnosti pre tlač QR kódu je sekcia pre číslo karty kratšia ako je skutočné číslo karty."
            Return String.Empty
        End If

        If Not ParseMaska(MaskaHmotnosti, "m"c, ZaciatokCela, DlzkaCela) Then
            pChyba = "V maske hmotnosti pre tlač QR kódu chýba sekcia pre celočíselnú hodnotu hmotnosti."
            Return String.Empty
        End If

        If Not ParseMaska(MaskaHmotnosti, "n"c, ZaciatokDesat, DlzkaDesat) Then
            pChyba = "V maske hmotnosti pre tlač QR kódu chýba sekcia pre desatinnú hodnotu hmostnosti."
            Return String.Empty
        End If

        ' With mask "cccccxmmmmnnn", card "42" and 1234.5 the result is "   42 1234500". The card
        ' number is right-aligned with spaces, the whole part is left-padded with zeros, the
        ' fraction is right-padded with zeros, and each x becomes a space. PadLeft never shortens,
        ' so a whole part longer than its section makes the output longer.
        Vysledok = MaskaHmotnosti
        Vysledok = Vysledok.Replace(Retazce.Replicate("c", DlzkaKod), KodKarty.PadLeft(DlzkaKod, " "c))
        Vysledok = Vysledok.Replace(Retazce.Replicate("m", DlzkaCela), Cela.PadLeft(DlzkaCela, "0"c))
        Vysledok = Vysledok.Replace(Retazce.Replicate("n", DlzkaDesat), Desatinna.PadRight(DlzkaDesat, "0"c))
        Vysledok = Vysledok.Replace("x"c, " "c)

        Return Vysledok
    End Function

    Private Sub Tlac()
        Dim Tlaciaren As String = String.Empty
        Dim QRGen As String
        Dim Chyba As String = String.Empty

        ' Each check stops with an Info.Zakaz message. Printing happens only after a printer is
        ' chosen and set, the count is nonzero, and GenerujQR returns text.
        If DataSpolFun.MaHodnotu(BComboBoxEditTlaciaren.EditValue) Then _
            Tlaciaren = BComboBoxEditTlaciaren.EditValue.ToString()

        If Tlaciaren.IsEmpty() Then
            Info.Zakaz("Žiadna aktívna tlačiareň!")
            Return
        End If

        If Not TlacQR.NastavTlaciaren(Tlaciaren) Then
            Info.Zakaz($"Aktívnu tlačiareň sa nepodarilo zmeniť na: ""{Tlaciaren}""!")
            Return
        End If


        ' Convert.ToDecimal turns an empty (Nothing) value into 0, which the next check rejects.
        Dim Kusy As Decimal = Convert.ToDecimal(BCalcEditKusy.EditValue)

        If Kusy = 0 Then
            Info.Zakaz("Nulový počet kusov!")
            Return
        End If

        QRGen = GenerujQR(Kusy, Chyba)

        If QRGen.IsEmpty() Then
            Info.Zakaz("QR kód sa nepodarilo vygenerovať!", Chyba)
            Return
        End If

        ' The label shows the count as entered, because GenerujQR divides only its own ByVal copy.
        TlacQR.Tlac(Katalog.Nazov, Katalog.Cislo, $"Kusy: {Kusy}", QRGen)
    End Sub

    Private Sub VahaBlockovaTlacQR_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' In design mode the fields are left unfilled.
        If Systemove.IsDesignMode Then Exit Sub

        InicializaciaDesign()
    End Sub

    Private Sub BSimpleButtonTlacit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTlacit.Click
        Tlac()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

    Private Sub BTimerClose_Tick(sender As Object, e As EventArgs) Handles BTimerClose.Tick
        Close()
    End Sub
End Class
End Namespace
