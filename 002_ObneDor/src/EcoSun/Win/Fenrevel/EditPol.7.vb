' Holds the part of the item edit form that reacts to choosing a stock card. Card selection
' arrives from the catalog lookup through a deferred call into
' SearchLookUpEditKarta_EditValueChanged. That method checks the card, turns the batch, serial
' number and storage position controls on or off, and reloads the card and units of measure. It
' then recalculates quantities, discount and totals in a fixed order. The BeziZmenaKarty flag is
' set for that run, and some customer flags in AplikaciaDataEcoSun add extra steps such as loan
' percentages, coupons and order reservations.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering

Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraCharts

Imports Newtonsoft.Json
Imports ObneDor.EcoSun.Win.Fenrevel

Imports System.Xml.Serialization
Imports System.Linq
Imports System.ComponentModel.DataAnnotations
Imports System.IO.Compression


Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPol
  Inherits _frmEditDetail
#Region " Selects.... polozky, katart, skladova karta, sklad a pod. "

  ''' <summary>
  ''' Fills the stock label with the other cards of the same catalog entry, one line per warehouse,
  ''' shown as warehouse number, stock and available stock in brackets, for example "3: 10.00
  ''' (8.00)". Service catalog entries and items without a card leave the label empty.
  ''' </summary>
  Public Sub VypisStavy()
    Dim polozka As tPol = CType(EditObject, tPol)
    If pBLabelControlStavy Is Nothing Then Exit Sub

    If polozka.SkladKarta Is Nothing Then
      pBLabelControlStavy.Text = String.Empty
    Else
      pBLabelControlStavy.Text = String.Empty
      If polozka.SkladKarta.Katalog.Charakter = eCharakterKarty.Sluzba Then
        pBLabelControlStavy.Text = String.Empty
      Else
        Dim stav As Decimal = 0
        Dim dispStav As Decimal = 0

        ' Takes cards sharing the catalog Oid, leaves out the item's own card, and keeps only
        ' those with positive stock or positive available stock, sorted by warehouse number.
        Dim stavy = From x In New XPQuery(Of tKarta)(polozka.Uow)
                    Where x.Katalog.Oid = polozka.SkladKarta.Katalog.Oid AndAlso x.Oid <> polozka.SkladKarta.Oid AndAlso (x.Stav > 0 OrElse x.DisponibilnyStav > 0)
                    Select x.Sklad.Cislo, StavKarty = x.Stav, x.DisponibilnyStav
                    Order By Cislo

        For Each k In stavy
          ' Text is appended only when the form is an EditPolVE or EditPolODPFV, so on other forms
          ' the label stays empty even when matching cards exist.
          If TypeOf (Me) Is EditPolVE OrElse TypeOf (Me) Is EditPolODPFV Then
            stav = k.StavKarty
            dispStav = k.DisponibilnyStav
            pBLabelControlStavy.Text &= k.Cislo.ToString() & ": " & stav.ToString("N2") & " (" & dispStav.ToString("N2") & ")" & vbCrLf
            pBLabelControlStavy.Appearance.Options.UseForeColor = False
            pBLabelControlStavy.Appearance.FontStyleDelta = FontStyle.Regular
          End If
        Next
      End If
    End If
  End Sub

  Public Sub VypisPovodCeny()
    If pBLabelControlPovodCeny Is Nothing Then Exit Sub
    ' The original price text is shown only when the Evmevia or Selranor flag is on.
    If Not AplikaciaDataEcoSun.SpolocneAppData.Evmevia AndAlso Not AplikaciaDataEcoSun.SpolocneAppData.Selranor Then Exit Sub

    pBLabelControlPovodCeny.Text = CStr(EditPolozka.GetMemberValue("PovodADruhCeny"))
  End Sub
#End Region

#Region " Dialogy...vyber karty, vyber serie a pod. "

  Private Sub pbSearchLookUpEditKatalog_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pBSearchLookUpEditLinqKatalog.EditValueChanged
    If Me.IsDisposed Then Exit Sub

    ' BeginInvoke runs the card change after the lookup's own event handling has finished. It
    ' passes True as lSomCP, which makes a missing card clear the warehouse lookup and not the
    ' name field.
    Me.BeginInvoke(New InvokeDelegateKatalog(AddressOf SearchLookUpEditKarta_EditValueChanged), New Object() {True})

  End Sub
#End Region

#Region " Zapnutie a vypnutie moznosti Sarzi VyrobnyhCisel a Skladovych pozicii...."


  ''' <summary>
  ''' The module flag overrides the argument, so batches stay hidden whenever ModulSarze is off,
  ''' whatever the card says.
  ''' </summary>
  Private Sub ZapniSarze(ByVal mamZapnut As Boolean)
    If Not ModulSarze Then mamZapnut = False
    If pBLayoutSarze Is Nothing Or pbSimpleButtonSarze Is Nothing Then Exit Sub
    pbSimpleButtonSarze.Enabled = mamZapnut
    pBLayoutSarze.Visibility = If(mamZapnut, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
  End Sub

  Private Sub ZapniVyrobneCisla(ByVal mamZapnut As Boolean)
    If Not ModulVyrobneCisla Then mamZapnut = False
    If pLayVyrCisla Is Nothing Or pbSimpleButtonVyrobneCisla Is Nothing Then Exit Sub
    pbSimpleButtonVyrobneCisla.Enabled = mamZapnut
    pLayVyrCisla.Visibility = If(mamZapnut, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
  End Sub


  ''' <summary>
  ''' Storage positions can only be switched on for tPolFS items while the module is active, and
  ''' they appear only as a toolbar item.
  ''' </summary>
  Private Sub ZapniSkladovePozicie(ByVal mamZapnut As Boolean)
    If (Not ModulSkladovePozicie) Or TypeOf EditPolozka IsNot tPolFS Then
      mamZapnut = False
    End If

    Me.BarButtonItemSkladovePozicie.Visibility = If(mamZapnut, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
  End Sub

  ''' <summary>
  ''' Central handler for a card change, started through BeginInvoke from the catalog lookup.
  ''' BeziZmenaKarty is True while it runs and is set back just before the price is shown.
  ''' </summary>
  Private Sub SearchLookUpEditKarta_EditValueChanged(lSomCP As Boolean)

    BeziZmenaKarty = True
    ' Ends the pending binding edit so that the item already holds the newly chosen card before it
    ' is checked.
    BindingContext(EditCollection).EndCurrentEdit()

    BlokujCenuPriManualnejZmene = False

    EditPolozka.ZmenaKartyZEditPol = True
    If (TypeOf (Me) Is EditPolPE) Or (TypeOf (Me) Is EditPolOVPFD) Then EditPolozka.ZmenaKartyFDaOV = True

    '32) režimy Vratka od zákazníka na vstupnom sklade s riadeným pohľadom majú odstránené výber sortiment z katalógu - 30.8.
    If Me.EditPolozka.SkladKarta IsNot Nothing Then
      ' A card rejected by PreverKartu is removed from the item and the handler stops here, before
      ' any recalculation.
      If Not PreverKartu(Me.EditPolozka.SkladKarta, True) Then
        EditPolozka.SkladKarta = Nothing
        Exit Sub
      End If

      ZapniVyrobneCisla(Me.EditPolozka.SkladKarta.Katalog.MaVyrobneCisla)
      ZapniSarze(Me.EditPolozka.SkladKarta.Katalog.MaSarze)
      ZapniSkladovePozicie(Me.EditPolozka.SkladKarta.Sklad.ViacnasobneSkladovePozicie)
    Else
      If lSomCP Then
        Me.pbLookUpEditXpcSklad.EditValue = Nothing
      Else
        If Not Me.pbTextEditNazov Is Nothing Then Me.pbTextEditNazov.EditValue = ""
      End If

      ZapniVyrobneCisla(False)
      ZapniSarze(False)
      ZapniSkladovePozicie(False)
    End If

    If Not Me.pbButtonEditVyhladat Is Nothing Then Me.pbButtonEditVyhladat.EditValue = VratHodnotuHladania(Me.EditPolozka.SkladKarta)

    ' The loan percentage is suggested only for new items on a Welsalio loan issue document.
    If Me.EditMod = EditMod.NewMod AndAlso JeVydajZapozickyWelsalio() Then
      NastavPercentoPoVybereKarty()
    End If

    ' The card is reloaded without its collections before units of measure and card data are
    ' refreshed. After that the focus moves to the quantity field.
    If Not EditPolozka?.SkladKarta Is Nothing Then
      EditPolozka.SkladKarta.DeepReloadBezKolekcii()
      Me.NastavMJ(False, pbSearchLookUpEditKarta.DefaultMjPV, lSomCP)
      AktualizujMJ()
      AktualizujKarta()

      If TypeOf (Me) Is EditPolPE Then
        EditPolozka.NastavKomodituVstup(EditPolozka.SkladKarta)
      End If

      pbCalcEditKusy.Select()

      ObvofenKupony()

    Else
      ' With no card but a catalog entry, the lookup path still reloads the catalog and refreshes
      ' units of measure.
      If lSomCP AndAlso Not EditPolozka?.Katalog Is Nothing Then
        EditPolozka.Katalog.DeepReloadBezKolekcii()
        Me.NastavMJ(False, pbSearchLookUpEditKarta.DefaultMjPV, lSomCP)
        AktualizujMJ()
      End If
    End If

    If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Roofing Then
      ' For Roofing, on an OPF item whose document is an ODPFV with OBJ set, non-empty catalog
      ' texts and a non-zero area are copied into Parameter1 to Parameter3.
      If EditPolozka?.SkladKarta IsNot Nothing AndAlso TypeOf (Me.EditObject) Is tPolOPF AndAlso TypeOf (CType(Me.EditObject, tPolOPF).DokladFenrevel) Is tDokladODPFV AndAlso CType(CType(Me.EditObject, tPolOPF).DokladODPFV, tDokladOPF).OBJ Then
        Dim polOPF As tPolOPF = DirectCast(Me.EditObject, tPolOPF)
        If Not String.IsNullOrEmpty(polOPF.Katalog.Text1) Then polOPF.SetMemberValue("Parameter1", polOPF.Katalog.Text1)
        If Not String.IsNullOrEmpty(polOPF.Katalog.Text2) Then polOPF.SetMemberValue("Parameter2", polOPF.Katalog.Text2)
        If polOPF.Katalog.Plocha <> 0 Then polOPF.SetMemberValue("Parameter3", polOPF.Katalog.Plocha)
      End If
    End If

    ' Quantities are refreshed first, then the Ellarel discount is applied and then the totals are
    ' summed, so each step works with the result of the one before it.
    AktualizujKusy()
    UplatniZlavuEllarel()
    AktualizujSumar()
    NastavCriteriaCisloPovodnejFA()

    BeziZmenaKarty = False
    ZobrazCenu1()

    ZobrazRezervacieSyreza()

  End Sub
  Private Function JeVydajZapozickyWelsalio() As Boolean
    Return AplikaciaData.SpolocneAppData.Welsalio AndAlso TypeOf Me.ParentDoklad Is tDokladVI AndAlso DirectCast(ParentDoklad, tDokladVI).Typ?.TypPohybu.Kod = 254
  End Function

  ''' <summary>
  ''' Suggests a loan percentage in TagNum1 without overwriting a value the user typed. For example,
  ''' if 10 was suggested and the user changed it to 15, the value no longer equals the suggestion
  ''' and stays 15. The same item and card pair is handled only once; a new item drops the previous
  ''' suggestion.
  ''' </summary>
  Private Sub NastavPercentoPoVybereKarty()
    Dim polozka = Me.EditPolozka, karta = polozka.SkladKarta

    If polozka Is polozkaPrePercentoZapozicky AndAlso karta Is kartaPrePercentoZapozicky Then
      Return
    End If

    If polozka IsNot polozkaPrePercentoZapozicky Then
      navrhnutePercentoZapozicky = Nothing
    End If
    polozkaPrePercentoZapozicky = polozka
    kartaPrePercentoZapozicky = karta

    If polozka.TagNum1 = navrhnutePercentoZapozicky Then
      navrhnutePercentoZapozicky = DajPercentoZPoloziekDokladu(polozka)
      polozka.TagNum1 = navrhnutePercentoZapozicky
    End If
  End Sub

  ''' <summary>
  ''' Returns TagNum1 of the most recent document line with the same card, meaning the highest row
  ''' order and then the latest creation time. If no line matches it returns 0, and an item without
  ''' a card also gives 0 through the Decimal default.
  ''' </summary>
  Private Shared Function DajPercentoZPoloziekDokladu(polozka As tPol) As Decimal
    If polozka.SkladKarta Is Nothing Then
      Return Nothing
    End If

    Dim kartaOid = CType(polozka.SkladKarta, XPObjectBase).Oid
    Dim polMaterialu = polozka.DokladFenrevel.PolozkyBase.Cast(Of tPol)().Where(Function(x) x.SkladKarta IsNot Nothing AndAlso x.SkladKarta.Oid = kartaOid).
                                                                OrderByDescending(Function(x) x.PoradieRiadku).
                                                                ThenByDescending(Function(x) x.LogDatumVytvorenia).FirstOrDefault()
    Return If(polMaterialu IsNot Nothing, polMaterialu.TagNum1, 0)
  End Function

  Private Sub ZobrazRezervacieSyreza()
    If Not AplikaciaData.SpolocneAppData.Syreza Then Exit Sub

    If TypeOf (EditPolozka) IsNot tPolFS Then Exit Sub
    If Not Loaded Then Exit Sub
    ' Runs only for a VE document with DL set, an organization and a chosen card; any other case
    ' exits.
    If TypeOf (EditPolozka?.DokladFenrevel) IsNot tDokladVE OrElse Not DirectCast(EditPolozka?.DokladFenrevel, tDokladVE).DL OrElse DirectCast(EditPolozka?.DokladFenrevel, tDokladFenrevelShop).Organizacia Is Nothing OrElse EditPolozka?.SkladKarta Is Nothing Then Exit Sub

    ' Looks for OPF order lines of the same organization and card that still have a non-zero
    ' quantity to deliver. If any exist, they are shown in a modal grid that is disposed after it
    ' closes.
    Dim varList = EditUnitOfWork.Query(Of tPolOPF)().Where(Function(x) CType(x.DokladOPF.Organizacia, Object) = CType(Me.EditPolozka.DokladFenrevel, tDokladFenrevelShop).Organizacia AndAlso CType(x.SkladKarta, Object) = Me.EditPolozka.SkladKarta AndAlso
                         x.PotrebneDodat <> 0)

    If varList.Any Then
      Dim frmGridPolozkyObjednavok = New GridPolozkyObjednavok(EditPolozka.SkladKarta, DirectCast(EditPolozka.DokladFenrevel, tDokladFenrevelShop).Organizacia, True, AplikaciaWin)
      frmGridPolozkyObjednavok.ShowDialog()
      frmGridPolozkyObjednavok.Dispose()
    End If
  End Sub

  Private Sub ObvofenKupony()
    If Not AplikaciaDataEcoSun.SpolocneAppData.Obvofen Then Exit Sub
    If EditPolozka.SkladKarta Is Nothing OrElse EditPolozka.SkladKarta.Katalog Is Nothing Then Exit Sub

    ' Coupon handling applies only to non-stock coupon cards on the VE form. Each card state
    ' decides which fields can be edited.
    If TypeOf (Me) Is EditPolVE And TypeOf (EditPolozka.SkladKarta) Is tKartaNeskladova And EditPolozka.SkladKarta.Katalog.Kupon Then
      Me.pbCalcEditKusy.ReadOnly = False
      Me.pbCalcEditCena.ReadOnly = False
      Me.pbCalcEditCenaDPH.ReadOnly = False

      ' A stock of 0 locks quantity and prices. A new item then gets quantity 1 and zero prices.
      If EditPolozka.SkladKarta.Stav = 0 Then
        Me.pbCalcEditKusy.ReadOnly = True
        Me.pbCalcEditCena.ReadOnly = True
        Me.pbCalcEditCenaDPH.ReadOnly = True
        If Me.EditMod = EditMod.NewMod Then
          Me.pbCalcEditKusy.EditValue = 1
          Me.EditPolozka.Vydaj = 1
          Me.EditPolozka.Vydaj_mj = 1
          Me.EditPolozka.CenaBezDph = 0
          Me.EditPolozka.CenaDph = 0
        End If
      ElseIf EditPolozka.SkladKarta.Stav = -1 Then
        Me.pbCalcEditKusy.Enabled = False
        Me.pbCalcEditCena.ReadOnly = True
        Me.pbCalcEditCenaDPH.ReadOnly = True

        If Me.EditMod = EditMod.NewMod Then
          Me.pbCalcEditKusy.EditValue = -1
          Me.EditPolozka.Vydaj = -1
          Me.EditPolozka.Vydaj_mj = -1
          Me.EditPolozka.NastavPredajneCeny(Me.EditPolozka.SkladKarta)
        End If
      End If
    End If
  End Sub


  Private Sub pbCalcEditKusy_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles pbCalcEditKusy.Validating

    ' The totals are recalculated after validation has finished, once the new quantity has been
    ' committed.
    Me.BeginInvoke(New InvokeDelegate(AddressOf AktualizujSumar))

  End Sub


#End Region

End Class
End Namespace
