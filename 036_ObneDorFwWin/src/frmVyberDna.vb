' Shows a date navigator linked to the scheduler control passed in by the caller, and closes when
' the button is clicked.
Imports DevExpress.XtraScheduler

Public Class frmVyberDna

    Private MouseTop As Integer
    Private MouseLeft As Integer
    Private MouseScreenPoint As Point

    Sub New()
        InitializeComponent()
    End Sub

    Sub New(ByVal lSchedulerControl As bSchedulerControl, ByVal lClickPoint As Point)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' lClickPoint is taken as screen coordinates and converted into this form's client
        ' coordinates, based on where the form sits at construction time.
        MouseScreenPoint = PointToClient(lClickPoint)
        BDateNavigator1.SchedulerControl = lSchedulerControl

    End Sub

    Private Sub BSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton1.Click
        Me.Close()
    End Sub

    Private Sub frmVyberDna_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
