''' <summary>
''' A dialog for editing one stop's arrival time, departure time, stop length in minutes and note.
''' The constructor stores the values and Load copies them into the editors, showing the address
''' item only when ZobrazitAdresu is set. Changing the minutes recomputes the departure, and
''' changing the departure recomputes the minutes, with Programovo keeping the two handlers from
''' triggering each other. OK writes the editors back into the fields, refuses a negative length,
''' sets OK and closes. The caller reads the properties after the dialog closes.
''' </summary>
Public Class PanelMapaBingZastavka

    ''' <summary>
    ''' True while a handler writes an editor itself, so the other editor's change handler returns
    ''' at once instead of writing back.
    ''' </summary>
    Dim Programovo As Boolean = False
    Public ZobrazitAdresu As Boolean

    ''' <summary>
    ''' Stays False unless the OK button passes validation, so closing the form any other way
    ''' reports a cancel.
    ''' </summary>
    Private _oK As Boolean = False
    Public _zaciatok As DateTime
    Public _koniec As DateTime
    Public _zastavka As Integer
    Public _adresa As String
    Public _poznamka As String


    Public ReadOnly Property OK() As Boolean
        Get
            Return _oK
        End Get
    End Property

    Public ReadOnly Property Zaciatok() As DateTime
        Get
            Return _zaciatok
        End Get
    End Property
    Public ReadOnly Property Koniec() As DateTime
        Get
            Return _koniec
        End Get
    End Property

    Public ReadOnly Property Zastavka() As Integer
        Get
            Return _zastavka
        End Get
    End Property

    Public ReadOnly Property Adresa() As String
        Get
            Return _adresa
        End Get
    End Property

    Public ReadOnly Property Poznamka() As String
        Get
            Return _poznamka
        End Get
    End Property

    Public Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal pZaciatok As DateTime, ByVal pKoniec As DateTime, ByVal pZastavka As Integer, Optional pAdresa As String = Nothing, Optional ByVal pPoznamka As String = Nothing, Optional pZobrazitAdresu As Boolean = False, Optional oAplikaciadata As ObneDor.Fw.Data.AplikaciaData = Nothing)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        ' Dajte do Init  kódu akúkoľvek inicializáciu po volaní InitializeComponent().
        _zaciatok = pZaciatok
        _koniec = pKoniec
        _zastavka = pZastavka
        _poznamka = pPoznamka
        ZobrazitAdresu = pZobrazitAdresu
        _adresa = pAdresa

    End Sub

    Private Sub PanelMapaBingZastavka_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Skips filling the editors when the form is opened in the designer.
        If Base.Systemove.IsDesignMode Then Exit Sub

        BDateEditPrichod.EditValue = Zaciatok
        BDateEditOdchod.EditValue = Koniec
        SpinEditZastavka.EditValue = Zastavka
        BMemoEditPoznamka.EditValue = Poznamka

        BLayoutControlItemAdresa.Visibility = IIf(ZobrazitAdresu, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)

    End Sub

    Private Sub SpinEditZastavka_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles SpinEditZastavka.EditValueChanged
        If Programovo Then Exit Sub
        Dim lDatumPrichod As Date = Convert.ToDateTime(BDateEditPrichod.EditValue)
        Dim lDatumOdchod As Date
        Dim lZastavka As Integer = CInt(SpinEditZastavka.EditValue)
        ' Example: arrival 10:00 with a 15-minute stop gives a departure of 10:15.
        lDatumOdchod = lDatumPrichod.AddMinutes(lZastavka)
        Programovo = True
        BDateEditOdchod.EditValue = lDatumOdchod
        Programovo = False
    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click

        ' The fields take the editor values before validation, so after a rejected OK they hold
        ' the entered values while OK stays False.
        _zaciatok = Convert.ToDateTime(BDateEditPrichod.EditValue)
        _koniec = Convert.ToDateTime(BDateEditOdchod.EditValue)
        _zastavka = CInt(SpinEditZastavka.EditValue)
        _poznamka = CStr(BMemoEditPoznamka.EditValue)

        If Zastavka < 0 Then
            Info.Vystraha(My.Resources.Zastávka_nemôže_byť_kratšia_ak)
            SpinEditZastavka.Focus()
            Exit Sub
        Else
            _oK = True
            Me.Close()
        End If
    End Sub

    Private Sub cmdZrusit_Click(sender As System.Object, e As System.EventArgs) Handles cmdZrusit.Click
        ' Cancel discards the result by leaving OK False.
        _oK = False
        Me.Close()
    End Sub

    Private Sub BDateEditOdchod_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles BDateEditOdchod.EditValueChanged
        If Programovo Then Exit Sub

        Dim lDatumPrichod As Date = Convert.ToDateTime(BDateEditPrichod.EditValue)
        Dim lDatumOdchod As Date = Convert.ToDateTime(BDateEditOdchod.EditValue)
        ' Example: 10:00 to 10:40 gives 40. CInt rounds fractional minutes, and a departure before
        ' the arrival gives a negative value, which OK later rejects.
        Dim lZastavka As Integer = CInt((lDatumOdchod - lDatumPrichod).TotalMinutes)

        Programovo = True
        SpinEditZastavka.EditValue = lZastavka
        Programovo = False


    End Sub
End Class
