' Lets the user email a file as an attachment to a chosen recipient. A lookup lists users loaded
' through the form's own unit of work and starts on the current user. Picking a user copies their
' mail address into the editable email box. One button sends the file given to the constructor and
' closes the form, and the other closes it without sending.
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.SpolFun

Namespace Global.ObneDor.SelneRix.Win
Public Class EditPoslatOdkaz : Inherits bXtraForm
    Dim EditUnitOfWork As Fw.Data.UnitOfWorkSun


    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal fInfo As IO.FileInfo)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
        ' Stored after InitProperties and used as the only attachment when sending.
        lfInfo = fInfo
    End Sub

    Private Sub InitProperties()
        ' The lookup's collection and the current user both come from this unit of work, so the
        ' default value is one of the listed items.
        EditUnitOfWork = New Fw.Data.UnitOfWorkSun(AplikaciaWin.AplikaciaData)
        BindXpoLookup(BLookUpEditZodpovedny, Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName,
                      New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(Fw.Data.tUzivatel)), MLString.ml_string(33, "Prijemca!"), New String() {Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName})
        Me.BLookUpEditZodpovedny.EditValue = AplikaciaWin.AplikaciaData.AktualnyUzivatelFromUnit(EditUnitOfWork)

    End Sub


    Private Sub frmEditCislo_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load


        LoadInitControls()

    End Sub

    Dim lfInfo As IO.FileInfo
    Public Sub LoadInitControls()
        BTextEditEmail.Select()
        ' Focuses the email box with the caret at the start and no text selected.
        BTextEditEmail.Select(0, 0)
    End Sub
    Private Sub BSimpleButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButton1.Click
        ' Only Nothing is rejected, so any other text, including a hand-edited address, is used as
        ' the recipient.
        If Not IsNothing(BTextEditEmail.EditValue) Then

            Info.Cakaj(True, MLString.ml_string(2221, "Moment, odosielam odkaz..."))

            ObneDor.EcoSun.Data.MailyEcoSun.Posli(BTextEditEmail.EditValue.ToString, String.Empty, String.Empty, _
                                                  MLString.ml_string(2222, "Odkaz na ObneDor.SelneRix aplikačný objekt"), Nothing, Nothing, Nothing, {lfInfo})

            Info.Cakaj(False, "Pracujem")
        End If
        Me.Close()

    End Sub

    Private Sub BLookUpEditZodpovedny_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BLookUpEditZodpovedny.EditValueChanged
        With CType(Me.BLookUpEditZodpovedny.EditValue, Fw.Data.tUzivatel)
            Dim lAdresatMail As String = .Mail
            ' Replaces any address typed earlier.
            BTextEditEmail.EditValue = lAdresatMail
        End With
    End Sub

    Private Sub BSimpleButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButton2.Click
        Me.Close()
    End Sub
End Class
End Namespace
