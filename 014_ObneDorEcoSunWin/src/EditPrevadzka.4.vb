' Drives the edit form for a tPrevadzka record. On load it adjusts captions, then takes the
' organization from whichever helper object was supplied and locks the organization lookup. It
' keeps the contact lookups for phone, mobile, mail, fax, addresses and main person in step with
' the edited object. A new property value is appended to the matching lookup's XPCollection, and a
' change in a chained collection is routed by item type to the lookup that lists it. Nested number
' dialogs open with their number type preset and locked. Option Compare Text makes string
' comparisons here case-insensitive, such as the layout version check.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering

Imports DevExpress.XtraBars
Imports DevExpress.XtraScheduler
Imports ObneDor.EcoSun.Data.Esw
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Base

Partial Public Class EditPrevadzka

  Inherits _frmEditDetail

  ''' <summary>
  ''' LoadInitControls runs first, so captions and focus are set even when no organization is found.
  ''' The ElseIf chain tests the helper objects in a fixed order and uses only the first one that is
  ''' not Nothing. The organization is fetched again by Oid through EditUnitOfWork, so the object
  ''' assigned belongs to the same unit of work as the edited object. When no helper is set,
  ''' lOrganizacia stays Nothing and the form is left as the designer built it.
  ''' </summary>
  Private Sub frmEditPrevadzka_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    Dim lOrganizacia As tOrganizacia = Nothing

    LoadInitControls()

    If Not lPomocnyObjektDraha Is Nothing Then
      lOrganizacia = CType(EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektDraha.Organizacia?.Oid)), tOrganizacia)
    ElseIf Not lPomocnyObjektElektricke Is Nothing
      lOrganizacia = CType(EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektElektricke.Organizacia?.Oid)), tOrganizacia)
    ElseIf Not lPomocnyObjektPHP Is Nothing
      lOrganizacia = CType(EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPHP.Organizacia?.Oid)), tOrganizacia)
    ElseIf Not lPomocnyObjektPlynove Is Nothing
      lOrganizacia = CType(EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPlynove.Organizacia?.Oid)), tOrganizacia)
    ElseIf Not lPomocnyObjektTlakove Is Nothing
      lOrganizacia = CType(EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektTlakove.Organizacia?.Oid)), tOrganizacia)
    ElseIf Not lPomocnyObjektZdvihacie Is Nothing
      lOrganizacia = CType(EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektZdvihacie.Organizacia?.Oid)), tOrganizacia)
    ElseIf Not lPomocnyObjektPoziarnyUzaver Is Nothing
      lOrganizacia = CType(EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPoziarnyUzaver.Organizacia?.Oid)), tOrganizacia)
    ElseIf Not lPomocnyObjektHydrant Is Nothing
      lOrganizacia = CType(EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektHydrant.Organizacia?.Oid)), tOrganizacia)
    ElseIf Not lPomocnyObjektNezaradene Is Nothing
      lOrganizacia = CType(EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektNezaradene.Organizacia?.Oid)), tOrganizacia)
    ElseIf Not lPomocnyObjektKalibracia Is Nothing
      lOrganizacia = CType(EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektKalibracia.Organizacia?.Oid)), tOrganizacia)
    ElseIf Not lPomocnyObjektPripad Is Nothing
      lOrganizacia = CType(EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektPripad.Organizacia?.Oid)), tOrganizacia)
    ElseIf Not lPomocnyObjektKatalog Is Nothing
      ' A catalog item has no organization of its own, so it is reached through the catalog's main
      ' supplier.
      lOrganizacia = CType(EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektKatalog.HlavnyDodavatel?.Organizacia?.Oid)), tOrganizacia)
    ElseIf Not lPomocnyObjektKarta Is Nothing
      ' Card variants go one level deeper, from the card to its catalog, then to the main
      ' supplier, then to the organization.
      lOrganizacia = CType(EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektKarta.Katalog?.HlavnyDodavatel?.Organizacia?.Oid)), tOrganizacia)
    ElseIf Not lPomocnyObjektKartaSkladova Is Nothing
      ' The cast to tKarta reaches Katalog through the base card type. The same cast is used for
      ' the three variants below.
      lOrganizacia = CType(EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", CType(lPomocnyObjektKartaSkladova, tKarta).Katalog?.HlavnyDodavatel?.Organizacia?.Oid)), tOrganizacia)
    ElseIf Not lPomocnyObjektKartaKomis Is Nothing
      lOrganizacia = CType(EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", CType(lPomocnyObjektKartaKomis, tKarta).Katalog?.HlavnyDodavatel?.Organizacia?.Oid)), tOrganizacia)
    ElseIf Not lPomocnyObjektKartaNeskladova Is Nothing
      lOrganizacia = CType(EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", CType(lPomocnyObjektKartaNeskladova, tKarta).Katalog?.HlavnyDodavatel?.Organizacia?.Oid)), tOrganizacia)
    ElseIf Not lPomocnyObjektKartaObal Is Nothing
      lOrganizacia = CType(EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", CType(lPomocnyObjektKartaObal, tKarta).Katalog?.HlavnyDodavatel?.Organizacia?.Oid)), tOrganizacia)
    ElseIf Not lPomocnyObjektKartaSkupina Is Nothing
      ' For a card group, HlavnyDodavatel's own Oid is used directly as the tOrganizacia key, with
      ' no Organizacia hop.
      lOrganizacia = CType(EditUnitOfWork.FindObject(Of tOrganizacia)(CriteriaOperator.Parse("Oid = ?", lPomocnyObjektKartaSkupina.HlavnyDodavatel?.Oid)), tOrganizacia)
    End If

    ' The organization lookup is disabled only after an organization has actually been assigned.
    ' This keeps the record tied to the context it was opened from, while a form opened without a
    ' helper stays editable.
    If Not lOrganizacia Is Nothing Then
      EditObjectPrevadzka.Organizacia = lOrganizacia
      If Not EditObjectPrevadzka.Organizacia Is Nothing Then
        BGridLookUpEditOrganizacia.Enabled = False
      End If
    End If

  End Sub

#Region "Zakladne metody"

  ''' <summary>
  ''' Public entry point, also called from Load before the organization is resolved.
  ''' </summary>
  Public Sub LoadInitControls()

    LayoutControlGroupProdukty.Text = EcoSun.Data.Konstanty.STR_Zariadenia
    ' Captions are replaced only in the Pravnik or Welnedor editions. Every other edition keeps
    ' the designer texts.
    If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Pravnik Or (CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Welnedor) Then
      LayoutControlGroup7.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(LayoutControlGroup7.Text, EcoSun.Data.Konstanty.STR_Spisy)
      LayoutControlItem3.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(LayoutControlItem3.Text, EcoSun.Data.Konstanty.STR_Klient)
      GroupOsoby.Text = CType(AplikaciaData, AplikaciaDataEcosun).DajTextPravnik(GroupOsoby.Text, EcoSun.Data.Konstanty.STR_Kontakty)
    End If

    ' Puts the cursor in the ID field when the form opens.
    BTextEditID.Select()

  End Sub

  ''' <summary>
  ''' Runs when the stored layout's version differs from the control's current LayoutVersion. For
  ''' example, stored "2" and current "3" resets the layout to the designer default. Any other
  ''' current version keeps the stored layout despite the mismatch.
  ''' </summary>
  Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As LayoutUpgradeEventArgs) Handles LayoutControlOrganizacia.LayoutUpgrade
    Dim Layout As String = CType(sender, bLayoutControl).LayoutVersion
    If e.PreviousVersion <> Layout Then
      Select Case Layout

        Case "3"
          LayoutControlOrganizacia.RestoreDefaultLayout()

      End Select
    End If
  End Sub

  ''' <summary>
  ''' Fires after a property of the edited object changes. The new value is appended to the lookup's
  ''' XPCollection so a newly created or chosen item shows up in the dropdown. The four number
  ''' lookups skip this when no data source is bound. The address and person cases cast without that
  ''' check, so their data sources must be bound before these properties change.
  ''' </summary>
  Private Sub EditObject_PoZmeneHodnotyEditObject(ByVal sender As ObneDor.Fw.Data.XPObjectObneDor, ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object) Handles EditObject.PoZmeneHodnotyEditObject
    Select Case propertyName
      Case tPrevadzka.Fields.Telefon.PropertyName
        If Not BLookUpEditXnoTelefon.Properties.DataSource Is Nothing Then
          CType(BLookUpEditXnoTelefon.Properties.DataSource, XPCollection).Add(newValue)
        End If
      Case tPrevadzka.Fields.Mobil.PropertyName
        If Not BLookUpEditXnoMobil.Properties.DataSource Is Nothing Then
          CType(BLookUpEditXnoMobil.Properties.DataSource, XPCollection).Add(newValue)
        End If
      Case tPrevadzka.Fields.Mail.PropertyName
        If Not BLookUpEditXnoMail.Properties.DataSource Is Nothing Then
          CType(BLookUpEditXnoMail.Properties.DataSource, XPCollection).Add(newValue)
        End If
      Case tPrevadzka.Fields.Fax.PropertyName
        If Not BLookUpEditXnoFax.Properties.DataSource Is Nothing Then
          CType(BLookUpEditXnoFax.Properties.DataSource, XPCollection).Add(newValue)
        End If
      Case tPrevadzka.Fields.PostovaAdresa.PropertyName
        CType(BLookUpEditXnoPostovaAdresa.Properties.DataSource, XPCollection).Add(newValue)
      Case tPrevadzka.Fields.FakturacnaAdresa.PropertyName
        CType(BLookUpEditXnoFakturacnaAdresa.Properties.DataSource, XPCollection).Add(newValue)
      Case tPrevadzka.Fields.HlavnaOsoba.PropertyName
        CType(BLookUpEditXnoHlavnaOsoba.Properties.DataSource, XPCollection).Add(newValue)
    End Select
  End Sub

  ''' <summary>
  ''' Runs before the nested number dialog opens from the phone lookup. In Add mode it preselects
  ''' the tTypCisla whose TypID is Telefón, read from this form's unit of work. In every mode the
  ''' type lookup is disabled, so a number entered here keeps the phone type.
  ''' </summary>
  Private Sub BLookUpTelefon_BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Handles BLookUpEditXnoTelefon.BeforeEditFormShowDialog
    Dim EditFormX As EditCislo

    EditFormX = CType(EditForm, EditCislo)

    If EditFormX.EditMod = EditMod.Add Then
      EditFormX.BLookUpTypCisla.EditValue = EditUnitOfWork.FindObject(GetType(tTypCisla), CriteriaOperator.Parse("TypID=?", eTypCisla.Telefón))
    End If

    EditFormX.BLookUpTypCisla.Enabled = False
  End Sub

  ''' <summary>
  ''' Same pattern as the phone handler, with the Mobil type.
  ''' </summary>
  Private Sub BLookUpMobil_BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Handles BLookUpEditXnoMobil.BeforeEditFormShowDialog
    Dim EditFormX As EditCislo

    EditFormX = CType(EditForm, EditCislo)

    If EditFormX.EditMod = EditMod.Add Then
      EditFormX.BLookUpTypCisla.EditValue = EditUnitOfWork.FindObject(GetType(tTypCisla), CriteriaOperator.Parse("TypID=?", eTypCisla.Mobil))
    End If

    EditFormX.BLookUpTypCisla.Enabled = False
  End Sub

  ''' <summary>
  ''' Same pattern, with the Mail type, so e-mails are stored as communication numbers too.
  ''' </summary>
  Private Sub BLookUpMail_BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Handles BLookUpEditXnoMail.BeforeEditFormShowDialog
    Dim EditFormX As EditCislo

    EditFormX = CType(EditForm, EditCislo)

    If EditFormX.EditMod = EditMod.Add Then
      EditFormX.BLookUpTypCisla.EditValue = EditUnitOfWork.FindObject(GetType(tTypCisla), CriteriaOperator.Parse("TypID=?", eTypCisla.Mail))
    End If

    EditFormX.BLookUpTypCisla.Enabled = False
  End Sub

  ''' <summary>
  ''' Same pattern, with the Fax type.
  ''' </summary>
  Private Sub BLookUpFax_BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Handles BLookUpEditXnoFax.BeforeEditFormShowDialog
    Dim EditFormX As EditCislo

    EditFormX = CType(EditForm, EditCislo)

    If EditFormX.EditMod = EditMod.Add Then
      EditFormX.BLookUpTypCisla.EditValue = EditUnitOfWork.FindObject(GetType(tTypCisla), CriteriaOperator.Parse("TypID=?", eTypCisla.Fax))
    End If

    EditFormX.BLookUpTypCisla.Enabled = False
  End Sub

  ''' <summary>
  ''' Reacts to changes in the edited object's chained collections. The changed item's exact runtime
  ''' type picks the lookups to refresh, so derived types match no case. Communication numbers are
  ''' routed by TypCisla.TypID, and a number without a type refreshes nothing.
  ''' </summary>
  Private Sub EditOrg_ZmenaZretazenejKolekcie(sender As Object, e As XPCollectionChangedEventArgs) Handles EditObject.ZmenaZretazenejKolekcie

    Select Case CType(e.ChangedObject, Object).GetType()
      Case GetType(tKomunikacneCislo)
        Dim lTypCisla As tTypCisla

        lTypCisla = CType(e.ChangedObject, tKomunikacneCislo).TypCisla
        If Not lTypCisla Is Nothing Then
          Select Case CType(lTypCisla.TypID, eTypCisla)
            Case eTypCisla.Telefón
              BLookUpEditXnoTelefon.AktualizujDataSource(sender, e)
            Case eTypCisla.Mobil
              BLookUpEditXnoMobil.AktualizujDataSource(sender, e)
            Case eTypCisla.Fax
              BLookUpEditXnoFax.AktualizujDataSource(sender, e)
            Case eTypCisla.Mail
              BLookUpEditXnoMail.AktualizujDataSource(sender, e)
          End Select
        End If

      ' One address collection feeds both the postal and the billing lookup, so both are
      ' refreshed.
      Case GetType(tAdresa)
        BLookUpEditXnoPostovaAdresa.AktualizujDataSource(sender, e)
        BLookUpEditXnoFakturacnaAdresa.AktualizujDataSource(sender, e)

      ' Persons feed only the main-person lookup.
      Case GetType(tOsoba)
        BLookUpEditXnoHlavnaOsoba.AktualizujDataSource(sender, e)

    End Select

  End Sub

  ''' <summary>
  ''' Runs on every selection change. Both Nothing and DBNull.Value mean no address is selected, and
  ''' both are skipped before the value is cast to tAdresa.
  ''' </summary>
  Private Sub BLookUpEditXnoPostovaAdresa_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoPostovaAdresa.EditValueChanged

    If Not BLookUpEditXnoPostovaAdresa.EditValue Is Nothing Then
      If BLookUpEditXnoPostovaAdresa.EditValue IsNot DBNull.Value Then
        Dim xxx = DirectCast(BLookUpEditXnoPostovaAdresa.EditValue, tAdresa).GetMemberValue("CelaAdresa")

      End If
    End If

  End Sub

#End Region

End Class
