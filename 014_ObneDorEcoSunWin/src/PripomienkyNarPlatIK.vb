' Shows the collection passed to the constructor in a grid, in a form that opens above all other
' windows. Once activated, the form drops back to the normal window order. On closing, if the
' checkbox is ticked, today's date is saved to the user settings and committed.
Imports System.Runtime.InteropServices

Public Class PripomienkyNarPlatIK

    ' API константы и импорты
    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Shared Function SetWindowPos(hWnd As IntPtr, hWndInsertAfter As IntPtr, X As Integer, Y As Integer, cx As Integer, cy As Integer, uFlags As Integer) As Boolean
    End Function
    Private Shared ReadOnly HWND_TOPMOST As New IntPtr(-1)
    Private Shared ReadOnly HWND_NOTOPMOST As New IntPtr(-2)

    Private Const SWP_NOSIZE As Integer = &H1
    Private Const SWP_NOMOVE As Integer = &H2

    Private Sub MakeTopMost()
        ' The NOMOVE and NOSIZE flags make this call change only the window order, so the zero
        ' coordinates are ignored.
        SetWindowPos(Me.Handle, HWND_TOPMOST, 0, 0, 0, 0, SWP_NOMOVE Or SWP_NOSIZE)
    End Sub

    Private Sub MakeNormal()
        SetWindowPos(Me.Handle, HWND_NOTOPMOST, 0, 0, 0, 0, SWP_NOMOVE Or SWP_NOSIZE)
    End Sub

    ''' <summary>
    ''' This is set only by the two-argument constructor, so the parameterless constructor leaves
    ''' the grid's data source as Nothing.
    ''' </summary>
    Private Zoznam As Fw.Data.XPCollectionSun(Of Data.tVystupNarodeniny)

    Public Sub New()

        ' Это вызов является обязательным для конструктора форм Windows.
        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().

    End Sub

    Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin,
                                     pZoznam As Fw.Data.XPCollectionSun(Of Data.tVystupNarodeniny))
        MyBase.New(lAplikaciaWin)

        ' Это вызов является обязательным для конструктора форм Windows.
        InitializeComponent()

        ' Добавьте все инициализирующие действия после вызова InitializeComponent().

        Zoznam = pZoznam

    End Sub

    Private Sub PripomienkyNarPlatIK_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        Fw.Base.Systemove.PrepniAplikaciu(Me.Text)
        ' After topmost is set on Load, the first activation clears it again.
        MakeNormal()
    End Sub
    Private Sub PripomienkyNarPlatIK_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        MakeTopMost()
        BGridControlZoznam.DataSource = Zoznam

    End Sub

    Private Sub PripomienkyNarPlatIK_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.Closing
        If BCheckEditDnesUzNie.Checked Then
            ' Only the date part of Now is stored, with no time of day.
            CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Uzivatel.CrmPlatNarPripPosledne = Now.Date
            CType(AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.Uzivatel.SaveAndCommit()
        End If
    End Sub

    Private Sub BSimpleButtonZatvorit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZatvorit.Click
        Me.Close()
    End Sub

End Class
