Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditZmluvaPredmet
    Inherits _frmEditDetail
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    ''' <summary>
    ''' Must run after InitializeComponent, which creates these edits; each edit is bound to the
    ''' named property of the stored record.
    ''' </summary>
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditUmiestnenie, "Umiestnenie")
        BindXpoTextEdit(BTextEditCislo, "SerioveCislo")
        BindXpoTextEdit(BTextEditPrislusenstvo, "Prislusenstvo")
        BindXpoTextEdit(BTextEditNazov, "Nazov")
    End Sub

End Class
