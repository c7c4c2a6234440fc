' Shows a weight read from a scale, lets the user choose an installed printer and prints a receipt
' with a QR code for a catalog item. On load, the form fills in the item name and the printer
' list, then starts a timer that keeps copying the scale weight into the weight editor. The print
' button checks the printer, switches to it and rejects a zero weight. It then builds the code
' from the configured mask through GenerujQR and ParseMaska and passes it to BlockovaTlacQR.
' Escape and Cancel both close the form.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class VahaBlockovaTlacQR

#Region "CLASS PROPERTIES"
    Private ReadOnly Vaha As Vahy
    Private ReadOnly Katalog As tKatalog
    Private ReadOnly TlacQR As BlockovaTlacQR
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return AplikaciaData
        End Get
    End Property
#End Region

#Region "CTOR"
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The icon is copied from the calling window. The print helper is created here because Load
    ''' reads its list of installed printers.
    ''' </summary>
    Public Sub New(pAW As AplikaciaWin, pOkno As Form, pKatalog As tKatalog, pVaha As Vahy)
        MyBase.New(pAW)
        InitializeComponent()
        Icon = pOkno.Icon

        Katalog = pKatalog
        Vaha = pVaha

        TlacQR = New BlockovaTlacQR
    End Sub
#End Region

#Region "PROCESS COMMAND"
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean = False
        Select Case keyData
            Case Keys.Escape
                BoloStlaceneEsc(VyprazdnitBuffer)
            Case Else
        End Select
        ' For Escape, the base class still runs, but with an empty message instead of the key. The
        ' form then closes through BTimerClose rather than directly inside key processing.
        If VyprazdnitBuffer Then msg = New Message
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = True
        BTimerClose.Start()
    End Sub
#End Region

