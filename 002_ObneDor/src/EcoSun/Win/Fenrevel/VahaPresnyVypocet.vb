' Shows a live scale reading and divides it by an entered piece count to give a weight per piece.
' A timer polls the scale object passed to the constructor and refreshes the total and per-piece
' fields. OK stores the per-piece value in Hmotnost and closes with DialogResult OK. Escape and
' Cancel close without setting OK. The parameterized constructor must be used, since the timer
' reads Vaha and the designer constructor leaves it unset.
Imports DevExpress.XtraEditors.Mask
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

Public Class VahaPresnyVypocet

    Private ReadOnly Vaha As Vahy
    Public ReadOnly Property Hmotnost As Decimal

    Public Sub New()

        ' Toto volanie je vyžadované aplikáciou Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub New(pAW As AplikaciaWin, pOkno As Form, pKatalog As tKatalog, pVaha As Vahy)

        MyBase.New(pAW)

        ' Toto volanie je vyžadované aplikáciou Windows Form Designer.
        InitializeComponent()

        ' ikonka čo bola použitá v pOkno
        Me.Icon = pOkno.Icon

        BTextEditNazov.EditValue = pKatalog.Nazov
        Vaha = pVaha

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean

        Dim VyprazdnitBuffer As Boolean = False

        Select Case keyData

            Case Keys.Escape
                BoloStlaceneEsc(VyprazdnitBuffer)

        End Select

        '--------------------------------------
        ' Odsekanie Vestavaneho spracovania KEY pri zadani textu ESC
        '------
        If VyprazdnitBuffer Then
            ' Replacing the message with an empty one keeps the base handler from acting on
            ' Escape; closing happens later through BTimerClose.
            msg = New System.Windows.Forms.Message
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)

        VyprazdnitBuffer = True

        BTimerClose.Start()

    End Sub

    Private Sub VahaPresnyVypocet_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' In design mode no scale exists, so polling is skipped.
        If Fw.Base.Systemove.IsDesignMode = True Then Return

        BTimerVaha.Start()
        BSpinEditKusy.Select()

    End Sub

    Private Sub BTimerVaha_Tick(sender As Object, e As EventArgs) Handles BTimerVaha.Tick

        Dim HmotnostNaKus As Decimal
        Dim pocet As Integer = Convert.ToInt32(BSpinEditKusy.EditValue)
        ' A count of zero or less shows the full weight; for example, 5 with a count of 4 gives
        ' 1.25.
        If pocet > 0 Then
            HmotnostNaKus = Vaha.Hmotnost / pocet
        Else
            HmotnostNaKus = Vaha.Hmotnost
        End If

        BCalcEditVaha.EditValue = Vaha.Hmotnost
        BCalcEditVahaVysledna.EditValue = HmotnostNaKus

    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click

        ' Takes the value shown after the last timer tick, not a fresh reading.
        _Hmotnost = Convert.ToDecimal(BCalcEditVahaVysledna.EditValue)
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()

    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

    Private Sub BTimerClose_Tick(sender As Object, e As EventArgs) Handles BTimerClose.Tick
        Close()
    End Sub

End Class
End Namespace
