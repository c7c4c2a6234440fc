' Option Compare Text makes this file's string comparisons, including the Select Case on property
' names, ignore case. The code drives the edit form for a tOsoba object. On load it hides some
' layout items and sets the certificate area from OsobaJeSkolena. It also takes an organisation
' and a prevadzka from whichever helper object the form was opened with, then locks those lookups.
' Contact changes on the edited object are added to the matching lookup's XPCollection, and child
' number forms get a preset, locked type. Choosing an organisation refilters the prevadzka lookup
' and rebuilds the caption, and the Kod field is normalised on validation.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditOsoba
    Inherits ObneDor.Fw.Win._frmEditDetail

#Region "Pomocne objekty"

#Region "PodlaTypuObjektu"

    ''' <summary>
    ''' Runs after a property of EditObject changes. The new value is added to the XPCollection
    ''' behind the matching lookup, so the object just assigned appears in that lookup's list and
    ''' can be shown and selected.
    ''' </summary>
    Private Sub EditObject_PoZmeneHodnotyEditObject(sender As XPObjectObneDor, propertyName As String,
                                                    oldValue As Object, newValue As Object) Handles _
        EditObject.PoZmeneHodnotyEditObject
        Select Case propertyName
            Case tOsoba.Fields.Telefon.PropertyName
                ' The four contact lookups are skipped while their data source is still Nothing,
                ' so the DirectCast and Add never run on an empty source.
                If BLookUpEditXnoTelefon.Properties.DataSource IsNot Nothing Then
                    DirectCast(BLookUpEditXnoTelefon.Properties.DataSource, XPCollection).Add(newValue)
                End If
            Case tOsoba.Fields.Mobil.PropertyName
                If BLookUpEditXnoMobil.Properties.DataSource IsNot Nothing Then
                    DirectCast(BLookUpEditXnoMobil.Properties.DataSource, XPCollection).Add(newValue)
                End If
            Case tOsoba.Fields.Mail.PropertyName
                If BLookUpEditXnoMail.Properties.DataSource IsNot Nothing Then
                    DirectCast(BLookUpEditXnoMail.Properties.DataSource, XPCollection).Add(newValue)
                End If
            Case tOsoba.Fields.Fax.PropertyName
                If BLookUpEditXnoFax.Properties.DataSource IsNot Nothing Then
                    DirectCast(BLookUpEditXnoFax.Properties.DataSource, XPCollection).Add(newValue)
                End If
            Case tOsoba.Fields.PostovaAdresa.PropertyName
                DirectCast(BLookUpEditXnoAdresa.Properties.DataSource, XPCollection).Add(newValue)
            ' These two properties are matched by literal names rather than by tOsoba.Fields
            ' constants, so renaming the properties would silently stop these cases from matching.
            Case "PrechodnaAdresa"
                DirectCast(BLookUpEditXnoPrechPobyt.Properties.DataSource, XPCollection).Add(newValue)
            Case "MiestoPodnikania"
                DirectCast(BLookUpEditXnoMiestoPodnikania.Properties.DataSource, XPCollection).Add(newValue)
        End Select
    End Sub

#End Region

#End Region

#Region "Init"

    Private Sub EditOsoba_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' All runtime setup is skipped in the designer, where application data and the edit unit
        ' of work are not available.
        If Not Systemove.IsDesignMode Then
            LoadInitControls()

            ' Skryte polozky v layoute
            SkryLayoutItem(BGridLookUpEditXnoPrevadzka, LayoutControlItem10)
            SkryLayoutItem(BLookUpEditXnoTelefon, LayoutControlItemTelefon)
            SkryLayoutItem(BLookUpEditXnoMobil, LayoutControlItemMobil)
            SkryLayoutItem(BLookUpEditXnoMail, LayoutControlItemMail)
            SkryLayoutItem(BLookUpEditXnoFax, LayoutControlItemFax)

            ' Sets the certificate area's first visibility from the stored flag. Later toggles
            ' come through BCheckEditOsobaJeSkolena_CheckedChanged.
            PovolenieOsvedcenia(EditObjectOsoba.OsobaJeSkolena)

            ' The whole PracovneZaradenia group is hidden only when the current user has
            ' ZiadnyPristup for that key. Any other access level leaves it as designed.
            If AplikaciaData.AktualnyUzivatel.Pristup("PracovneZaradenia") =
               ePristup.ZiadnyPristup Then
                LayoutControlGroupPracovnezaradenia.Visibility = LayoutVisibility.Never
            End If

            Dim lOrganizacia As tOrganizacia = Nothing
            Dim lPrevadzka As tPrevadzka = Nothing

            ' The first helper object that is not Nothing wins, in this order: Organizacia,
            ' Prevadzka, OO, Praca, Skolenie. Its organisation is fetched again by Oid through
            ' EditUnitOfWork, so the reference assigned below comes from the form's own session.
            If lPomocnyObjektOrganizacia IsNot Nothing Then
                lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?",
                                   lPomocnyObjektOrganizacia.Oid))
            ElseIf lPomocnyObjektPrevadzka IsNot Nothing Then
                lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?",
                                   lPomocnyObjektPrevadzka.Organizacia?.Oid))
            ElseIf lPomocnyObjektOO IsNot Nothing Then
                lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?",
                                   lPomocnyObjektOO.Organizacia?.Oid))
            ElseIf lPomocnyObjektPraca IsNot Nothing Then
                lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?",
                                   lPomocnyObjektPraca.Organizacia?.Oid))
            ElseIf lPomocnyObjektSkolenie IsNot Nothing Then
                lOrganizacia = EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?",
                                   lPomocnyObjektSkolenie.Organizacia?.Oid))
            End If

            ' Once an organisation is taken from the calling context, its lookup is disabled so
            ' the user cannot change it.
            If lOrganizacia IsNot Nothing Then
                EditObjectOsoba.Organizacia = lOrganizacia

                If (EditObjectOsoba.Organizacia IsNot Nothing) Then
                    BGridLookUpEditOrganizacia.Enabled = False
                End If
            End If

            ' Same first-match lookup for the prevadzka, in this order: the Prevadzka helper
            ' itself, then Praca, then Skolenie. The Organizacia and OO helpers never supply a
            ' prevadzka.
            If lPomocnyObjektPrevadzka IsNot Nothing Then
                lPrevadzka = EditUnitOfWork.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Oid = ?",
                                 lPomocnyObjektPrevadzka.Oid))
            ElseIf lPomocnyObjektPraca IsNot Nothing Then
                lPrevadzka = EditUnitOfWork.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Oid = ?",
                                 lPomocnyObjektPraca.Prevadzka?.Oid))
            ElseIf lPomocnyObjektSkolenie IsNot Nothing Then
                lPrevadzka = EditUnitOfWork.FindObject(Of tPrevadzka)(CriteriaOperator.Parse("Oid = ?",
                                 lPomocnyObjektSkolenie.Prevadzka?.Oid))
            End If

            If lPrevadzka IsNot Nothing Then
                EditObjectOsoba.Prevadzka = lPrevadzka

                If (EditObjectOsoba.Prevadzka IsNot Nothing) Then
                    BGridLookUpEditXnoPrevadzka.Enabled = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' When either the Pravnik or Bukna flag is set, two captions are reworded through
    ''' DajTextPravnik and two extra name items are made visible. Focus then goes to the title
    ''' lookup.
    ''' </summary>
    Public Sub LoadInitControls()

        If AplikaciaData.SpolocneAppData.Pravnik Or AplikaciaData.SpolocneAppData.Bukna Then
            LayoutControlItem20.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(LayoutControlItem20.Text, EcoSun.Data.Konstanty.STR_Klient)
            GroupHlavna.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(GroupHlavna.Text, EcoSun.Data.Konstanty.STR_Kontakt)

            LayoutControlItemPriezZaSlobodna.Visibility = LayoutVisibility.Always
            LayoutControlItemMenoZaSlobodna.Visibility = LayoutVisibility.Always

        End If

        BLookUpTitul.Select()

    End Sub

