' Shows a question with up to four answer buttons built from a semicolon-separated option string,
' and exposes the text of the chosen button as the answer. The constructor only stores its inputs;
' the Load handler builds the buttons and starts the optional timer. A click on any answer button
' stores that button's text and closes the form. Digit keys and the timer both reach that same
' click handler through PerformClick.
Imports ObneDor.Fw.Base

Public Class DialogOtazka
    Inherits bXtraForm

    Private ReadOnly Nadpis As String
    Private ReadOnly Otazka As String
    Private ReadOnly Moznosti As String
    Private ReadOnly Timeout As Integer

    ''' <summary>
    ''' Holds the first option once the layout is built, so closing the dialog without clicking
    ''' still leaves that option as the answer.
    ''' </summary>
    Public ReadOnly Property Odpoved As String

    ''' <summary>
    ''' Has no stored texts, so loading a form made this way reaches Split on an unset option
    ''' string.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, pNadpis As String, pOtazka As String, pMoznosti As String, pTimeout As Integer)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()

        ' Takes the icon from the parent form, so pParentForm has to be given.
        Me.Icon = pParentForm.Icon

        Me.Nadpis = pNadpis
        Me.Otazka = pOtazka
        Me.Moznosti = pMoznosti
        Me.Timeout = pTimeout

    End Sub

    Private Sub PlatobnyTerminalOtazka_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub

        Me.InicializaciaDesign()

        ' A timeout of zero or less leaves the timer stopped, so the dialog waits for the user.
        If Me.Timeout > 0 Then
            Me.BTimerOdpoved.Interval = Me.Timeout
            Me.BTimerOdpoved.Start()
        End If

    End Sub

    Private Sub InicializaciaDesign()

        ' Batches the visibility and text changes into one layout update, which EndUpdate applies
        ' after the Select.
        Me.BLayoutControlMain.BeginUpdate()

        Me.Text = Me.Nadpis
        Me.BLabelControlText.Text = Me.Otazka

        ' The part count picks how many buttons are shown. For example, "Yes;No" splits into 2,
        ' showing buttons 1 and 2. An empty string still gives one empty part, and "A;B;" gives
        ' three, the last empty. Five or more parts throw.
        Select Case Me.Moznosti.Split(";").Count
            Case 1
                Me.BLayoutControlItemOdpoved1.ContentVisible = True
                Me.BLayoutControlItemOdpoved2.ContentVisible = False
                Me.BLayoutControlItemOdpoved3.ContentVisible = False
                Me.BLayoutControlItemOdpoved4.ContentVisible = False

                Me.BSimpleButtonOdpoved1.Text = Me.Moznosti.Split(";")(0)
                ' Hidden buttons get empty text, so StlaceneCislo can never match them to a digit
                ' key.
                Me.BSimpleButtonOdpoved2.Text = String.Empty
                Me.BSimpleButtonOdpoved3.Text = String.Empty
                Me.BSimpleButtonOdpoved4.Text = String.Empty

            Case 2
                Me.BLayoutControlItemOdpoved1.ContentVisible = True
                Me.BLayoutControlItemOdpoved2.ContentVisible = True
                Me.BLayoutControlItemOdpoved3.ContentVisible = False
                Me.BLayoutControlItemOdpoved4.ContentVisible = False

                Me.BSimpleButtonOdpoved1.Text = Me.Moznosti.Split(";")(0)
                Me.BSimpleButtonOdpoved2.Text = Me.Moznosti.Split(";")(1)
                Me.BSimpleButtonOdpoved3.Text = String.Empty
                Me.BSimpleButtonOdpoved4.Text = String.Empty

            Case 3
                Me.BLayoutControlItemOdpoved1.ContentVisible = True
                Me.BLayoutControlItemOdpoved2.ContentVisible = True
                Me.BLayoutControlItemOdpoved3.ContentVisible = True
                Me.BLayoutControlItemOdpoved4.ContentVisible = False

                Me.BSimpleButtonOdpoved1.Text = Me.Moznosti.Split(";")(0)
                Me.BSimpleButtonOdpoved2.Text = Me.Moznosti.Split(";")(1)
                Me.BSimpleButtonOdpoved3.Text = Me.Moznosti.Split(";")(2)
                Me.BSimpleButtonOdpoved4.Text = String.Empty

            Case 4
                Me.BLayoutControlItemOdpoved1.ContentVisible = True
                Me.BLayoutControlItemOdpoved2.ContentVisible = True
                Me.BLayoutControlItemOdpoved3.ContentVisible = True
                Me.BLayoutControlItemOdpoved4.ContentVisible = True

                Me.BSimpleButtonOdpoved1.Text = Me.Moznosti.Split(";")(0)
                Me.BSimpleButtonOdpoved2.Text = Me.Moznosti.Split(";")(1)
                Me.BSimpleButtonOdpoved3.Text = Me.Moznosti.Split(";")(2)
                Me.BSimpleButtonOdpoved4.Text = Me.Moznosti.Split(";")(3)
            Case Else
                Throw New Exception("Chybné volanie okna ""DialogOtazka""!")
        End Select

        Me.BLayoutControlMain.EndUpdate()

        Me._Odpoved = Me.Moznosti.Split(";")(0)

    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Dim lNacitaneCislo As Boolean = False

        ' keyData includes modifier flags, so Shift+1 matches no case here. The base method runs
        ' for every key afterwards.
        Select Case keyData
            Case Keys.D0, Keys.NumPad0 : StlaceneCislo(0)
            Case Keys.D1, Keys.NumPad1 : StlaceneCislo(1)
            Case Keys.D2, Keys.NumPad2 : StlaceneCislo(2)
            Case Keys.D3, Keys.NumPad3 : StlaceneCislo(3)
            Case Keys.D4, Keys.NumPad4 : StlaceneCislo(4)
            Case Keys.D5, Keys.NumPad5 : StlaceneCislo(5)
            Case Keys.D6, Keys.NumPad6 : StlaceneCislo(6)
            Case Keys.D7, Keys.NumPad7 : StlaceneCislo(7)
            Case Keys.D8, Keys.NumPad8 : StlaceneCislo(8)
            Case Keys.D9, Keys.NumPad9 : StlaceneCislo(9)
        End Select

        If lNacitaneCislo Then
            msg = New Message()
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub StlaceneCislo(pCislo As Integer)
        ' Matches on exact button text, so a digit key only works when an option is that digit, as
        ' in "1;2;3". With duplicate texts, the first button found wins.
        Dim lSimpleButton = Me.BLayoutControlMain.Controls.OfType(Of bSimpleButton)().Where(Function(x) x.Text = pCislo.ToString()).FirstOrDefault

        If lSimpleButton Is Nothing Then Exit Sub

        lSimpleButton.PerformClick()
    End Sub

    Private Sub BSimpleButtonOdpoved_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOdpoved1.Click, BSimpleButtonOdpoved2.Click, BSimpleButtonOdpoved3.Click, BSimpleButtonOdpoved4.Click
        Dim lButtonOdpoved = CType(sender, bSimpleButton)

        Me._Odpoved = lButtonOdpoved.Text

        Me.Close()
    End Sub

    ''' <summary>
    ''' Each tick acts like a click on the first button, which records its text and closes the
    ''' dialog.
    ''' </summary>
    Private Sub BTimerOdpoved_Tick(sender As Object, e As EventArgs) Handles BTimerOdpoved.Tick
        Me.BSimpleButtonOdpoved1.PerformClick()

    End Sub

End Class
