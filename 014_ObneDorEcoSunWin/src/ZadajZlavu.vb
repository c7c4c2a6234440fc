' A dialog for entering a discount percentage. The caller must run Inicializuj with the discount
' parameters before showing it, which sets the caption, the starting value and whether the editor
' is read-only. The spin editor keeps _PercentoZlava current. Enter or OK checks the value against
' the maximum and stores it in the parameters. Escape or Cancel just closes, and FormClosed
' reports the outcome through DialogResult.
Imports ObneDor.EcoSun.Data

Public Class ZadajZlavu
    Inherits bXtraFormEcoSun

#Region "Premenne"
    ''' <summary>
    ''' This stays Cancel unless OknoKoniec accepts the value, so closing by Escape, Cancel or the
    ''' window box gives Cancel.
    ''' </summary>
    Private OknoResult As DialogResult = DialogResult.Cancel
    ''' <summary>
    ''' This is only an initial value, because Inicializuj always replaces it.
    ''' </summary>
    Private _PercentoZlava As Decimal = 1
    Private ParamZlavy As tParamZlavy


    ''' <summary>
    ''' Nesmie kontrolovat hranice zlavy. Napr ODK pokladnica je to povolena zlava.
    ''' Ak je cisnik s povolenim manualna zmena zlavy, v pokladnici je to problem.
    ''' </summary>
    ''' <remarks></remarks>
    Public NekontrolovatHranice As Boolean = False
#End Region


#Region "Public"
    Public ReadOnly Property PercentoZlava As Decimal
        Get
            Return _PercentoZlava
        End Get
    End Property


    Public Sub New(pAplikaciaWin As fw.Win.AplikaciaWin)
        MyBase.New(pAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub Inicializuj(lParamZlavy As Data.tParamZlavy)

        ParamZlavy = lParamZlavy
        Me.Text = ParamZlavy.NadpisZlavy

        ' Zero means no value has been chosen yet. For example, VybranaHodnota 0 with
        ' DefaultHodnota 5 starts the editor at 5.
        If ParamZlavy.VybranaHodnota <> 0 Then
            _PercentoZlava = ParamZlavy.VybranaHodnota
        Else : _PercentoZlava = ParamZlavy.DefaultHodnota
        End If

        If ParamZlavy.typZlavy = ZlavyHelperDataBase.enumTypZlavy.IridiOdberatelZlava Then
            ' Without access to this right, the user sees the customer discount but cannot change
            ' it.
            If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("FENREVEL_ZmenitOdberatelZlavu") = fw.Data.ePristup.Ziadny Then
                bSpinEditPercento.Properties.ReadOnly = True
            End If

        End If

    End Sub
#End Region

#Region "Private"

    ''' <summary>
    ''' Koniec okna <see cref="ZadajZlavu"/>. Aj pre ENTER, aj pre klik na Zadat.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub OknoKoniec()

        If NekontrolovatHranice = False Then

            ' A MaxHodnota of 0 means there is no limit, and zero or negative entries skip the
            ' check. For example, with a maximum of 10, an entry of 12 shows the warning and the
            ' dialog stays open.
            If ParamZlavy.MaxHodnota <> 0 _
                AndAlso PercentoZlava > 0 _
                AndAlso PercentoZlava > ParamZlavy.MaxHodnota Then

                '
                ' Zadali vacsiu hodnotu ako je maximalna zlava
                '
                fw.Win.Info.Vystraha(New String() {String.Format(
                    "Maximálna povolená hodnota je {1:n2} %.", ParamZlavy.DefaultHodnota,
                    IIf(ParamZlavy.MaxHodnota < 0, 0, ParamZlavy.MaxHodnota))})

                ' Focus goes back to the editor so the user can correct the value.
                bSpinEditPercento.Focus()

                Exit Sub
            End If

        End If

        ' The value is stored before closing, so the caller can read it from the parameters or
        ' from PercentoZlava.
        ParamZlavy.VybranaHodnota = PercentoZlava

        OknoResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
#End Region

#Region "Eventy"
    Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = True
        Me.Close()
    End Sub
    Private Sub BoloStlaceneEnter(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = True
        OknoKoniec()
    End Sub
    ''' <summary>
    ''' Escape and Enter are caught here before any child control sees them. A handled key resets
    ''' msg before it is passed on.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        Dim VyprazdnitBuffer As Boolean

        Select Case keyData

            Case Keys.Escape

                BoloStlaceneEsc(VyprazdnitBuffer)

            Case Keys.Enter

                BoloStlaceneEnter(VyprazdnitBuffer)

        End Select

        If VyprazdnitBuffer = True Then
            msg = Nothing
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

    Private Sub ShopPredajIndividualnaZlava_Load(sender As Object, e As EventArgs) _
        Handles MyBase.Load


        ' Load copies the value set by Inicializuj into the editor, so Inicializuj has to run
        ' before the form is shown.
        bSpinEditPercento.EditValue = PercentoZlava


    End Sub

    Private Sub ShopKVydaniu_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.DialogResult = OknoResult

    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click

        OknoKoniec()

    End Sub

    Private Sub cmdZrusit_Click(sender As System.Object, e As System.EventArgs) Handles cmdZrusit.Click
        Me.Close()
    End Sub

    Private Sub bSpinEditPercento_EditValueChanged(sender As Object, e As System.EventArgs) Handles bSpinEditPercento.EditValueChanged

        _PercentoZlava = CDec(bSpinEditPercento.EditValue)

    End Sub

#End Region

End Class
