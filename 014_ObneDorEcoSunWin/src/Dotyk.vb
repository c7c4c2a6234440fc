' A dialog for adding or editing an entry made of a name, two colors, an image and a selected
' tKarta. After OK, the caller reads the results from the Friend fields. On Load, the unit of work
' and the card lookup are set up first, because filling the fields from an existing tDotyk needs
' that unit of work. The image bytes are kept in their own field, which is updated only by the
' picture editor's context button and its Delete and Paste menu items. UzBolLoad stops the
' lookup's change event from overwriting the prefilled name while the form loads.
Option Compare Text

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports System
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports DevExpress
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraEditors.Controls
Imports System.Drawing
Imports DevExpress.LookAndFeel
Imports ObneDor.Fw.Win.SpolFun
Imports DevExpress.XtraEditors.Repository

Public Class Dotyk
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' The entry being edited; Nothing means add mode, with empty controls and the "Pridať kartu"
    ''' title.
    ''' </summary>
    Private ahs As tDotyk
    Private Uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Image bytes that OK copies to Obrazok. They are kept apart from BPictureEditObrazok.Image,
    ''' so only the handlers below change the saved image.
    ''' </summary>
    Private DummyObrazok As Byte()
    Private DummyKarta As tKarta

    ''' <summary>
    ''' Stays False during InicializaciaDesign, so selecting the stored card there does not replace
    ''' the stored name with the catalog name.
    ''' </summary>
    Private UzBolLoad As Boolean
    ''' <summary>
    ''' Makes sure the Delete and Paste handlers are attached on the first popup only.
    ''' </summary>
    Private UzBolAddHandler As Boolean

    'vystupy
    Friend Nazov As String
    ''' <summary>
    ''' Filled only by the OK handler; after Cancel they keep their defaults.
    ''' </summary>
    Friend Farba As Color
    Friend Podklad As Color
    Friend Obrazok As Byte()
    Friend Karta As tKarta

    Public EditObject As XPObjectObneDor


#Region " STANDARD "

    Public Sub New()

        ' Toto je volanie, ktoré vyžaduje Windows Form Designer.
        InitializeComponent()

        ' Pridajte kód inicializácie za volanie InitializeComponent(). 

    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pParentForm As Form, Optional ByVal pDotyk As tDotyk = Nothing)
        MyBase.New(lAplikaciaWin)

        ' Toto je volanie, ktoré vyžaduje Windows Form Designer.
        InitializeComponent()

        ' Pridajte kód inicializácie za volanie InitializeComponent(). 
        Icon = pParentForm.Icon

        ' Kept here and applied in Dotyk_Load, once the unit of work exists.
        ahs = pDotyk


    End Sub

#End Region

#Region " PRIVATES "

    Private Sub InicializaciaData()

        ' Each dialog gets its own unit of work; DummyKarta and the lookup's objects are loaded
        ' from it.
        Uow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim lKarta = New XPQuery(Of tKarta)(Uow)
        ' The lookup queries every tKarta in this unit of work, shows Katalog.Nazov and lists
        ' store number, catalog number and name as columns.
        BindSearchLookUpEditLinq(BSearchLookUpEditLinqKarta, "Katalog.Nazov", New QueryHelper(lKarta, Nothing, "New(Oid)", "", "") _
                       , String.Empty, _
                       {"Sklad.Cislo", "Katalog.Cislo", "Katalog.Nazov"} _
                       , Nothing _
                       , 0, 750)

    End Sub

    Private Sub InicializaciaDesign()
        'nacitanie vstupnych parametrov

        If ahs Is Nothing Then
            Text = "Pridať kartu"
        Else
            Text = "Upraviť kartu"
            BTextEditNazov.EditValue = ahs.Nazov
            BColorPickEditFarba.EditValue = ahs.Farba
            BColorPickEditPodklad.EditValue = ahs.Podklad
            BPictureEditObrazok.Image = Graficke.BytesToImage(ahs.Obrazok)
            DummyObrazok = ahs.Obrazok
            ' The card is found again by its stored Oid, so the object belongs to this dialog's
            ' unit of work and not the caller's.
            DummyKarta = Uow.FindObjectByOid(Of tKarta)(ahs.KartaOid, False)
            ' This raises EditValueObjectChanged, which sets DummyKarta; UzBolLoad is still False,
            ' so the name stays as loaded.
            BSearchLookUpEditLinqKarta.EditValueObject = DummyKarta
        End If

    End Sub

    Private Function Validator() As Boolean
        If BSearchLookUpEditLinqKarta.EditValueObject Is Nothing Then
            Vystraha("Karta musí byť zadaná!")
            BSearchLookUpEditLinqKarta.Select()
            Return False
        End If
        ' Rejects an empty name even when the card lookup already filled it earlier.
        If (BTextEditNazov.EditValue.ToString).IsEmpty Then
            Vystraha("Názov musí byť zadaný!")
            BTextEditNazov.Select()
            Return False
        End If

        Return True

    End Function

    Private Sub Dotyk_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The order matters: InicializaciaDesign uses Uow and the bound lookup.
        InicializaciaData()
        InicializaciaDesign()
        UzBolLoad = True
    End Sub

