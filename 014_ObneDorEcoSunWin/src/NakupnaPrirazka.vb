' Shows a modal dialog where the user sets a purchase markup in a spin editor and reads it back
' through Prirazka. The editor is filled from the stored value on load, and each edit writes back
' into it. The chosen result is kept in a field and copied to DialogResult only when the form
' closes. Only OK or Enter gives OK; Escape, Cancel or any other close gives Cancel.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class NakupnaPrirazka : Inherits bXtraFormEcoSun

#Region "Premenne"

    ''' <summary>
    ''' Starts as Cancel, so any close that skips OknoKoniec reports Cancel.
    ''' </summary>
    Private OknoResult As DialogResult = DialogResult.Cancel

    ''' <summary>
    ''' Default of 1 is returned unchanged if the user never edits the spinner.
    ''' </summary>
    Private _Prirazka As Decimal = 1

#End Region

#Region "Parametre"


    Public ReadOnly Property Prirazka As Decimal
        Get
            Return _Prirazka
        End Get
    End Property

#End Region

#Region "Konstruktor/Inicializacia"

    Sub New(ByVal pAplikaciaWin As AplikaciaWin)
        MyBase.New(pAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Sub Inicializuj(ByVal lParamZlavy As tParamZlavy)

    End Sub


#End Region

#Region "Klavesnica"


    ''' <summary>
    ''' OK must be set before Close, because the FormClosed handler copies OknoResult into
    ''' DialogResult.
    ''' </summary>
    Private Sub OknoKoniec()
        OknoResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)
        Me.Close()
    End Sub

    Private Sub BoloStlaceneEnter(ByRef VyprazdnitBuffer As Boolean)
        OknoKoniec()
    End Sub

    ''' <summary>
    ''' If a handler sets VyprazdnitBuffer, an empty message is passed to the base handler instead
    ''' of the key message.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean = False
        Select Case keyData
            Case Keys.Escape
                BoloStlaceneEsc(VyprazdnitBuffer)
            Case Keys.Enter
                BoloStlaceneEnter(VyprazdnitBuffer)
        End Select
        If VyprazdnitBuffer Then
            msg = New Message()
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

#End Region

#Region "Metody formularu"


    Private Sub ShopPredajIndividualnaZlava_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.bSpinEditPercento.EditValue = Me.Prirazka

    End Sub

    Private Sub ShopKVydaniu_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.DialogResult = Me.OknoResult

    End Sub


    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Call OknoKoniec()
    End Sub

    Private Sub cmdZrusit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdZrusit.Click
        Me.Close()
    End Sub

    Private Sub bSpinEditPercento_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles bSpinEditPercento.EditValueChanged
        Me._Prirazka = CDec(Me.bSpinEditPercento.EditValue)
    End Sub

#End Region


End Class
