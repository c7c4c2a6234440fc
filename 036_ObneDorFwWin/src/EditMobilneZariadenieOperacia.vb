Imports System.ComponentModel
Imports DevExpress.Utils.Menu

Public Class EditMobilneZariadenieOperacia
    Inherits ObneDor.Fw.Win._frmEditDetail
    ''' <summary>
    ''' Leaves the editors unbound; only the constructor taking EditDetailParametre binds them to
    ''' the record.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()

    End Sub

    ''' <summary>
    ''' Must run after InitializeComponent, which creates the editors bound here.
    ''' </summary>
    Private Sub InitProperties()
        Me.BindXpoTextEdit(Me.BTextEditdatum, "DatumZapisu")
        Me.BindXpoTextEdit(Me.BTextEditPopis, "NazovOperacie")
        Me.BindXpoTextEdit(Me.MemoEdit1Chyba, "PopisChyby")
        Me.BindXpoTextEdit(Me.BTextEdit1IDoper, "IdOperacie")
        Me.BindXpoCheckEdit(Me.BCheckEdit1Bch, "BolaChyba")
    End Sub
End Class
