' Designer-backed edit form whose parameterized constructor hands its parameters to the base
' class, then initializes properties outside design mode; loading a new record focuses the
' description box.
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.DX
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Win

Namespace SelneRix.Win.Pam
Public Class EditCisZodpovednost


    Public Sub New()
        ' Toto vola Designer.
        InitializeComponent()


        ' Neskoor Ocakavame EDP
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' Toto vola Designer.
        InitializeComponent()

        ' Pridaj kod potrebny pre inicializaciu po volani InitializeComponent.
        If Not Systemove.IsDesignMode Then
            ' Skipped in design mode so the designer never runs runtime setup.
            InitProperties()
        End If

    End Sub

    Private Sub InitProperties()

    End Sub


    Private Sub EditCisZodpovednost_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Existing records keep the default focus.
        If EditObject.NovyZaznam Then
            Me.ActiveControl = BTextEditPopisZodpovednost
        End If
    End Sub
End Class
End Namespace