#Region "FUNCTIONS"
    Private Sub NacitajTlaciarne()
        For Each s_Tlaciaren In TlacQR.NainstalovaneTlaciarne
            BComboBoxEditTlaciaren.Properties.Items.Add(s_Tlaciaren)
        Next
    End Sub
    Private Sub InicializaciaDesign()
        BTextEditNazov.EditValue = Katalog.Nazov
        NacitajTlaciarne()

        BSimpleButtonTlacit.Select()
    End Sub

    ''' <summary>
    ''' The section runs from the first to the last occurrence of the character, inclusive. In
    ''' "cccccxmmm.nn", 'm' gives start 6 and length 3. If the character is missing, IndexOf returns
    ''' -1, so the method returns False.
    ''' </summary>
    Private Function ParseMaska(pMaska As String, pZnak As Char, ByRef pZaciatok As Integer, ByRef pDlzka As Integer) As Boolean
        pZaciatok = pMaska.IndexOf(pZnak)
        pDlzka = pMaska.LastIndexOf(pZnak) - pZaciatok + 1

        Return (pZaciatok >= 0) AndAlso (pDlzka > 0)
    End Function
    Private Function GenerujQR(ByRef pChyba As String) As String
        pChyba = String.Empty

        Dim Cislo As String = Katalog.Cislo.Trim
        Dim Maska As String = ADE.Nastavenia.GlobalOasis.MaskaHmotnostQR?.Trim

        'Parsujem masku
        Dim VstupZaciatok As Integer
        Dim VstupDlzka As Integer
        Dim VahaCeleZaciatok As Integer
        Dim VahaCeleDlzka As Integer
        Dim VahaDesiatkoveZaciatok As Integer
        Dim VahaDesiatkoveDlzka As Integer

        Dim mVaha As Decimal = BCalcEditVaha.EditValue
        Dim VahaCele As String = System.Math.Truncate(mVaha).ToString
        ' Keeps only the digits after the decimal point of the invariant text. For example, 12.35
        ' gives 0.35, then "0.35", then "35".
        Dim VahaDesiatkove As String = (mVaha - Math.Truncate(mVaha)).ToStringInvariant.Split(".")(1)

        'Výpočty
        If Maska.IsEmpty Then
            pChyba = "Nie je nastavená maska hmotnosti pre tlač QR kódu v špeciálnych parametroch OASIS, časť SHOP."
            Return String.Empty
        End If

        If Not ParseMaska(Maska, "c", VstupZaciatok, VstupDlzka) Then
            pChyba = "V maske hmotnosti pre tlač QR kódu chýba sekcia pre číslo karty."
            Return String.Empty
        End If
        ' A shorter number is padded, but a longer one would not fit its section, so it is
        ' refused.
        If Cislo.Length > VstupDlzka Then
            pChyba = "V maske hmotnosti pre tlač QR kódu je sekcia pre číslo karty kratšia ako je skutočné číslo karty."
            Return String.Empty
        End If

        If Not ParseMaska(Maska, "m", VahaCeleZaciatok, VahaCeleDlzka) Then
            pChyba = "V maske hmotnosti pre tlač QR kódu chýba sekcia pre celočíselnú hodnotu hmotnosti."
            Return String.Empty
        End If
        If Not ParseMaska(Maska, "n", VahaDesiatkoveZaciatok, VahaDesiatkoveDlzka) Then
            pChyba = "V maske hmotnosti pre tlač QR kódu chýba sekcia pre desatinnú hodnotu hmostnosti."
            Return String.Empty
        End If

        'Generovanie kody
        Dim Kod As String = Maska

        ' Each run of mask letters is replaced by its value. With mask "cccccxmmm.nn", number
        ' "123" and weight 12.35, the result is "  123x012.35" and then "  123 012.35". The number
        ' is padded left with spaces, whole kilograms with zeros on the left, and the fraction
        ' with zeros on the right, so 12.5 yields "50".
        Kod = Kod.Replace(Retazce.Replicate("c", VstupDlzka), Cislo.PadLeft(VstupDlzka, " "c))
        Kod = Kod.Replace(Retazce.Replicate("m", VahaCeleDlzka), VahaCele.PadLeft(VahaCeleDlzka, "0"c))
        Kod = Kod.Replace(Retazce.Replicate("n", VahaDesiatkoveDlzka), VahaDesiatkove.PadRight(VahaDesiatkoveDlzka, "0"c))
        ' Any remaining 'x' in the mask becomes a literal space.
        Kod = Kod.Replace("x"c, " "c)

        Return Kod
    End Function

    Private Sub Tlac()
        Dim Tlaciaren As String = String.Empty
        Dim Kod As String
        Dim Chyba As String = String.Empty

        ' The checks run in order: a printer must be selected, the helper must accept it, and the
        ' weight must be non-zero. Only then is the code generated, and nothing is printed if any
        ' check fails.
        If DataSpolFun.MaHodnotu(BComboBoxEditTlaciaren.EditValue) Then
            Tlaciaren = BComboBoxEditTlaciaren.EditValue.ToString
        End If

        If Tlaciaren.IsEmpty Then
            Info.Zakaz("Žiadna aktívna tlačiareň!")
            Exit Sub
        End If

        If Not TlacQR.NastavTlaciaren(Tlaciaren) Then
            Info.Zakaz($"Aktívnu tlačiareň sa nepodarilo zmeniť na: ""{Tlaciaren}""!")
            Exit Sub
        End If

        Dim Hmotnost As Decimal = BCalcEditVaha.EditValue
        If Hmotnost = 0 Then
            Info.Zakaz("Nulová hmotnosť!")
            Exit Sub
        End If

        Kod = GenerujQR(Chyba)
        ' An empty code means GenerujQR failed, and its reason is shown as the message detail.
        If Kod.IsEmpty Then
            Info.Zakaz("QR kód sa nepodarilo vygenerovať!", Chyba)
            Exit Sub
        End If

        TlacQR.Tlac(Katalog.Nazov, Katalog.Cislo, $"Hmotnosť: {Hmotnost}kg", Kod)
    End Sub
#End Region

#Region "EVENTS"
    Private Sub VahaBlockovaTlacQR_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Skipped in the designer, where there is no data or scale.
        If Systemove.IsDesignMode Then Exit Sub

        InicializaciaDesign()
        BTimerVaha.Start()
    End Sub

    Private Sub BTimerVaha_Tick(sender As Object, e As EventArgs) Handles BTimerVaha.Tick
        ' Each tick overwrites the editor, so a value typed by hand lasts only until the next
        ' tick.
        BCalcEditVaha.EditValue = Vaha.Hmotnost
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
#End Region
End Class
End Namespace
