' Lets a document (tDoklad) pick its person, that person's mobile and e-mail, and a role, through
' DevExpress lookups bound to the document's unit of work. InitProperties must run first: it
' stores the form, the document and the person list, rebinds the lookups and fills the number
' lists. A person can be chosen by editing the lookup, by validating it, or by the list adding or
' removing a person. Each of these goes through the Osoba property, which moves the list's current
' position and writes the person to the document. When no person is chosen, the number lookups use
' one-item lists holding the document's own mobile and mail.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports System.Windows.Forms

Public Class uPanelDokladOsoba

    ''' <summary>
    ''' Signature used to defer NastavKomunikacneZoznamy through BeginInvoke from the Osoba setter.
    ''' </summary>
    Public Delegate Sub DlgAktualizujZoznamy()
    ''' <summary>
    ''' Fallback sources for the phone and mail lookups, each holding only the document's current
    ''' value, used while no person is selected.
    ''' </summary>
    Dim Mobil, Mail As XPCollectionSun ' Kvoli uvolneniu Rcp
    Dim EditForm As _frmEditDetail 'Kvoli uvolneniu Rcp
    Dim Doklad As tDoklad   'Kvoli uvolneniu Rcp

    ''' <summary>
    ''' Does nothing for a null document. Doklad and ZoznamOsob are assigned before Osoba because
    ''' its setter writes to the document and positions the person list.
    ''' </summary>
    Public Sub InitProperties(lEditForm As _frmEditDetail, lDoklad As tDoklad, Zoznam As XPCollectionSun)
        If lDoklad Is Nothing Then Exit Sub
        ' Clearing first keeps bindings and columns from an earlier call from stacking up when the
        ' panel is reused.
        ClearBindings()
        EditForm = lEditForm
        Doklad = lDoklad
        ZoznamOsob = Zoznam
        Osoba = Doklad.Osoba

        Mobil = New XPCollectionSun(Doklad.Uow, GetType(tKomunikacneCislo))
        Mobil.Add(Doklad.Mobil)
        Mail = New XPCollectionSun(Doklad.Uow, GetType(tKomunikacneCislo))
        Mail.Add(Doklad.DokladMail)

        SpolFun.BindXpoLookup(lkpOsoba, "CeleMeno", ZoznamOsob, "Osoba!", {"CeleMeno"}, Doklad)
        lkpOsoba.InitProperties(lDoklad.Uow)

        SpolFun.BindXpoLookup(lkpTelefon, "Cislo", Nothing, "Mobil!", {"Cislo", "Popis"}, Doklad)
        lkpTelefon.InitProperties(lDoklad.Uow, eTypCisla.Mobil)
        SpolFun.BindXpoLookup(lkpMail, "Cislo", Nothing, "DokladMail!", {"Cislo", "Popis"}, Doklad)
        lkpMail.InitProperties(lDoklad.Uow, eTypCisla.Mail)

        SpolFun.BindXpoLookupView(lkpZaradenie, "Funkcia", DataSpolFun.GetView(Of tZaradenieOsoby)(lDoklad.Uow), "Zaradenie!", {"Funkcia"}, ZoznamOsob, 0, -1, "EditValueObject")
        lkpZaradenie.Properties.NullValuePrompt = My.Resources.Zaradenie
        ' Called directly because the setter only schedules a refresh once the form is loaded, and
        ' Mobil and Mail did not exist yet when Osoba was set above.
        NastavKomunikacneZoznamy()
    End Sub

    Private Sub ClearBindings()
        lkpOsoba.DataBindings.Clear()
        lkpOsoba.Properties.Columns.Clear()
        lkpTelefon.DataBindings.Clear()
        lkpTelefon.Properties.Columns.Clear()
        lkpTelefon.EditValue = Nothing
        lkpMail.DataBindings.Clear()
        lkpMail.Properties.Columns.Clear()
        lkpMail.EditValue = Nothing
        lkpZaradenie.DataBindings.Clear()
        lkpZaradenie.Properties.Columns.Clear()
        lkpZaradenie.EditValue = Nothing
    End Sub

    Private _Osoba As tOsoba
    Public Property Osoba() As tOsoba
        Get
            Return _Osoba
        End Get
        Set(ByVal value As tOsoba)
            _Osoba = value
            ' Setting Nothing leaves the document's person, the list position and the lookups
            ' unchanged.
            If _Osoba IsNot Nothing Then
                DirectCast(BindingContext.Item(ZoznamOsob), CurrencyManager).Position = ZoznamOsob.IndexOf(_Osoba)
                Doklad.Osoba = _Osoba
                If (EditForm?.Loaded).GetValueOrDefault Then
                    BeginInvoke(New DlgAktualizujZoznamy(AddressOf NastavKomunikacneZoznamy))
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' A selected person supplies their own mobile and mail lists, otherwise the one-item fallbacks
    ''' are used.
    ''' </summary>
    Private Sub NastavKomunikacneZoznamy()
        lkpTelefon.Properties.DataSource = If(_Osoba IsNot Nothing, _Osoba.Mobily, Mobil)
        lkpTelefon.ParentObject = Doklad
        lkpMail.Properties.DataSource = If(_Osoba IsNot Nothing, _Osoba.Maily, Mail)
        lkpMail.ParentObject = Doklad
        lkpOsoba.ParentObject = Doklad
    End Sub

    Private Sub lkpOsoba_Validated(sender As Object, e As EventArgs) Handles lkpOsoba.Validated
        If MaHodnotu(lkpOsoba.EditValue) Then
            Osoba = DirectCast(lkpOsoba.EditValue, tOsoba)
            NastavKomunikacneZoznamy()
        End If
    End Sub

    Private Sub lkpOsoba_EditValueChanged(sender As Object, e As EventArgs) Handles lkpOsoba.EditValueChanged
        If MaHodnotu(lkpOsoba.EditValue) Then
            Osoba = DirectCast(lkpOsoba.EditValue, tOsoba)
            ' Only while editing an existing record are the document's empty contact fields filled
            ' from the chosen person.
            If (EditForm?.EditMod = EditMod.UpravaZaznamu).GetValueOrDefault Then
                'Ak sa jedna prepojene Osoby  agenda => Docasne v tomto mieste dame
                If Doklad IsNot Nothing Then
                    If Doklad.DokladMail Is Nothing AndAlso Osoba.Mail IsNot Nothing Then Doklad.DokladMail = Osoba.Mail
                    If Doklad.Mobil Is Nothing AndAlso (Osoba.Mobil IsNot Nothing OrElse Osoba.Telefon IsNot Nothing) Then
                        Doklad.DokladMail = Osoba.Mail
                        ' Mobile is preferred, so a person with no Mobil but a Telefon gives the
                        ' document that Telefon.
                        Doklad.Mobil = If(Osoba.Mobil, Osoba.Telefon)
                    End If
                End If
            End If
            NastavKomunikacneZoznamy()
        End If
    End Sub

    Private Sub lkpOsoba_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles lkpOsoba.ButtonClick
        ' Pressing the new-object button empties the number lookups and the role.
        If e.Button Is lkpOsoba.NewObjectButton Then
            lkpTelefon.Properties.DataSource = Nothing
            lkpMail.Properties.DataSource = Nothing
            lkpZaradenie.EditValue = Nothing
        End If
    End Sub

    Private Sub lkpZaradenie_EditValueObjectChanged(sender As bLookUpEditBase, value As XPObjectObneDor) Handles lkpZaradenie.EditValueObjectChanged
        If Not String.IsNullOrEmpty(TryCast(sender.EditValueObject, tZaradenieOsoby)?.Funkcia) Then
            ' When the chosen role has a function name but the editor shows no text, the role view
            ' is reloaded.
            If String.IsNullOrEmpty(lkpZaradenie.Text) Then TryCast(lkpZaradenie.Properties.DataSource, XPView).Reload()
        End If
    End Sub

    Public WithEvents ZoznamOsob As XPCollectionSun

    ''' <summary>
    ''' Keeps the selection in step with the person list: the first added person is selected when
    ''' none is, and removing the selected person clears the selection.
    ''' </summary>
    Private Sub ZoznamAdries_CollectionChanged(sender As Object, e As XPCollectionChangedEventArgs) Handles ZoznamOsob.CollectionChanged
        Select Case e.CollectionChangedType
            Case XPCollectionChangedType.AfterAdd
                If Osoba Is Nothing Then Osoba = DirectCast(e.ChangedObject, tOsoba)
            Case XPCollectionChangedType.AfterRemove
                If Osoba Is DirectCast(e.ChangedObject, tOsoba) Then Osoba = Nothing
        End Select
    End Sub

    Private Sub lkpOsoba_CustomDisplayText(sender As Object, e As DevExpress.XtraEditors.Controls.CustomDisplayTextEventArgs) Handles lkpOsoba.CustomDisplayText
        ' Shows the selected person's full name as the editor's text.
        If MaHodnotu(lkpOsoba.EditValue) Then e.DisplayText = DirectCast(lkpOsoba.EditValue, tOsoba).CeleMeno
    End Sub
End Class
