' A dialog for picking a customer card for a shop sales document, either by typing a card number
' or by choosing from a search lookup. The constructor keeps the document and uses its session as
' the unit of work, so cards are loaded in the same session as the document. Load binds the
' lookup, and leaving the number box sets the lookup, whose change handler shows the customer and
' clears the box. OK copies the lookup value into ZakaznickaKarta and returns DialogResult.OK,
' while Escape and Cancel only close.
Option Strict On
Option Explicit On
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel
Public Class ShopPredajZakaznickaKarta
    Inherits bXtraFormEcoSun
    Public EditObject As tDokladFenrevelShop
    Private ReadOnly Uow As UnitOfWorkEcoSun
    Public ReadOnly Property ZakaznickaKarta As tZakaznickaKarta

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal pAplikaciaWin As AplikaciaWin, ByVal pParentForm As Form, pDoklad As tDokladFenrevelShop)
        MyBase.New(pAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Icon = pParentForm.Icon
        Me.EditObject = pDoklad
        ' CType throws if the document's session is not a UnitOfWorkEcoSun.
        Me.Uow = CType(EditObject.Session, UnitOfWorkEcoSun)
    End Sub

    Private Sub InitProperties()
        ' The lookup lists only cards whose Neplatna is False and shows Cislo, the person's full
        ' name and the organization name as columns.
        SpolFun.BindSearchLookUpEdit(BSearchLookUpEditXnoZakaznickaKarta, "CisloOsobaOrganizacia", New XPServerCollectionSourceSun(Me.Uow, GetType(tZakaznickaKarta), CriteriaOperator.Parse("Neplatna = ?", False), False),
                                     String.Format("{0}!", "ZakaznickaKarta"), New String() {"Cislo", "Osoba.CeleMeno", "Organizacia.Nazov"}, EditObject, 0, "")

    End Sub

    Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)
        SpolFun.DebugPrint("VýberZákazníckejKarty ESC")
        VyprazdnitBuffer = True
        Me.Close()
    End Sub

    'Ignorovanie ESC
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean = False
        Select Case keyData
            Case Keys.Escape
                BoloStlaceneEsc(VyprazdnitBuffer)
        End Select
        ' After Escape closes the form, the message is replaced with an empty one before the base
        ' call, so the key is not processed further. Other keys, such as the arrows, reach the
        ' base unchanged.
        If (VyprazdnitBuffer) Then
            msg = New Message()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData) 'nedochadza k obchadzaniu pre strelky vpravo/vlavo atd..
    End Function

    Private Sub ShopPredajZakaznickaKarta_Load(sender As Object, e As EventArgs) Handles Me.Load
        InitProperties()
    End Sub

    Private Sub BTextEditCislo_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles BTextEditCislo.Validated
        Dim Karta As tZakaznickaKarta = Nothing
        Dim hodnota As String
        If DataSpolFun.MaHodnotu(BTextEditCislo.EditValue) = True Then
            hodnota = BTextEditCislo.EditValue.ToString
            ' For an input of "123", this finds the card with Cislo "123" and Neplatna False. If
            ' there is no match, Nothing clears the lookup selection, and focus moves to OK only
            ' on a match.
            Karta = CType(Me.Uow.FindObject(GetType(tZakaznickaKarta),
                                  CriteriaOperator.Parse("(Cislo = ?) And (Neplatna = ?)", hodnota, False)), tZakaznickaKarta)
            BSearchLookUpEditXnoZakaznickaKarta.EditValue = Karta
            If Karta IsNot Nothing Then
                cmdOK.Select()
            End If
        End If

    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
        If DataSpolFun.MaHodnotu(BSearchLookUpEditXnoZakaznickaKarta.EditValue) = True Then
            Me._ZakaznickaKarta = CType(BSearchLookUpEditXnoZakaznickaKarta.EditValue, tZakaznickaKarta)
        Else
            ' OK still returns DialogResult.OK when nothing is chosen, so the caller must check
            ' ZakaznickaKarta for Nothing.
            Me._ZakaznickaKarta = Nothing
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdZrusit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdZrusit.Click
        ' DialogResult is not set to OK here, which lets the caller tell a cancel from a confirmed
        ' choice.
        Me.Close()
    End Sub

    Private Sub BGridLookUpEditXnoZakaznickaKarta_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BSearchLookUpEditXnoZakaznickaKarta.EditValueChanged
        Dim karta As tZakaznickaKarta = Nothing
        If DataSpolFun.MaHodnotu(Me.BSearchLookUpEditXnoZakaznickaKarta.EditValue) = True Then
            karta = CType(Me.BSearchLookUpEditXnoZakaznickaKarta.EditValue, tZakaznickaKarta)
        End If
        If (karta IsNot Nothing) Then
            BTextEditZakaznik.EditValue = karta.OsobaOrganizacia
        Else
            BTextEditZakaznik.EditValue = String.Empty
        End If
        ' The number box is cleared on every selection change, including one made by the number
        ' search, so a typed number does not linger next to a different card.
        BTextEditCislo.EditValue = String.Empty
    End Sub

    Private Sub pbLayoutControlHlavne_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles bLayoutControlMain.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
