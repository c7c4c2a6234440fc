' Dialog that loads web shop records of a single type into a checked combo box, and on cancel
' flags cancellation and disposes itself.
Imports DevExpress.Utils
Imports DevExpress.Xpo
Namespace EcoSun.Win.Fenrevel
Public Class VyberWebObchodovClickEshop

    Dim bolCancel As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(pAppWin As Fw.Win.AplikaciaWin, bolCancel As Boolean)
        MyBase.New(pAppWin)

        InitializeComponent()

        Me.bolCancel = bolCancel

        ' The collection below is bound to this unit of work.
        Dim ux As New Data.UnitOfWorkEcoSun(pAppWin.AplikaciaData)

        Dim query = From o In ux.Query(Of Data.tWebObchod)()
                    Select o

        ' The criteria parameter binds 14 to Typ, so only those records reach the combo box.
        Dim weboCollection As New Fw.Data.XPCollectionSun(Of Data.tWebObchod)(ux, DevExpress.Data.Filtering.CriteriaOperator.Parse("Typ = ?", 14), False)

        BCheckedComboBoxEditXpc1.Properties.DataSource = weboCollection

    End Sub

    Private Sub BSimpleButtonOkay_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOkay.Click

    End Sub

    Private Sub SimpleButtonCancel_Click(sender As Object, e As EventArgs) Handles SimpleButtonCancel.Click
        ' Set before Dispose so the flag already reads True once the form is gone.
        Me.bolCancel = True
        Dispose()
    End Sub

End Class
End Namespace
