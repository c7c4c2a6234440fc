' Detail edit form that runs extra setup only at run time and, for a new record, puts the initial
' focus on the description box.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class EditCisPracPodmienky
    Inherits _frmEditDetail

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        'Toto volanie je vyžadované pre Windows Form Designer.
        InitializeComponent()

        ' The designer also calls this constructor, so the run-time setup is skipped there.
        If Systemove.IsDesignMode Then Return

        InitProperties()
    End Sub

    Private Sub InitProperties()

    End Sub

    Private Sub EditCisPracPodmienky_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If EditObject.NovyZaznam Then
            ActiveControl = BTextEditPopis
        End If

    End Sub
End Class
End Namespace