#Region "BLookUpEditXnoTelefon"

    ''' <summary>
    ''' For a new number only, the type is preset to the tTypCisla whose TypID equals
    ''' eTypCisla.Telefón. An existing number keeps its stored type. In both cases the type lookup
    ''' is locked. The DirectCast assumes the child form is an EditCislo. The Mobil, Mail and Fax
    ''' handlers below follow the same pattern with their own eTypCisla value.
    ''' </summary>
    Private Sub BLookUpEditXnoTelefon_BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Handles _
        BLookUpEditXnoTelefon.BeforeEditFormShowDialog

        If EditForm.EditMod = EditMod.NovyObjekt Then
            DirectCast(EditForm, EditCislo).BLookUpTypCisla.EditValue =
                EditUnitOfWork.FindObject(GetType(tTypCisla), CriteriaOperator.Parse("TypID=?", eTypCisla.Telefón))
        End If

        DirectCast(EditForm, EditCislo).BLookUpTypCisla.Enabled = False
    End Sub

    Private Sub BLookUpEditXnoMobil_BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Handles BLookUpEditXnoMobil.BeforeEditFormShowDialog

        If EditForm.EditMod = EditMod.NovyObjekt Then
            DirectCast(EditForm, EditCislo).BLookUpTypCisla.EditValue =
                EditUnitOfWork.FindObject(GetType(tTypCisla), CriteriaOperator.Parse("TypID=?", eTypCisla.Mobil))
        End If

        DirectCast(EditForm, EditCislo).BLookUpTypCisla.Enabled = False
    End Sub

    Private Sub BLookUpEditXnoMail_BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Handles BLookUpEditXnoMail.BeforeEditFormShowDialog

        If EditForm.EditMod = EditMod.NovyObjekt Then
            DirectCast(EditForm, EditCislo).BLookUpTypCisla.EditValue =
                EditUnitOfWork.FindObject(GetType(tTypCisla), CriteriaOperator.Parse("TypID=?", eTypCisla.Mail))
        End If

        DirectCast(EditForm, EditCislo).BLookUpTypCisla.Enabled = False
    End Sub

    Private Sub BLookUpEditXnoFax_BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Handles _
        BLookUpEditXnoFax.BeforeEditFormShowDialog

        If EditForm.EditMod = EditMod.NovyObjekt Then
            DirectCast(EditForm, EditCislo).BLookUpTypCisla.EditValue =
                EditUnitOfWork.FindObject(GetType(tTypCisla), CriteriaOperator.Parse("TypID=?", eTypCisla.Fax))
        End If

        DirectCast(EditForm, EditCislo).BLookUpTypCisla.Enabled = False
    End Sub

