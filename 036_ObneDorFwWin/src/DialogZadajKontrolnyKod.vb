' Asks the user to confirm an operation by retyping a random four-digit code shown on the form.
' GetInstance keeps one shared form and records the operation type, which the Load handler then
' displays along with a fresh code. OK sets an OK result only when the typed text matches the code
' exactly.
Imports ObneDor.Fw.Base

Public Class DialogZadajKontrolnyKod

#Region " Declarations "

    Private Shared instance As DialogZadajKontrolnyKod = Nothing
    Private Shared typOperacie As eTypOperacie

#End Region

#Region " Constructors and destructors "

    '''	<summary>
    '''		Constructor of the form.
    '''	</summary>
    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region " Methods "

    '''	<summary>
    '''		Returns the instance of the form.
    '''	</summary>
    Public Shared Function GetInstance(ByVal lTypOperacie As eTypOperacie) As DialogZadajKontrolnyKod
        If instance Is Nothing Then
            instance = New DialogZadajKontrolnyKod
        End If

        ' Overwritten on every call, so the type must be passed through GetInstance before the
        ' form loads.
        typOperacie = lTypOperacie

        Return instance
    End Function

#End Region

    Private Sub DialogZadajKontrolnyKod_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.BLabelControlKod.Text = GenerujCislo().ToString
        Me.BLabelControlWarning.Visible = False
        Me.BTextEditKontrolnyKod.Text = String.Empty
        Me.BLabelControlOperacia.Text = typOperacie.ToString
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ' Exact text match, so surrounding spaces make it fail.
        If BLabelControlKod.Text.Equals(BTextEditKontrolnyKod.Text) Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            ' No result is set here, and the warning stays visible until the text box is clicked.
            Me.BLabelControlWarning.Visible = True
        End If

    End Sub


    Private Sub BTextEditKontrolnyKod_Click(sender As Object, e As EventArgs) Handles BTextEditKontrolnyKod.Click
        Me.BLabelControlWarning.Visible = False
    End Sub


    Private Function GenerujCislo() As Integer
        Dim rnd As New Random
        ' The upper bound is exclusive, so the code is 1000 to 9999 and always four digits.
        Return rnd.Next(1000, 10000)
    End Function

End Class
