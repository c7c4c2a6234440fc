' A user control for picking a person from a shared list and editing that person's phone, mail and
' position through lookup editors. InitProperties must run first: it stores the edit form, its
' unit of work and the member name, binds the person lookup to that member of the form's edited
' object, and binds the other lookups to ZoznamOsob's current item. Assigning Osoba moves the list
' position, writes the person into the edited object and refreshes the phone and mail sources.
' Lookup changes and list add or remove events all route back through that property.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Public Class uPanelOsoba
    Inherits DevExpress.XtraEditors.XtraUserControl
    Private EditUnitOfWork As UnitOfWorkSun
    Private EditForm As Fw.Win._frmEditDetail
    Private AplikaciaWin As Fw.Win.AplikaciaWin

    Private Member As String
    Private PanelCisla As uPanelCisla
    ''' <summary>
    ''' Backing field for Osoba; Nothing here makes the phone, mail and position lookups read-only.
    ''' </summary>
    Private _Osoba As tOsoba

    Public WithEvents ZoznamOsob As XPCollectionSun
    Public Delegate Sub DlgAktualizujZoznamy()
    Public Property Osoba As tOsoba
        Get
            Return _Osoba
        End Get
        Set(value As tOsoba)
            ' Assigning Nothing only clears the field; the list position, the edited object's
            ' member and the lookups keep their previous state.
            _Osoba = value
            If Not _Osoba Is Nothing Then
                ' The phone, mail and position lookups are bound to ZoznamOsob's current item, so
                ' moving the position makes them show this person's values.
                BindingContext(ZoznamOsob).Position = ZoznamOsob.IndexOf(_Osoba)
                EditForm.EditObject.SetMemberValue(Member, _Osoba)
                ' Before the form has loaded, InitProperties does this refresh itself; afterwards
                ' it is posted with BeginInvoke and runs once the current event handling finishes.
                If EditForm.Loaded Then BeginInvoke(New DlgAktualizujZoznamy(AddressOf NastavKomunikacneZoznamy))
            End If
        End Set
    End Property
    ''' <summary>
    ''' Passes the current person's Mobily and Maily collections, and the person as ParentObject, to
    ''' the phone and mail lookups, then refreshes the number panel if one was given.
    ''' </summary>
    Private Sub NastavKomunikacneZoznamy()
        Me.lkpTelefon.Properties.DataSource = _Osoba?.Mobily
        Me.lkpTelefon.ParentObject = _Osoba

        Me.lkpMail.Properties.DataSource = _Osoba?.Maily
        Me.lkpMail.ParentObject = _Osoba
        PanelCisla?.NastavKomunikacneZoznamy()

        Me.lkpTelefon.ReadOnly = Osoba Is Nothing
        Me.lkpMail.ReadOnly = Osoba Is Nothing
        Me.lkpZaradenie.ReadOnly = Osoba Is Nothing
    End Sub

    Public Sub InitProperties(lEditForm As Fw.Win._frmEditDetail, Zoznam As XPCollectionSun, lMember As String, lPanelCisla As uPanelCisla)
        ' Clearing first lets InitProperties be called again without duplicate bindings or
        ' columns.
        ClearBindings()

        EditForm = lEditForm
        EditUnitOfWork = EditForm.EditUnitOfWork
        AplikaciaWin = EditForm.AplikaciaWin

        ZoznamOsob = Zoznam
        Member = lMember
        PanelCisla = lPanelCisla

        ' Setting Osoba before binding means the list position and the edited object already hold
        ' the person when the lookups bind to them.
        Osoba = TryCast(EditForm.EditObject.GetMemberValue(Member), tOsoba)
        SpolFun.BindXpoLookup(lkpOsoba, NameOf(tOsoba.CeleMeno), ZoznamOsob, Member + "!", {NameOf(tOsoba.CeleMeno)}, EditForm.EditObject, 0)
        CType(lkpOsoba.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = My.Resources.Meno_Priezvisko
        lkpOsoba.InitProperties(EditUnitOfWork)

        ' The source is Nothing here; NastavKomunikacneZoznamy later supplies the person's
        ' collection.
        SpolFun.BindXpoLookup(lkpTelefon, NameOf(tKomunikacneCislo.Cislo), Nothing, "Mobil!", {NameOf(tKomunikacneCislo.Cislo), NameOf(tKomunikacneCislo.Popis)}, ZoznamOsob, 0)
        lkpTelefon.InitProperties(EditUnitOfWork, eTypCisla.Mobil)
        SpolFun.BindXpoLookup(lkpMail, NameOf(tKomunikacneCislo.Cislo), Nothing, "Mail!", {NameOf(tKomunikacneCislo.Cislo), NameOf(tKomunikacneCislo.Popis)}, ZoznamOsob, 0)
        lkpMail.InitProperties(EditUnitOfWork, eTypCisla.Mail)

        ' The position lookup lists all tZaradenieOsoby objects through a view over the unit of
        ' work and binds through EditValueObject.
        SpolFun.BindXpoLookupView(lkpZaradenie, NameOf(tZaradenieOsoby.Funkcia), DataSpolFun.GetView(Of tZaradenieOsoby)(EditUnitOfWork, Nothing, Nothing), _
                                  "Zaradenie!", {NameOf(tZaradenieOsoby.Funkcia)}, ZoznamOsob, 0, -1, "EditValueObject")
        CType(lkpZaradenie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).NullValuePrompt = My.Resources.Zaradenie

        NastavKomunikacneZoznamy()

    End Sub
    Private Sub ClearBindings()
        Me.lkpOsoba.DataBindings.Clear()
        Me.lkpOsoba.Properties.Columns.Clear()
        Me.lkpTelefon.DataBindings.Clear()
        Me.lkpTelefon.Properties.Columns.Clear()
        Me.lkpTelefon.EditValue = Nothing
        Me.lkpMail.DataBindings.Clear()
        Me.lkpMail.Properties.Columns.Clear()
        Me.lkpMail.EditValue = Nothing
        Me.lkpZaradenie.DataBindings.Clear()
        Me.lkpZaradenie.Properties.Columns.Clear()
        Me.lkpZaradenie.EditValue = Nothing
    End Sub
    Private Sub lkpOsoba_Validated(sender As Object, e As EventArgs) Handles lkpOsoba.Validated
        ' Validated and EditValueChanged both push a non-empty selection into Osoba; an empty
        ' value keeps the current person.
        If DataSpolFun.MaHodnotu(lkpOsoba.EditValue) Then
            Osoba = lkpOsoba.EditValue
        End If

    End Sub
    Private Sub lkpOsoba_EditValueChanged(sender As Object, e As EventArgs) Handles lkpOsoba.EditValueChanged
        If DataSpolFun.MaHodnotu(lkpOsoba.EditValue) Then
            Osoba = lkpOsoba.EditValue
            NastavKomunikacneZoznamy()
        End If
    End Sub

    Private Sub lkpOsoba_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles lkpOsoba.ButtonClick
        ' Clears the previous person's phone and mail sources and position, so they do not show
        ' against a new person.
        If e.Button Is lkpOsoba.NewObjectButton Then
            Me.lkpTelefon.Properties.DataSource = Nothing
            Me.lkpMail.Properties.DataSource = Nothing
            Me.lkpZaradenie.EditValue = Nothing
        End If
    End Sub

    Private Sub lkpZaradenie_EditValueChanged(sender As Object, e As EventArgs) Handles lkpZaradenie.EditValueChanged

    End Sub
    Private Sub lkpZaradenie_EditValueObjectChanged(sender As Fw.Win.bLookUpEditBase, value As XPObjectObneDor) Handles lkpZaradenie.EditValueObjectChanged
        ' Reloading rereads the view's rows when the chosen object has a Funkcia but the editor
        ' shows no text.
        If DataSpolFun.MaHodnotu(CType(sender.EditValueObject, tZaradenieOsoby)?.Funkcia) Then
            If Not DataSpolFun.MaHodnotu(lkpZaradenie.Text) Then
                CType(Me.lkpZaradenie.Properties.DataSource, DevExpress.Xpo.XPView).Reload()
            End If
        End If
    End Sub

    Private Sub lkpTelefon_EditValueChanged(sender As Object, e As EventArgs) Handles lkpTelefon.EditValueChanged
        ' Refreshes the lookup sources and the number panel after a phone or mail change.
        NastavKomunikacneZoznamy()
    End Sub

    Private Sub lkpMail_EditValueChanged(sender As Object, e As EventArgs) Handles lkpMail.EditValueChanged
        NastavKomunikacneZoznamy()
    End Sub

    Private Sub ZoznamAdries_CollectionChanged(sender As Object, e As XPCollectionChangedEventArgs) Handles ZoznamOsob.CollectionChanged
        ' The first person added while none is selected becomes current; removing the current
        ' person clears the selection.
        If e.CollectionChangedType = XPCollectionChangedType.AfterAdd Then
            If Osoba Is Nothing Then Osoba = e.ChangedObject
        ElseIf e.CollectionChangedType = XPCollectionChangedType.AfterRemove Then
            If Osoba Is e.ChangedObject Then Osoba = Nothing
        End If
    End Sub

End Class