#End Region

    ''' <summary>
    ''' First refilters the prevadzka lookup and rebuilds the caption. The prevadzka lookup is then
    ''' pointed at the selected organisation's "Prevadzky" member only when the value is not
    ''' Nothing, not DBNull and not the text "-". Clearing the organisation leaves the previous
    ''' parent in place. The sender is read late-bound as Object.
    ''' </summary>
    Private Sub BLookUpEditOrganizacia_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditOrganizacia.EditValueChanged

        NastavLookupyPodlaOrganizacie()
        SetFormText()
        If Not IsNothing(sender.EditValue) _
            AndAlso sender.EditValue IsNot DBNull.Value _
            AndAlso Not String.Equals(sender.EditValue.ToString(), "-") Then
            BGridLookUpEditXnoPrevadzka.ParentObject = sender.EditValue
            BGridLookUpEditXnoPrevadzka.DetailMember = "Prevadzky"
        End If
    End Sub

    'Nastavi text na formulari na nazvy objektov ktore su naplnene, pri prevzati z inej obrazovky.
    Private Sub SetFormText()

        ' The base caption first goes through DajTextPravnik with STR_Kontakt, then each filled
        ' lookup appends its Nazov. For example, caption "K", organisation "A" and prevadzka "B"
        ' give "K / A / B".
        Me.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(Me.Text, EcoSun.Data.Konstanty.STR_Kontakt)

        If DataSpolFun.MaHodnotu(BGridLookUpEditOrganizacia.EditValue) Then
            ' The edit value is implicitly converted to tOrganizacia, so this relies on the lookup
            ' holding persistent objects rather than keys.
            Dim lOrg As tOrganizacia = BGridLookUpEditOrganizacia.EditValue
            Me.Text = String.Format("{0} / {1}", Me.Text, lOrg.Nazov)
        End If

        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoPrevadzka.EditValue) Then
            Dim lPre As tPrevadzka = BGridLookUpEditXnoPrevadzka.EditValue
            Me.Text = String.Format("{0} / {1}", Me.Text, lPre.Nazov)
        End If

    End Sub

    Private Sub NastavLookupyPodlaOrganizacie()

        ' Filtering of the prevadzka lookup by the chosen organisation is delegated entirely to
        ' SpolFunES.
        SpolFunES.NastavFilterPodlaOrganizacie(BGridLookUpEditXnoPrevadzka, BGridLookUpEditOrganizacia)
    End Sub

    Private Sub BCheckEditOsobaJeSkolena_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditOsobaJeSkolena.CheckedChanged

        ' The checkbox's EditValue is implicitly converted to the Boolean parameter.
        PovolenieOsvedcenia(BCheckEditOsobaJeSkolena.EditValue)
    End Sub

    Private Sub PovolenieOsvedcenia(lPovolit As Boolean)

        ' The osvedcenia layout control and LayoutControlItem34 are always shown or hidden
        ' together.
        If lPovolit Then
            LayControlOsvedceniaOsoba.Visibility = LayoutVisibility.Always
            LayoutControlItem34.Visibility = LayoutVisibility.Always
        Else
            LayoutControlItem34.Visibility = LayoutVisibility.Never
            LayControlOsvedceniaOsoba.Visibility = LayoutVisibility.Never
        End If
    End Sub

    Private Sub LayoutControlOsoba_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles LayoutControlOsoba.LayoutUpgrade

        ' The layout's upgrade event is passed straight to LayoutUpgradeReset.
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BTextEditKod_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditKod.EditValueChanged


    End Sub

    Private Sub BTextEditKod_Validated(sender As Object, e As EventArgs) Handles BTextEditKod.Validated

        If DataSpolFun.MaHodnotu(BTextEditKod.EditValue) Then
            ' Trims spaces, strips leading zeros, then left-pads with zeros to four characters.
            ' For example, " 12 " gives "0012", "00345" gives "0345", "000" gives "0000", and
            ' "12345" stays "12345", because PadLeft never shortens. Running this in Validated
            ' writes the normalised value back after the user leaves the field.
            BTextEditKod.EditValue = BTextEditKod.EditValue.ToString.Trim.TrimStart("0"c).PadLeft(4, "0"c)
        End If
    End Sub

#End Region

End Class
