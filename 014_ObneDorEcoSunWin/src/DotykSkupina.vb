' Dialog for adding or editing a touch group's name, text color, background color and image. The
' constructor stores the group to edit, and Load fills the editors from it, or titles the form for
' adding when the group is Nothing. Image changes from loading a file, pasting or deleting go only
' into DummyObrazok. OK validates the name, then copies the editor values and DummyObrazok into
' the Friend fields and returns DialogResult.OK for the caller to read. Option Compare Text makes
' the menu caption checks below case-insensitive.
Option Compare Text

Imports System.Drawing
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Public Class DotykSkupina
    Inherits Fw.Win.bXtraForm

    Private Skupina As tDotykSkupina
    ''' <summary>
    ''' Set after the first popup menu showing, so the Delete and Paste handlers are attached only
    ''' once.
    ''' </summary>
    Private UzBolAddHandler As Boolean

    Friend Nazov As String
    Friend Farba As Color
    Friend Podklad As Color
    Friend Obrazok As Byte()
    ''' <summary>
    ''' Pending image bytes, copied into Obrazok only when OK is pressed, so closing with the cancel
    ''' button leaves Obrazok unset.
    ''' </summary>
    Friend DummyObrazok As Byte()

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal pParentForm As Form, ByVal pSkupina As tDotykSkupina)
        MyBase.New(lAplikaciaWin)

        InitializeComponent()
        Icon = pParentForm.Icon
        Skupina = pSkupina
    End Sub

    Private Sub InicializaciaDesign()
        If Skupina Is Nothing Then
            Text = "Pridať skupinu"
        Else
            Text = "Upraviť skupinu"
            BTextEditNazov.EditValue = Skupina.Nazov
            BColorPickEditFarba.EditValue = Skupina.Farba
            BColorPickEditPodklad.EditValue = Skupina.Podklad
            BPictureEditObrazok.Image = Graficke.BytesToImage(Skupina.Obrazok)
            ' Keeps the existing bytes, so OK without touching the image stores the same picture.
            DummyObrazok = Skupina.Obrazok
        End If
    End Sub

    Private Function Validator() As Boolean
        Dim lNazov As String = BTextEditNazov.EditValue.ToString
        If lNazov.IsEmpty Then
            Fw.Win.Info.Vystraha("Názov musí byť zadaný!")
            BTextEditNazov.Select()
            Return False
        End If

        Return True
    End Function


    Private Sub DotykSkupina_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InicializaciaDesign()
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        If Validator() = False Then Return

        Nazov = BTextEditNazov.EditValue.ToString
        Farba = BColorPickEditFarba.EditValue
        Podklad = BColorPickEditPodklad.EditValue
        Obrazok = DummyObrazok
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

    Private Sub BPictureEditObrazok_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs) Handles BPictureEditObrazok.ContextButtonClick
        BPictureEditObrazok.LoadImage()
        If BPictureEditObrazok.Image Is Nothing Then Return
        ' The loaded image is resized to 128 by 128 before it becomes bytes, as in the paste path.
        BPictureEditObrazok.ZmensitVelkost(New Size(128, 128))
        DummyObrazok = Graficke.ImageToBytes(BPictureEditObrazok.Image)
    End Sub

    Private Sub BPictureEditObrazok_PopupMenuShowing(sender As Object, e As DevExpress.XtraEditors.Events.PopupMenuShowingEventArgs) Handles BPictureEditObrazok.PopupMenuShowing
        If UzBolAddHandler Then Return

        For Each ltItem As DevExpress.Utils.Menu.DXMenuItem In e.PopupMenu.Items
            ' Handlers are found by caption text, so this depends on the captions the editor's
            ' menu uses.
            If ltItem.Caption = "Delete" Then AddHandler ltItem.Click, AddressOf BPictureEditObrazok_ClickNaDelete
            If ltItem.Caption = "Paste" Then AddHandler ltItem.Click, AddressOf BPictureEditObrazok_ClickNaPaste
        Next
        UzBolAddHandler = True
    End Sub

    Private Sub BPictureEditObrazok_ClickNaDelete(sender As Object, e As EventArgs)
        Dim ltItem As DevExpress.Utils.Menu.DXMenuItem = TryCast(sender, DevExpress.Utils.Menu.DXMenuItem)
        If Not ltItem Is Nothing Then
            ' Clears only the pending bytes, so OK stores Nothing as the image.
            DummyObrazok = Nothing
        End If
    End Sub

    Private Sub BPictureEditObrazok_ClickNaPaste(sender As Object, e As EventArgs)
        Dim ltItem As DevExpress.Utils.Menu.DXMenuItem = TryCast(sender, DevExpress.Utils.Menu.DXMenuItem)
        If Not ltItem Is Nothing Then
            ' Returns when the control shows no image, leaving DummyObrazok unchanged.
            If BPictureEditObrazok.Image Is Nothing Then Return
            BPictureEditObrazok.ZmensitVelkost(New Size(128, 128))
            DummyObrazok = Graficke.ImageToBytes(BPictureEditObrazok.Image)
        End If
    End Sub

End Class
