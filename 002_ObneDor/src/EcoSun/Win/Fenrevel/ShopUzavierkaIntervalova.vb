' Modal dialog that collects a date interval and two yes/no options, then exposes them through
' read-only properties for the caller to read after it returns OK. The constructor stores two lock
' flags, and the Load handler uses them to force the matching check boxes off after presetting the
' current month. OK closes the dialog only when the range is valid.
Namespace EcoSun.Win.Fenrevel
Public Class ShopUzavierkaIntervalova

    Private ZablokujPodrobnu As Boolean
    Private ZablokujBezUzavierky As Boolean

    Private _DatumOd As Date
    Public ReadOnly Property DatumOd As Date
        Get
            Return _DatumOd
        End Get
    End Property

    Private _DatumDo As Date
    Public ReadOnly Property DatumDo As Date
        Get
            Return _DatumDo
        End Get
    End Property

    Private _Podrobna As Boolean
    Public ReadOnly Property Podrobna As Boolean
        Get
            Return _Podrobna
        End Get
    End Property

    Private _AjParagonyBezUzavierky As Boolean
    Public ReadOnly Property AjParagonyBezUzavierky As Boolean
        Get
            Return _AjParagonyBezUzavierky
        End Get
    End Property

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(pAppWin As Fw.Win.AplikaciaWin, pParentForm As Form, pZablokujPodrobnu As Boolean, pZablokujBezUzavierky As Boolean)
        MyBase.New(pAppWin)
        ' This call is required by the designer.
        InitializeComponent()

        Me.Icon = pParentForm.Icon
        ZablokujPodrobnu = pZablokujPodrobnu
        ZablokujBezUzavierky = pZablokujBezUzavierky
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ShopUzavierkaIntervalova_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The range starts on day 1 of the current month and ends one day before the next month's
        ' first day, so a 30-day month gives days 1 to 30.
        Dim aDate As New Date(Now.Year, Now.Month, 1)
        BDateEditOd.EditValue = aDate
        BDateEditDo.EditValue = aDate.AddMonths(1).AddDays(-1)

        ' A locked option is unchecked as well as disabled, so the user cannot turn it on and
        ' Podrobna reads False.
        If ZablokujPodrobnu Then
            BCheckEditPodrobna.Checked = False
            BCheckEditPodrobna.Enabled = False
        End If

        If ZablokujBezUzavierky Then
            BCheckEditAjParagonyBezUzavierky.Checked = False
            BCheckEditAjParagonyBezUzavierky.Enabled = False
        End If

    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        ' The fields are filled before validation, so after a rejected attempt the properties hold
        ' those rejected values.
        _DatumOd = BDateEditOd.EditValue
        _DatumDo = BDateEditDo.EditValue
        _Podrobna = BCheckEditPodrobna.Checked
        _AjParagonyBezUzavierky = BCheckEditAjParagonyBezUzavierky.Checked

        ' Nothing here means the default Date, which an empty editor yields; a reversed range is
        ' also refused, and the dialog stays open.
        If DatumOd = Nothing Or DatumDo = Nothing Or DatumOd > DatumDo Then
            Fw.Win.Info.Vystraha("Chybný rozsah dátumov!")
            Exit Sub
        End If

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

End Class
End Namespace
