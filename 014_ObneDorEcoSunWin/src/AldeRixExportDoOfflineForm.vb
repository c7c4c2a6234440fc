' Modal dialog where the user picks an account and an EXE option for an offline export, with a
' directory supplied by the caller shown in a text box. The caller should read Uzivatel and EXE
' only when DialogResult is OK.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class AldeRixExportDoOfflineForm
    Inherits bXtraForm

    ''' <summary>
    ''' Supplied by the caller and used as the data source for the user lookup.
    ''' </summary>
    Private ReadOnly Uow As UnitOfWorkEcoSun
    Private ReadOnly Adresar As String

    Public ReadOnly Property Uzivatel As tUzivatel

    Public ReadOnly Property EXE As Boolean


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form, pUow As UnitOfWorkEcoSun, pAdresar As String)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Icon = pParentForm.Icon
        Uow = pUow
        Adresar = pAdresar
    End Sub


    Private Function Validator() As Boolean

        ' Blocks confirmation when no user is selected, warns, and returns focus to the lookup.
        If Not MaHodnotu(BLookUpEditUzivatel.EditValue) Then
            Vystraha(My.Resources.Pro_AldeRixExportDoOfflineForm_NieJeZvolenyPouzivatel)
            BLookUpEditUzivatel.Select()
            Return False
        End If

        Return True
    End Function


    Private Sub AldeRixExportDoOfflineForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        If IsDesignMode Then Exit Sub

        BTextEditCesta.EditValue = Adresar
        ' Lists every tUzivatel from Uow, keyed by LoginMeno, showing login, first and last name.
        BindXpoLookup(BLookUpEditUzivatel, NameOf(tUzivatel.LoginMeno), New XPCollectionSun(Of tUzivatel)(Uow), Nothing, {NameOf(tUzivatel.LoginMeno), NameOf(tUzivatel.Meno), NameOf(tUzivatel.Priezvisko)}, Nothing, 0)
        BLookUpEditUzivatel.Select()

        HodnotyNacitajVsetky()
    End Sub


    Private Sub BSimpleButtonOK_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonOK.Click
        If Not Me.Validator() Then Exit Sub

        ' Set only after validation passes, so a cancelled dialog leaves both properties at their
        ' defaults.
        _Uzivatel = BLookUpEditUzivatel.EditValue
        _EXE = BCheckEditEXE.Checked

        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    ''' <summary>
    ''' Closes without setting DialogResult to OK.
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonZrusit.Click

        Close()
    End Sub

End Class
