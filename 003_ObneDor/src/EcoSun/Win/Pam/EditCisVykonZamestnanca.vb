Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Pam
Public Class EditCisVykonZamestnanca
    Inherits ObneDor.Fw.Win._frmEditDetail


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte akúkoľvek inicializáciu až po volaní InitializeComponent().
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BSpinEditKodVykonu, "KodVykonu")
        BindXpoTextEdit(BTextEditPopisVykonu, "PopisVykonu")
    End Sub

    Private Sub EditCisVykonZamestnanca_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Only new records move focus to the description field; existing records keep the form's
        ' default focus.
        If EditObject.NovyZaznam Then
            ActiveControl = BTextEditPopisVykonu
        End If

    End Sub
End Class
End Namespace
