''' <summary>
''' Edits the database connection settings and machine number for a DSP800 scale and lets the user
''' test them. On load, five text editors are bound to properties of the shared NastaveniaPocitac
''' settings object, so edits are written back to it when an editor validates. The test button reads
''' the values currently in the editors and builds a VahyDigiDSP800 from them. It then calls Test
''' and shows either the returned error text or the measured weight.
''' </summary>
Public Class parPeriferiaDigiDSP800

#Region "Konstruktor a destruktor"

    Public Sub New(lParamParEcoSun As ParamParEcoSun)

        MyBase.New(lParamParEcoSun)

        ' Táto metóda je vyžadovaná Návrhárom
        InitializeComponent()

        ' Pridajte všetky inicializačné informácie po volaní InitializeComponent().

    End Sub

#End Region

#Region "Vytvorenie objektov a načítanie dát"

    ''' <summary>
    ''' Accepts any input, so empty or malformed connection values are not rejected here.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        Return True

    End Function

    Private Sub parPeriferiaDigiDSP800_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' DB server
        BTextEditDbServer.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, "DigiDSP800Server", True))

        ' DB databaza
        BTextEditDbDatabaza.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, "DigiDSP800Databaza", True))

        ' DB user
        BTextEditDbUser.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, "DigiDSP800Uzivatel", True))

        ' DB heslo
        BTextEditDbHeslo.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, "DigiDSP800Heslo", True))

        ' Machine number
        BTextEditMachineNumber.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, "DigiDSP800MachineNumber", True))

        OznacGlobalnePrvky(BLayoutControl1)

    End Sub

#End Region

#Region "Udalosti"

    Private Sub BSimpleButtonPrikazTest_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrikazTest.Click

        Dim lVahyDigiDSP800 As VahyDigiDSP800
        ' Passed to Test and shown as the detail text of the failure message.
        Dim lChybaKomunikacie As String = String.Empty

        ' Params
        Dim lDbServer As String = If(BTextEditDbServer.EditValue?.ToString(), String.Empty)
        ' As with the server field, a Nothing EditValue becomes an empty string, so the scale
        ' object always receives non-null strings.
        Dim lDbDatabaza As String = If(BTextEditDbDatabaza.EditValue?.ToString(), String.Empty)
        Dim lDbUser As String = If(BTextEditDbUser.EditValue?.ToString(), String.Empty)
        Dim lDbHeslo As String = If(BTextEditDbHeslo.EditValue?.ToString(), String.Empty)
        Dim lMachineNumber As String = If(BTextEditMachineNumber.EditValue?.ToString(), String.Empty)

        ' Kurzor
        Cursor.Current = Cursors.WaitCursor

        ' Uses what is typed in the editors, so a connection can be tried with values that have
        ' not been stored yet.
        lVahyDigiDSP800 = New VahyDigiDSP800(NastaveniaPocitac.AplikaciaDataEcoSun, lDbServer, lDbDatabaza, lDbUser, lDbHeslo, lMachineNumber)
        Dim lUspech As Boolean = lVahyDigiDSP800.Test(lChybaKomunikacie)

        ' Kurzor
        Cursor.Current = Cursors.Default

        If Not lUspech Then
            Info.Zakaz(My.Resources.NastaveniaparPeriferiaDigiDSP800TestKomunikacieZlyhal,
                       lChybaKomunikacie)
        Else
            ' The weight read during the test is inserted into the success text through the
            ' resource's format string.
            Info.Oznam(My.Resources.NastaveniaparPeriferiaDigiDSP800TestKomunikacieBolUspesny,
                       String.Format(My.Resources.NastaveniaparPeriferiaDigiDSP800AktualnaHmotnost0F3, lVahyDigiDSP800.Hmotnost))

            lVahyDigiDSP800.Dispose()
        End If

    End Sub

#End Region

End Class