#End Region

#Region " EVENTS "

    Private Sub BSearchLookUpEditLinqKarta_EditValueObjectChanged(sender As ObneDor.Fw.Win.bSearchLookUpEditBase, value As ObneDor.Fw.Data.XPObjectObneDor) Handles BSearchLookUpEditLinqKarta.EditValueObjectChanged

        ' Clearing the lookup passes Nothing, which fails this test, so DummyKarta keeps the old
        ' card; Validator still blocks OK because it checks EditValueObject.
        If TypeOf (value) Is tKarta Then
            DummyKarta = value
            If UzBolLoad Then
                ' After load, picking a card replaces any typed name with that card's catalog
                ' name.
                BTextEditNazov.EditValue = DummyKarta.Katalog.Nazov
            End If
        End If

    End Sub


    ''' <summary>
    ''' OK
    ''' </summary>
    Private Sub BSimpleButtonOK_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonOK.Click

        If Not Validator() Then Return

        Nazov = BTextEditNazov.EditValue.ToString
        ' EditValue is an Object, and the assignment converts it to Color.
        Farba = BColorPickEditFarba.EditValue
        Podklad = BColorPickEditPodklad.EditValue
        Obrazok = DummyObrazok
        Karta = DummyKarta

        ' Callers should read the output fields only when the result is OK.
        DialogResult = Windows.Forms.DialogResult.OK
        Close()

    End Sub

    ''' <summary>
    ''' Zruš
    ''' </summary>
    Private Sub BSimpleButtonZrusit_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonZrusit.Click

        ' Closing a modal form without a DialogResult makes it return Cancel.
        Close()

    End Sub

#Region " OBRAZOK "

    Private Sub BPictureEditObrazok_ContextButtonClick(sender As Object, e As DevExpress.Utils.ContextItemClickEventArgs) Handles BPictureEditObrazok.ContextButtonClick
        BPictureEditObrazok.LoadImage()
        If BPictureEditObrazok.Image Is Nothing Then Return
        ' The image is reduced to 128x128 before conversion, so the stored bytes hold the smaller
        ' image.
        BPictureEditObrazok.ZmensitVelkost(New Size(128, 128))
        DummyObrazok = Graficke.ImageToBytes(BPictureEditObrazok.Image)
    End Sub

    Private Sub BPictureEditObrazok_PopupMenuShowing(ByVal sender As Object, ByVal e As Events.PopupMenuShowingEventArgs) Handles BPictureEditObrazok.PopupMenuShowing
        If UzBolAddHandler Then Return

        For Each item As Utils.Menu.DXMenuItem In CType(e.PopupMenu, Utils.Menu.DXSubMenuItem).Items
            ' Because of Option Compare Text, this caption test ignores case.
            If item.Caption = "Delete" Then
                AddHandler item.Click, AddressOf BPictureEditObrazok_ClickNaDelete
            End If
            If item.Caption = "Paste" Then
                AddHandler item.Click, AddressOf BPictureEditObrazok_ClickNaPaste
            End If
        Next
        UzBolAddHandler = True
    End Sub

    Private Sub BPictureEditObrazok_ClickNaDelete(ByVal sender As Object, ByVal e As EventArgs)
        Dim item As Utils.Menu.DXMenuItem = TryCast(sender, Utils.Menu.DXMenuItem)
        If item IsNot Nothing Then
            ' Keeps the stored bytes in step with the cleared editor, so OK outputs Nothing for
            ' Obrazok.
            DummyObrazok = Nothing
        End If
    End Sub

    Private Sub BPictureEditObrazok_ClickNaPaste(ByVal sender As Object, ByVal e As EventArgs)
        Dim item As Utils.Menu.DXMenuItem = TryCast(sender, Utils.Menu.DXMenuItem)
        If item IsNot Nothing Then
            ' Reads the editor's current image; if there is none, the previous bytes are kept.
            If BPictureEditObrazok.Image Is Nothing Then Return
            BPictureEditObrazok.ZmensitVelkost(New Size(128, 128))
            DummyObrazok = Graficke.ImageToBytes(BPictureEditObrazok.Image)
        End If
    End Sub


#End Region

#End Region

End Class
