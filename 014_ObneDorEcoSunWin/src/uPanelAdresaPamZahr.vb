' A user control that edits one address object held in a named member of the form's edited object.
' InitProperties must run first: it stores the form, its unit of work, the member name and the
' shared address list, then binds the text fields and the state lookup to a one-item binding
' collection. Setting Adresa refills that collection, writes the address into the edited object's
' member, and for an organization locks the postal fields when the postal address is the billing
' one. New addresses come from a typed street, the new button or additions to the shared list, and
' removing the shown address from that list clears the selection.
Option Compare Text

Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Win.SpolFun
Imports ObneDor.Fw.Data.DataSpolFun

<DefaultBindingProperty("Adresa")>
Public Class uPanelAdresaPamZahr
    Inherits DevExpress.XtraEditors.XtraUserControl

    ''' <summary>
    ''' After each non-null assignment to Adresa this holds only that address, so the text and state
    ''' editors always show the current one.
    ''' </summary>
    Private ZoznamAdriesBind As XPCollectionSun(Of tAdresa)
    Private AplikaciaWin As AplikaciaWin
    Private Member As String
    Public Property ZobrazitSupisneOrientacne As Boolean = False
    Private EditUnitOfWork As UnitOfWorkSun
    Private EditForm As _frmEditDetail
    Private WithEvents ZoznamAdries As XPCollectionSun
    Private _Adresa As tAdresa
    Public Property Adresa As tAdresa
        Get
            Return _Adresa
        End Get
        Set(value As tAdresa)
            _Adresa = value
            ' Assigning Nothing leaves the binding collection and the edited object's member
            ' unchanged, so the editors keep showing the previous address.
            If _Adresa IsNot Nothing Then
                ZoznamAdriesBind.RemoveAll()
                ZoznamAdriesBind.Add(_Adresa)
                ' Uses EditForm and ZoznamAdriesBind, so a non-null value can only be set after
                ' InitProperties has filled them.
                EditForm.EditObject.SetMemberValue(Member, _Adresa)
                EnableDisableOrganizaciaPostova
            End If
        End Set
    End Property

    Private Sub EnableDisableOrganizaciaPostova
        ' Acts only for an organization edited through the "PostovaAdresa" member; in other cases
        ' the editors keep their current read-only state.
        If TypeOf EditForm.EditObject Is tOrganizacia then
            Dim lOrg As tOrganizacia = DirectCast(EditForm.EditObject,tOrganizacia)
            If Member = "PostovaAdresa" then
                ' This is a reference comparison, so the fields lock only when both members point
                ' to the same address object, not when two addresses hold equal values.
                If lOrg.PostovaAdresa Is lOrg.FakturacnaAdresa Then
                    NastavEnabled(False)
                Else
                    NastavEnabled(True)
                End If
            End If
        End If
    End Sub

    Private Sub NastavEnabled(enabled As Boolean)

        If enabled Then
            txtUlica.ToolTip = String.Empty
        Else
            txtUlica.ToolTip = "Poštová adresa je zhodná s fakturačnou adresou. Ak chcete zadať inú ako fakturačnú adresu, vyberte ju zo zoznamu alebo vytvorte novú adresu."
        End If

        ' Only the street, orientation number, state and edit button follow the flag; town, postal
        ' code and region stay editable.
        txtUlica.ReadOnly = Not enabled
        txtCisloOrientacne.ReadOnly = Not Enabled
        lkpStat.ReadOnly = Not Enabled
        btnOprava.Enabled = Enabled
    End Sub

    Public Sub InitProperties(lEditForm As _frmEditDetail, Zoznam As XPCollectionSun, lMember As String)
        ' In the designer there is no form to read from, so the control stays unbound.
        If Systemove.IsDesignMode Then Return

        EditForm = lEditForm
        EditUnitOfWork = EditForm.EditUnitOfWork
        AplikaciaWin = EditForm.AplikaciaWin
        Member = lMember
        ZoznamAdries = Zoznam
        ZoznamAdriesBind = New XPCollectionSun(Of tAdresa)(EditUnitOfWork, False)
        ' Assigned before the bindings are made, so the binding collection already holds the
        ' current address when the editors attach to it.
        Adresa = TryCast(EditForm.EditObject.GetMemberValue(Member), tAdresa)


        btnNovy.ToolTip = My.Resources.Nová_adresa_F5
        btnOprava.ToolTip = My.Resources.Formulár_adresy_F6

        BindXpoTextEdit(txtUlica, "Ulica", ZoznamAdriesBind, Adresa, False)
        txtUlica.Properties.NullValuePrompt = My.Resources.Ulica
        BindXpoTextEdit(txtCisloOrientacne, "Orientacne", ZoznamAdriesBind, Adresa, False)
        BindXpoTextEdit(txtMesto, "Mesto", ZoznamAdriesBind, Adresa, False)
        BindXpoTextEdit(txtZIP, "PSC", ZoznamAdriesBind, Adresa, False)
        BindXpoTextEdit(txtRegion, "Okres", ZoznamAdriesBind, Adresa, False)

        ' Unlike the text fields, this lookup lists the whole shared collection and shows each
        ' entry by its full address text.
        BindXpoLookup(lkpAdresy, "CelaAdresa", Zoznam, Nothing, {"CelaAdresa"}, Adresa, 0)
        lkpAdresy.ToolTip = My.Resources.Výber_adresy
        BindXpoLookupView(lkpStat, "Stat", GetView(Of tStat)(EditUnitOfWork, Nothing, Nothing), "Stat!", {"Stat"}, ZoznamAdriesBind, 0, -1, "EditValueObject")
        lkpStat.Properties.NullValuePrompt = My.Resources.Štát
    End Sub

    Private Sub txtUlica_Validated(sender As Object, e As EventArgs) Handles txtUlica.Validated
        ' Typing a street while no address is selected creates a new address. The text is saved
        ' first because PridajAdresu swaps the bound object under the editor.
        If MaHodnotu(txtUlica.EditValue) And Adresa Is Nothing Then
            Dim MenoUl As String = txtUlica.EditValue.ToString
            PridajAdresu()
            Adresa.Ulica = MenoUl
        End If
    End Sub

    Private Sub lkpAdresy_EditValueChanged(sender As Object, e As EventArgs) Handles lkpAdresy.EditValueChanged
        If MaHodnotu(lkpAdresy.EditValue) Then
            ' Clearing the lookup keeps the current address rather than setting it to Nothing.
            Adresa = DirectCast(lkpAdresy.EditValue, tAdresa)
        End If
    End Sub

    Private Sub btnNovy_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnNovy.ButtonClick
        PridajAdresu()
    End Sub

    Private Sub btnOprava_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnOprava.ButtonClick
        Dim EditParametre As New EditDetailParametre With {
            .AplikaciaWin = AplikaciaWin,
            .EditMod = EditMod.OpravitZaznam,
            .EditObject = Adresa,
            .EditObjectType = GetType(tAdresa),
            .ParentObject = EditForm.EditObject
        }
        Dim EditAdresa As New EditAdresa(EditParametre)
        EditAdresa.ShowDialog()
    End Sub

    Private Sub PridajAdresu()
        Dim Adr As New tAdresa(EditUnitOfWork)
        ZoznamAdriesBind.Add(Adr)
        ' This raises CollectionChanged, which sets Adresa only when none is selected. The next
        ' line then sets it in every case.
        ZoznamAdries.Add(Adr)
        Adresa = Adr
    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        ' Shows an empty state lookup as blank instead of the editor's default null text.
        lkpStat.Properties.NullText = String.Empty
    End Sub

    Private Sub txtCisloSupisne_EditValueChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub ZoznamAdries_CollectionChanged(sender As Object, e As XPCollectionChangedEventArgs) Handles ZoznamAdries.CollectionChanged
        If e.CollectionChangedType = XPCollectionChangedType.AfterAdd Then
            ' When an address is added while the control shows none, that new address becomes the
            ' current one.
            If Adresa Is Nothing Then Adresa = DirectCast(e.ChangedObject, tAdresa)
        ElseIf e.CollectionChangedType = XPCollectionChangedType.AfterRemove Then
            ' The setter ignores Nothing, so the editors and the member keep the removed address
            ' even though the selection is cleared.
            If Adresa Is DirectCast(e.ChangedObject, tAdresa) Then Adresa = Nothing
        End If
    End Sub
End Class
