Imports System.ComponentModel
Imports DevExpress.Office.Utils
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class EditPripojenieFTP


    ''' <summary>
    ''' Leaves every editor unbound; only the constructor taking EditDetailParametre calls
    ''' InitProperties.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.InitProperties()
    End Sub

    ''' <summary>
    ''' Field names are passed as strings, so renaming a property on the stored object breaks its
    ''' binding without a compile error.
    ''' </summary>
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BTextEditServer, "Server")
        BindXpoTextEdit(BCalcEditPort, "Port")
        BindXpoTextEdit(BTextEditUzivatel, "Uzivatel")
        BindXpoTextEdit(BTextEditHeslo, "Heslo")
        BindXpoTextEdit(BTextEditAdresar, "Adresar")
        BindXpoCheckEdit(BCheckEditPasive, "Pasivne")
        BindXpoCheckEdit(BCheckEditSsl, "Ssl")
        BindXpoTextEdit(BTextEditWinScpKey, "WinScpKey")
        BindImageComboBoxEditEnum(BImageComboBoxEditTyp, GetType(PrenosFTP.eTypPripojenia), "Typ", False)
    End Sub

    Private Sub EditPripojenieFTP_Load(sender As Object, e As EventArgs) Handles Me.Load
        'tu nastvame spravanie vasho controlu pri nacitani

        If Systemove.IsDesignMode Then Exit Sub

    End Sub

End Class
