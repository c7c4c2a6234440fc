''' <summary>
''' Settings page for maintenance reminders and notifications: on load it binds five editors to
''' per-user or global settings, then marks the layout.
''' </summary>
Public Class parCmmsUdrzba

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' Toto volanie je požadované dizajnérom.
        InitializeComponent()

        ' Pridajte všetky inicializácie po volaní InitializeComponent().

    End Sub

    ''' <summary>
    ''' Returns True unconditionally, so this page rejects no input.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        Return True

    End Function

    Private Sub parCrmXapi_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The final True enables formatting, so values convert between editor and property types.
        chkCmmsPripomienky.DataBindings.Add("EditValue", NastaveniaUzivatel, "CmmsPripomienky", True)
        BCalcEditCmmsPripPocDniPred.DataBindings.Add("EditValue", NastaveniaUzivatel, "CmmsPripPocDniPred", True)
        ' These two bind to NastaveniaGlobal rather than NastaveniaUzivatel.
        chkCmmsNotifikacia.DataBindings.Add("EditValue", NastaveniaGlobal, "CmmsNotifikacia", True)
        BCalcEditCmmsNotifPocDniPred.DataBindings.Add("EditValue", NastaveniaGlobal, "CmmsNotifPocDniPred", True)
        chkCmmsVKalendari.DataBindings.Add("EditValue", NastaveniaUzivatel, "CmmsVKalendari", True)

        ' Oznac globalne premenne (zmeny sa prejavia u všetkých užívateľov)
        OznacGlobalnePrvky(BLayoutControl1)

    End Sub

End Class
