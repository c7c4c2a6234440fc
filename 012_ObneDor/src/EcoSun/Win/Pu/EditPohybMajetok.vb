' A dialog for editing one movement record on a depreciated asset card, bound to a tPohybMajetok
' through the base edit-detail form. The parameterised constructor binds every editor to the
' record's properties and attaches the record to its parent card in the edit unit of work. On
' load, and each time the movement kind changes, NastavPrvky rebinds the amount editors and shows,
' hides or enables field groups for that kind. EnablujPrvky then locks fields when depreciation
' for the movement's period is already locked or posted. Leaving a tax amount editor copies its
' value into the matching accounting editor.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class EditPohybMajetok
  Inherits Fw.Win._frmEditDetail

  ''' <summary>
  ''' Typed view of the base form's EditObject; the CType throws if the edited object is of another
  ''' type.
  ''' </summary>
  Public ReadOnly Property EditObjectPohyb As tPohybMajetok
    Get
      Return CType(EditObject, tPohybMajetok)
    End Get
  End Property

  Public Sub New()

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

  ''' <summary>
  ''' Only this constructor calls InitProperties, so the parameterless one leaves every editor
  ''' unbound.
  ''' </summary>
  Public Sub New(ByVal lEDP As EditDetailParametre)
    MyBase.New(lEDP)

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    InitProperties()

  End Sub

  Private Sub InitProperties()

    Me.lblTextZostatok.ContentVisible = False
    ' The card is linked from the edit unit of work: a parent already in that session is used
    ' directly, otherwise the same record is loaded there by its Oid so the movement never
    ' references an object from another session.
    If ParentObject.Uow Is EditUnitOfWork Then
      EditObjectPohyb.Karta = CType(ParentObject, tOdpisovanyMajetok)
    Else
      EditObjectPohyb.Karta = EditUnitOfWork.GetObjectByOid(Of tOdpisovanyMajetok)(ParentObject)
    End If
    BindXpoDateEdit(BDateEditDatum, "Datum")
    BindXpoLookupView(BLookUpEditDruhPohybu, "KodNazov", GetView(Of tDruhPohybuMajetok)(Nothing, Nothing), "DruhPohybu!", New String() {"$KodNazov", "Kod", "Nazov"}, 0)
    ' Only document kinds whose Neplatny flag is False are offered.
    BindXpoLookupView(BLookUpEditDruhDokladu, "Druh", GetView(Of tDruhUctDokladu)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Neplatny=False"), Nothing), "DruhDokladu!", New String() {"Druh", "Nazov"}, 0)
    BindXpoTextEdit(BTextEditCisloDokladu, "CisloDokladu")
    BindXpoDateEdit(BDateEditZaciatokOdpisovania, "ZaciatokOdpisovania")
    BindXpoCheckEdit(BCheckEditUplatnitDanOdpis, "UplatnitDanOdpis")

    BindXpoTextEdit(BCalcEditKorekciaZostavajucichMesiacov, "KorekciaZostavajucichMesiacov")

    BCalcEditCiastka.SetFormat("###0.00")
    BCalcEditNadobudaciaCena.SetFormat("###0.00")
    BCalcEditNadobudaciaCenaUct.SetFormat("###0.00")

    ' The amount editors are bound apart from the others because their target properties depend on
    ' the movement kind; NastavPrvky calls this again on every kind change.
    BindujCiastky()

    BindXpoLookupView(BLookUpEditUcet, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing), "Ucet!", New String() {"Ucet"}, 0)
    BindXpoLookupView(BLookUpEditUcetDL, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunEcoSun.DajCriteriaAnalytUcet(), Nothing), "UcetDL!", New String() {"Ucet"}, 0)
    BindXpoTextEdit(BTextEditPoznamka, "Poznamka")
    BindImageComboBoxEditEnum(BImageComboBoxEditDanovyOdpis, GetType(eMajetokOdpis), "DanovyOdpis", False)
    BindImageComboBoxEditEnum(BImageComboBoxEditUctovnyOdpis, GetType(eMajetokOdpis), "UctovnyOdpis", False)
    BindImageComboBoxEditEnum(BImageComboBoxEditDanovyOdpis1rok, GetType(eMajetokOdpis1rok), "DanovyOdpis1rok", False)
    BindImageComboBoxEditEnum(BImageComboBoxEditUctovnyOdpis1rok, GetType(eMajetokOdpis1rok), "UctovnyOdpis1rok", False)
    BindXpoLookupView(BLookUpEditDanovaSkupina, "OdpisovaSkupina", GetView(Of tDanovaOdpisSkupinaMajetok)(Nothing, Nothing), "DanovaSkupina!", New String() {"OdpisovaSkupina", "DobaOdpisovania"}, 0)
    BindXpoLookupView(BLookUpEditUctovnaSkupina, "OdpisovaSkupina", GetView(Of tUctovnaOdpisSkupinaMajetok)(Nothing, Nothing), "UctovnaSkupina!", New String() {"OdpisovaSkupina", "DobaOdpisovania"}, 0)

    InitPanels()
  End Sub
  ''' <summary>
  ''' Checking only the accounting amount editor is enough because every branch below binds it; the
  ''' old bindings must be cleared first because a WinForms control rejects a second binding to the
  ''' same property. The acquisition price editors are cleared here but rebound only in the first
  ''' branch, and in the extension branch the tax amount editor stays unbound.
  ''' </summary>
  Private Sub BindujCiastky()

    layCiastka.ContentVisible = True
    layCiastkaUctovna.ContentVisible = True
    If BCalcEditCiastkaUctovna.DataBindings.Count > 0 Then
      BCalcEditCiastka.DataBindings.Clear()
      BCalcEditCiastkaUctovna.DataBindings.Clear()
      BCalcEditNadobudaciaCena.DataBindings.Clear()
      BCalcEditNadobudaciaCenaUct.DataBindings.Clear()
    End If

    ' For inclusion of an already depreciated asset, the acquisition price editors take Ciastka
    ' and CiastkaUctovna, and the amount editors show the residual values instead.
    If EditObjectPohyb.JeZaradenieOdpisovaneho Then
      BindXpoTextEdit(BCalcEditNadobudaciaCena, "Ciastka")
      BindXpoTextEdit(BCalcEditNadobudaciaCenaUct, "CiastkaUctovna")
      BindXpoTextEdit(BCalcEditCiastka, "ZostatkovaCena")
      BindXpoTextEdit(BCalcEditCiastkaUctovna, "ZostatkovaCenaUctovna")
      BCalcEditCiastkaUctovna.SetFormat("###0.00")
      layCiastka.Text = "Zostatok daň."
      layCiastkaUctovna.Text = "Zostatok účt."

    Else
      ' With no kind selected the ?. yields Nothing, the comparison is not True, and the plain
      ' amount branch runs. For an extension, the accounting editor holds the month count as an
      ' integer, CiastkaUctovna is zeroed and the tax amount is hidden.
      If EditObjectPohyb.DruhPohybu?.Typ = eTypPohybuMajetok.PredlzenieOdpisovania Then
        BindXpoTextEdit(BCalcEditCiastkaUctovna, "PocetMesiacovPredlzeniaUct")
        EditObjectPohyb.CiastkaUctovna = 0
        BCalcEditCiastkaUctovna.SetFormatInteger()
        layCiastkaUctovna.Text = "Počet mesiacov"
        layCiastka.ContentVisible = False
      Else
        BindXpoTextEdit(BCalcEditCiastka, "Ciastka")
        BindXpoTextEdit(BCalcEditCiastkaUctovna, "CiastkaUctovna")
        BCalcEditCiastkaUctovna.SetFormat("###0.00")
        layCiastka.Text = "Čiastka daň."
        layCiastkaUctovna.Text = "Čiastka účt."
      End If
    End If
  End Sub

  ''' <summary>
  ''' The order matters: NastavPrvky re-enables editors such as the first-year accounting method,
  ''' and EnablujPrvky must run afterwards to disable them again when the period is locked.
  ''' </summary>
  Private Sub EditPohybMajetok_Load(sender As Object, e As EventArgs) Handles Me.Load
    NastavPrvky(EditObjectPohyb.DruhPohybu)
    EnablujPrvky()
  End Sub
  ''' <summary>
  ''' Runs only in edit mode on a movement with a card. lJeZauct is true when a monthly record
  ''' locked for accounting, or a yearly record locked for tax, falls on or after the movement date;
  ''' lZmenaZauct is the same monthly test on the posted flag. Year and month are compared
  ''' separately: for a movement in month 6 of year Y, a locked record for month 3 of year Y+1 does
  ''' not count because 3 &lt; 6.
  ''' </summary>
  Private Sub EnablujPrvky()
    If EditMod = Fw.Win.EditMod.eEMZmena Then
      If EditObjectPohyb.Karta IsNot Nothing Then
        Dim lJeZauct As Boolean = EditObjectPohyb.Karta.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok)().Any(Function(x) x.ZamknutyUctovny AndAlso x.Rok >= EditObjectPohyb.Datum.Year AndAlso x.Mesiac >= EditObjectPohyb.Datum.Month) OrElse EditObjectPohyb.Karta.OdpisyRocne.Cast(Of tOdpisRocnyMajetok)().Any(Function(x) x.ZamknutyDanovy AndAlso x.Rok >= EditObjectPohyb.Datum.Year)
        Dim lZmenaZauct As Boolean = EditObjectPohyb.Karta.OdpisyMesacne.Cast(Of tOdpisMesacnyMajetok)().Any(Function(x) x.Zauct AndAlso x.Rok >= EditObjectPohyb.Datum.Year AndAlso x.Mesiac >= EditObjectPohyb.Datum.Month)
        ' The warning appears only when records are locked but none are posted.
        If Not lZmenaZauct AndAlso lJeZauct Then
          Info.Vystraha("Na pohybe sa môžu opraviť údaje o účtovaní")
        End If
        ' Each flag is recomputed from scratch, so these editors are enabled again when a new date
        ' no longer hits locked or posted records.
        BDateEditZaciatokOdpisovania.Enabled = Not (lJeZauct Or lZmenaZauct)
        BCheckEditUplatnitDanOdpis.Enabled = Not (lJeZauct Or lZmenaZauct)

        BCalcEditNadobudaciaCena.Enabled = Not (lJeZauct Or lZmenaZauct)
        BCalcEditNadobudaciaCenaUct.Enabled = Not (lJeZauct Or lZmenaZauct)
        BCalcEditCiastka.Enabled = Not (lJeZauct Or lZmenaZauct)
        BCalcEditCiastkaUctovna.Enabled = Not (lJeZauct Or lZmenaZauct)

        BLookUpEditDruhPohybu.Enabled = Not (lJeZauct Or lZmenaZauct)
        BImageComboBoxEditUctovnyOdpis1rok.Enabled = Not (lJeZauct Or lZmenaZauct)

      End If
    End If
  End Sub

  ''' <summary>
  ''' The layout is redone on every change. Only after loading is the note built from the kind's
  ''' name and the parent's EvidCislo, and the document kind copied, so stored values are not
  ''' overwritten while the form opens.
  ''' </summary>
  Private Sub BLookUpEditDruhPohybu_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditDruhPohybu.EditValueChanged
    Dim lDruhPohybu = CType(BLookUpEditDruhPohybu.EditValueObject, tDruhPohybuMajetok)

    NastavPrvky(lDruhPohybu)

    If Loaded Then
      Dim lOdpMajetok As tOdpisovanyMajetok = CType(ParentObject, tOdpisovanyMajetok)
      If lDruhPohybu IsNot Nothing Then
        EditObjectPohyb.Poznamka = String.Format("{0} - čIM {1}", lDruhPohybu.Nazov, lOdpMajetok.EvidCislo)
        EditObjectPohyb.DruhDokladu = lDruhPohybu.DruhDokladu
      End If
    End If
  End Sub

  ''' <summary>
  ''' The kind is stored on the record first because BindujCiastky reads it. Every group is then
  ''' reset to its default before the per-type case changes it, so a previous kind leaves nothing
  ''' behind.
  ''' </summary>
  Private Sub NastavPrvky(ByVal DruhPohybu As tDruhPohybuMajetok)
    EditObjectPohyb.DruhPohybu = DruhPohybu
    BindujCiastky()
    NastavLayoutOdpisy(False)
    NastavLayoutUzOdpisovany(False)
    NastavLayoutUctovny(True)
    layUcetDL.ContentVisible = False
    layKorekciaZostavajucichMesiacov.ContentVisible = False
    NastavViditelnostJU()

    If DataSpolFun.MaHodnotu(DruhPohybu) Then
      Select Case DruhPohybu.Typ
        Case eTypPohybuMajetok.Zaradenie
          ' A card marked Neodpisovany keeps the depreciation editors disabled and hides the
          ' method fields.
          If Not EditObjectPohyb.Karta.Neodpisovany Then
            NastavLayoutOdpisy(True)
          Else
            NastavLayoutOdpisy(False)
            layDanovyOdpis.ContentVisible = False
            layUctovnyOdpis.ContentVisible = False
            layUctovnyOdpis1rok.ContentVisible = False
          End If

        Case eTypPohybuMajetok.OpravaZaradenia
          NastavLayoutOdpisy(True)
          NastavLayoutUzOdpisovany(True)
        Case eTypPohybuMajetok.Vyradenie
          NastavOdpisNezmeneny()
          BImageComboBoxEditUctovnyOdpis1rok.Enabled = True

        Case eTypPohybuMajetok.CiastocneVyradenie
          NastavOdpisNezmeneny()
          BImageComboBoxEditUctovnyOdpis1rok.Enabled = True

        Case eTypPohybuMajetok.DoOdpisovania
          NastavOdpisNezmeneny()
          layUcet.Text = "Účet doodpis."
          lblTextUcet.ContentVisible = True

        ' These kinds post between a debit and a credit account, so the second account field is
        ' shown and the tax amount hidden.
        Case eTypPohybuMajetok.RozpustenieOhodnoteneho, eTypPohybuMajetok.PouzitiaNaUhradu
          NastavOdpisNezmeneny()
          layUcet.Text = "Účet MD"
          layUcetDL.Text = "Účet DL"
          layUcetDL.ContentVisible = True
          layCiastka.ContentVisible = False

        Case eTypPohybuMajetok.OhodnotenieOprava
          NastavOdpisNezmeneny()
        Case eTypPohybuMajetok.CenaPozemku
          NastavOdpisNezmeneny()
          NastavLayoutUctovny(False)
          layCiastka.ContentVisible = False
          layCiastkaUctovna.ContentVisible = False

        Case eTypPohybuMajetok.PredlzenieOdpisovania
          NastavOdpisNezmeneny()
          NastavLayoutUctovny(False)
          layKorekciaZostavajucichMesiacov.ContentVisible = True

        Case eTypPohybuMajetok.ZmenaOdpisovejSkupiny
          NastavLayoutUctovny(False)
          NastavLayoutZmenaOdpSkupiny()

        Case eTypPohybuMajetok.ZmenaSposobuOdpisovania
          NastavLayoutUctovny(False)
          NastavLayoutZmenaSposobuOdpisovania()
      End Select

      ' The tax depreciation checkbox is shown only for kind codes 11 to 16.
      Select Case DruhPohybu.Kod
        Case "11", "12", "13", "14", "15", "16"
          BLayoutControlItemUplatnitDanOdpis.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Case Else
          BLayoutControlItemUplatnitDanOdpis.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
      End Select

      ' After loading, the kind's default account is written to both the record and the editor,
      ' but only when the kind has one.
      If Loaded And DruhPohybu.Ucet IsNot Nothing Then
        EditObjectPohyb.Ucet = DruhPohybu.Ucet
        BLookUpEditUcet.EditValueObject = DruhPohybu.Ucet
      End If
      ' Applied again because some cases above, such as the credit account for
      ' RozpustenieOhodnoteneho, reveal fields this application type must keep hidden.
      NastavViditelnostJU()
    End If
  End Sub
  ''' <summary>
  ''' Also restores the account caption and hides the hint, which DoOdpisovania and the debit/credit
  ''' kinds change, so switching kinds resets them.
  ''' </summary>
  Private Sub NastavLayoutUctovny(ByVal value As Boolean)
    layUcet.Text = "Účet pohybu"
    lblTextUcet.Text = "Použije sa pri kontovaní sumy doodpisovania"
    lblTextUcet.ContentVisible = False
    lblUctovanie.ContentVisible = value
    layUcet.ContentVisible = value
    layCisloDokladu.ContentVisible = value
    layDruhDokladu.ContentVisible = value
  End Sub
  ''' <summary>
  ''' For the SvZo application type every accounting field is hidden whatever the movement kind.
  ''' </summary>
  Private Sub NastavViditelnostJU()
    If AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.SvZo Then
      layUcet.ContentVisible = False
      lblTextUcet.ContentVisible = False
      lblUctovanie.ContentVisible = False
      layUcet.ContentVisible = False
      layCisloDokladu.ContentVisible = False
      layDruhDokladu.ContentVisible = False
      layNadobCenaUctovna.ContentVisible = False
      layUctovnaSkupina.ContentVisible = False
      layUctovnyOdpis.ContentVisible = False
      layUctovnyOdpis1rok.ContentVisible = False
      layCiastkaUctovna.ContentVisible = False
      layPoznamka.ContentVisible = False
      layUcet2.ContentVisible = False
      layUcetDL.ContentVisible = False
    End If
  End Sub
  ''' <summary>
  ''' Setting both the record and the editor keeps the combos showing Nezmenený at once, without
  ''' waiting for the binding to refresh.
  ''' </summary>
  Private Sub NastavOdpisNezmeneny()
    EditObjectPohyb.DanovyOdpis = eMajetokOdpis.Nezmenený
    BImageComboBoxEditDanovyOdpis.EditValue = eMajetokOdpis.Nezmenený
    EditObjectPohyb.UctovnyOdpis = eMajetokOdpis.Nezmenený
    BImageComboBoxEditUctovnyOdpis.EditValue = eMajetokOdpis.Nezmenený
  End Sub
  Private Sub NastavLayoutUzOdpisovany(ByVal value As Boolean)
    layZaciatokOdpisovania.ContentVisible = value
    layNadobCenaDanova.ContentVisible = value
    layNadobCenaUctovna.ContentVisible = value
  End Sub
  ''' <summary>
  ''' Switches both depreciation groups and all four method combos together.
  ''' </summary>
  Private Sub NastavLayoutOdpisy(ByVal Enable As Boolean)
    BLookUpEditDanovaSkupina.Enabled = Enable
    BLookUpEditUctovnaSkupina.Enabled = Enable
    BImageComboBoxEditDanovyOdpis.Enabled = Enable
    BImageComboBoxEditDanovyOdpis1rok.Enabled = Enable
    BImageComboBoxEditUctovnyOdpis.Enabled = Enable
    BImageComboBoxEditUctovnyOdpis1rok.Enabled = Enable
  End Sub
  Private Sub NastavLayoutZmenaOdpSkupiny()
    BLookUpEditDanovaSkupina.Enabled = True
    BLookUpEditUctovnaSkupina.Enabled = True
    layZaciatokOdpisovania.ContentVisible = False
    layNadobCenaDanova.ContentVisible = False
    layNadobCenaUctovna.ContentVisible = False
    layCiastka.ContentVisible = False
    layCiastkaUctovna.ContentVisible = False
    BImageComboBoxEditDanovyOdpis.Enabled = False
    BImageComboBoxEditDanovyOdpis1rok.Enabled = False
    BImageComboBoxEditUctovnyOdpis.Enabled = False
    BImageComboBoxEditUctovnyOdpis1rok.Enabled = False
  End Sub
  ''' <summary>
  ''' Unlike a depreciation group change, the two main method combos stay enabled here; the
  ''' first-year combos stay disabled.
  ''' </summary>
  Private Sub NastavLayoutZmenaSposobuOdpisovania()
    BLookUpEditDanovaSkupina.Enabled = True
    BLookUpEditUctovnaSkupina.Enabled = True
    layZaciatokOdpisovania.ContentVisible = False
    layNadobCenaDanova.ContentVisible = False
    layNadobCenaUctovna.ContentVisible = False
    layCiastka.ContentVisible = False
    layCiastkaUctovna.ContentVisible = False
    BImageComboBoxEditDanovyOdpis.Enabled = True
    BImageComboBoxEditDanovyOdpis1rok.Enabled = False
    BImageComboBoxEditUctovnyOdpis.Enabled = True
    BImageComboBoxEditUctovnyOdpis1rok.Enabled = False
  End Sub

  ''' <summary>
  ''' After loading, a tax amount the user enters is copied to the accounting amount, which can then
  ''' be changed separately.
  ''' </summary>
  Private Sub BCalcEditCiastka_Validated(sender As Object, e As EventArgs) Handles BCalcEditCiastka.Validated
    If Loaded Then
      BCalcEditCiastkaUctovna.Value = BCalcEditCiastka.Value
    End If

  End Sub

  Private Sub BDateEditDatum_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDatum.EditValueChanged
  End Sub
  Private Sub NastavTextZostatkov()

    If DataSpolFun.MaHodnotu(BDateEditDatum.EditValue) Then
      lblTextZostatok.Text = String.Format("(Zostatky k {0})", CDate(BDateEditDatum.EditValue).ToShortDateString)
    Else
      lblTextZostatok.Text = "(Zostatky k dátumu)"
    End If
  End Sub

  ''' <summary>
  ''' The acquisition price is copied the same way, even before loading finishes.
  ''' </summary>
  Private Sub BCalcEditNadobudaciaCena_Validated(sender As Object, e As EventArgs) Handles BCalcEditNadobudaciaCena.Validated
    BCalcEditNadobudaciaCenaUct.Value = BCalcEditNadobudaciaCena.Value
  End Sub

  ''' <summary>
  ''' The lock checks compare records against Datum, so a changed date re-evaluates which editors
  ''' stay enabled.
  ''' </summary>
  Private Sub BDateEditDatum_Validated(sender As Object, e As EventArgs) Handles BDateEditDatum.Validated
    EnablujPrvky()
  End Sub
End Class
End Namespace
