' A dialog that picks the responsible user for a paragon from a number typed into a text editor.
' Each edit stops any countdown and parses the text. A non-zero number is looked up as a tUzivatel
' whose Klapka matches, through the paragon's Uow. A match starts a two-tick countdown that clicks
' OK, and Enter clicks OK at once. OK stores the user on the paragon and closes the dialog with
' DialogResult.OK.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo

Namespace SelneRix.Win.Fenrevel
Public Class ShopPredajZodpovednyTormero : Inherits bXtraForm

    Private Paragon As ObneDor.EcoSun.Data.tParagon
    Private Odpocet As Integer

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' pParagon must be set, because the lookup queries its Uow; pParentForm must not be Nothing,
    ''' because its icon is copied.
    ''' </summary>
    Public Sub New(ByVal pAplikaciaWin As AplikaciaWin, ByVal pParagon As ObneDor.EcoSun.Data.tParagon, ByVal pParentForm As Form)
        MyBase.New(pAplikaciaWin)
        InitializeComponent()
        Me.Paragon = pParagon
        Me.Icon = pParentForm.Icon
    End Sub

    ''' <summary>
    ''' Returns True unless no user has been resolved; on failure it warns and puts focus back in
    ''' the editor.
    ''' </summary>
    Private Function Validacia() As Boolean
        Validacia = True
        If Me.Zodpovedny Is Nothing Then
            Info.Vystraha("Zodpovedný musí byť zadaný!")
            BTextEditZodpovedny.Select()
            Return False
        End If
    End Function

    Private _Zodpovedny As Fw.Data.tUzivatel
    Private Property Zodpovedny As Fw.Data.tUzivatel
        Get
            Return Me._Zodpovedny
        End Get
        Set(value As Fw.Data.tUzivatel)
            Me._Zodpovedny = value
            ' Nothing, or a user without a full name, shows "---".
            Me.SimpleLabelItemZodpovedny.Text = If(Me._Zodpovedny?.CeleMeno, "---")
        End Set
    End Property

    ''' <summary>
    ''' Empty, non-numeric or zero input clears the user without a query. For example, "15" takes
    ''' the first user with Klapka 15; with no match the user stays Nothing and no countdown starts.
    ''' </summary>
    Private Sub HodnotaSpracuj(ByVal pText As String)
        Dim knz As String = pText
        If knz.IsEmpty Then
            Me.Zodpovedny = Nothing
        ElseIf Not IsNumeric(knz) Then
            Me.Zodpovedny = Nothing
        ElseIf knz.ToInteger = 0 Then
            Me.Zodpovedny = Nothing
        Else
            Dim Query As New XPQuery(Of Fw.Data.tUzivatel)(Me.Paragon.Uow)
            Me.Zodpovedny = (From u In Query Where u.Klapka = knz.ToInteger).FirstOrDefault
            If Me.Zodpovedny Is Nothing Then
                Exit Sub
            End If
            Me.CasovacStart()
        End If
    End Sub

    Private Sub CasovacStart()
        Me.Odpocet = 2
        Me.BSimpleButtonOK.Text = $"OK ({Me.Odpocet})"
        Me.BTimerAutoClose.Start()
    End Sub

    Private Sub CasovacStop()
        Me.BTimerAutoClose.Stop()
        Me.BSimpleButtonOK.Text = "OK"
    End Sub


    ''' <summary>
    ''' When BoloStlaceneEnter has already clicked OK, the base handler gets an empty message
    ''' instead of the original Enter.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean = False

        Select Case keyData
            Case Keys.Enter
                Me.BoloStlaceneEnter(VyprazdnitBuffer)
            Case Else
                ' No action
        End Select
        If VyprazdnitBuffer = True Then
            msg = New Message()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Acts only while the editor is active and a user is resolved; otherwise Enter passes on
    ''' unchanged.
    ''' </summary>
    Private Sub BoloStlaceneEnter(ByRef VyprazdnitBuffer As Boolean)
        SpolFun.DebugPrint("Zodpovedný Enter")
        VyprazdnitBuffer = False
        If Me.BTextEditZodpovedny.IsEditorActive Then
            If Me.Zodpovedny IsNot Nothing Then
                VyprazdnitBuffer = True
                Me.BSimpleButtonOK.PerformClick()
            Else
            End If
        Else
        End If
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        ' Validation comes first, so a rejected OK leaves the dialog open and the paragon
        ' untouched.
        If Me.Validacia = False Then Exit Sub
        Me.DialogResult = DialogResult.OK
        Me.Paragon.Zodpovedny = Me.Zodpovedny
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Stopping first means any further typing cancels a pending auto-confirm.
    ''' </summary>
    Private Sub BTextEditZodpovedny_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditZodpovedny.EditValueChanged
        Dim s As String = String.Empty
        Me.CasovacStop()
        If Fw.Data.DataSpolFun.MaHodnotu(Me.BTextEditZodpovedny.EditValue) Then
            s = Me.BTextEditZodpovedny.EditValue.ToString
        End If
        Me.HodnotaSpracuj(s)
    End Sub

    ''' <summary>
    ''' Starting at 2, the first tick shows "OK (1)" and restarts the timer. The second tick reaches
    ''' 0, resets the text and clicks OK.
    ''' </summary>
    Private Sub BTimerAutoClose_Tick(sender As Object, e As EventArgs) Handles BTimerAutoClose.Tick
        Me.BTimerAutoClose.Stop()
        Me.Odpocet -= 1
        If Me.Odpocet = 0 Then
            Me.BSimpleButtonOK.Text = "OK"
            Me.BSimpleButtonOK.PerformClick()
            Exit Sub
        End If
        Me.BSimpleButtonOK.Text = $"OK ({Me.Odpocet})"
        Me.BTimerAutoClose.Start()
    End Sub

End Class
End Namespace
