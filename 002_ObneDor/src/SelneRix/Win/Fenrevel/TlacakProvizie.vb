' Builds the data behind four commission reports. It reads invoice line items from documents whose
' document date and last-payment date fall within ranges chosen on the form, optionally limited to
' one organizational unit, and turns each item into a tTlacakProvizie record. Each record gets a
' discount percentage, a commission rate taken from bands entered on the form, and commission
' amounts. Tlac calls PripravMainKolekciu, which fills MainCollection through DajDataPreProvizie
' and NaplnData, and then PripravReport with a report name chosen by ParentIndex. NaplnData uses
' the Uow created in PoShowGroup and the unit selection bound there to VlastnyEditObject. Option
' Compare Text makes the currency test against "CZK" case-insensitive.
Option Compare Text
Imports Fw = ObneDor.Fw
Imports SelneRix = ObneDor.SelneRix
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Namespace SelneRix.Win.Fenrevel
Public Class TlacakProvizie

    ''' <summary>
    ''' Taken from oAplikaciaWin when the form is built. NaplnData uses it only to decide whether an
    ''' earlier accounting year must also be read.
    ''' </summary>
    Private AplikaciaData As Fw.Data.AplikaciaData = oAplikaciaWin.AplikaciaData
    Private panel As Fw.Win.uPanelGrid
    Private vsetkyHlavicky As Fw.Data.XPCollectionSunDisplay
    ''' <summary>
    ''' The lookup editor is bound to this object's OrgJed property in PoShowGroup. NaplnData reads
    ''' the selection from here, and Nothing means no unit filter.
    ''' </summary>
    Public VlastnyEditObject As New NastavenieTlaceInvPrehladu

    Public Class NastavenieTlaceInvPrehladu
        Property OrgJed As ObneDor.EcoSun.Data.tOrganizacnaJednotka
    End Class

    ''' <summary>
    ''' These four dates are copied from the date editors on every NaplnData run. They serve both as
    ''' query bounds and as heading text.
    ''' </summary>
    Private DatumOd As Date
    Private DatumDo As Date
    Private DatumUhrOd As Date
    Private DatumUhrDo As Date
    Private OrgJed As ObneDor.EcoSun.Data.tOrganizacnaJednotka

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The base constructor runs first, then InitializeComponent. The print type is set to global,
    ''' and the panel passed in the parameters is kept.
    ''' </summary>
    Public Sub New(ByVal lParamParSelneRix As TlacakParametreSelneRix, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinSelneRix As AplikaciaWinSelneRix)

        ' toto vola inicializaciu atribudov predka
        MyBase.New(lParamParSelneRix, lstruTlacakTree, lAplikaciaWinSelneRix)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TypTlacenia = eTypTlaceniaTlacak.Globalny
        panel = lParamParSelneRix.Panel

    End Sub

    ''' <summary>
    ''' naplni objektu TlacParam hodnotami
    ''' ktore mu nastavi todle volaci
    ''' </summary>
    ''' <param name="odkial">0-zo zoznamu   1-z gridu</param>
    ''' <param name="cotlacim">0-nahlad 1 - tlac</param>
    ''' <remarks>preberie parametre aktualne zobrazeneho stromu a v zavislosti
    ''' od nich zosklada nazov report file</remarks>
    Public Overrides Sub PripravParametreReportu(ByVal odkial As eGroupNastavenieTlace,
                                                 ByVal lcotlacim As eTypTlace)
        ' Delegates unchanged to the base class, which builds the report file name.
        MyBase.PripravParametreReportu(odkial, lcotlacim)
    End Sub

    ''' <summary>
    ''' Tu sa pripravi objekt s parametrami tlace a zavola sa funkcia pripravy reportu
    ''' </summary>
    ''' <param name="odkial">0-zo zoznamu   1-z gridu</param>
    ''' <returns></returns>
    ''' <remarks>
    ''' </remarks>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace,
                                   ByVal cotlacim As eTypTlace) As Boolean
        ' When the base check fails, nothing is built, but the method still returns True to its
        ' caller.
        If MyBase.Tlac(odkial, cotlacim) = False Then
            Return True
        End If

        ' MainCollection must be filled before PripravReport runs, because the report reads from
        ' it.
        PripravMainKolekciu(odkial)

        ' Each of the four parent indexes maps to its own report name. Any other index builds no
        ' report and still returns True. Keep these names in step with ChcemPridatVlastne.
        Select Case oTlacakTree.ParentIndex
            Case Is = 1412
                PripravReport("RPT_FENREVEL_ProvizieSuma", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            Case Is = 1413
                PripravReport("RPT_FENREVEL_ProvizieZlavy", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            Case Is = 1414
                PripravReport("RPT_FENREVEL_ProvizieDoklady", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            Case Is = 1415
                PripravReport("RPT_FENREVEL_ProvizieFirmy", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
        End Select

        Return True
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        ' Custom entries are registered only for nodes in the custom state, and they use the same
        ' report names as Tlac.
        If oTlacakTree.TypStav = eTypStav.Vlastny Then
            Select Case oTlacakTree.ParentIndex
                Case Is = 1412
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_ProvizieSuma")
                Case Is = 1413
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_ProvizieZlavy")
                Case Is = 1414
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_ProvizieDoklady")
                Case Is = 1415
                    PridajVlastne(oTlacakTree, "RPT_FENREVEL_ProvizieFirmy")

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Tu sa vypocitaju data pre vyber z databazy a vytvori potrebna kolekcia
    ''' </summary>
    ''' <param name="odkial"></param>
    ''' <returns></returns>
    ''' <remarks>v parente je fukcia na naplnenie puste - len kvoli volaniu priamo 
    ''' a vyvolane napr zo spracovania mailov aby file bol naplneny</remarks>
    Public Overrides Function PripravMainKolekciu(ByVal odkial As Integer) As Boolean
        ' Always returns True, because no path sets hRet to False.
        Dim hRet As Boolean = True
        Dim NastFenrevelG As ObneDor.EcoSun.Data.tNastaveniaOasisGlobal
        NastFenrevelG = CType(Uow.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis

        Select Case oTlacakTree.ParentIndex
            Case 1412, 1413, 1414, 1415
                ' TypCollection is set together with MainCollection so the report receives the
                ' element type of the records.
                TypCollection = GetType(ObneDor.EcoSun.Data.tTlacakProvizie)
                MainCollection = DajDataPreProvizie()

            Case Else
                ' pre ine nic
        End Select

        Return hRet

    End Function

    Private Function DajDataPreProvizie() As Fw.Data.XPCollectionSunDisplay
        ' The collection is bound to the current Uow and holds tTlacakProvizie objects. NaplnData
        ' fills it in memory, and no query is loaded here.
        Dim col As Fw.Data.XPCollectionSunDisplay = New Fw.Data.XPCollectionSunDisplay(Uow,
                                                                            GetType(ObneDor.EcoSun.Data.tTlacakProvizie),
                                                                            False)
        NaplnData(col)
        Return col
    End Function

    ''' <summary>
    ''' Nacitanie kontextu - je to oprava 15.12.2008
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()

        ' A fresh unit of work is created each time the group is shown. DajDataPreProvizie and
        ' NaplnData both read from it, so the records they create belong to this session.
        Uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

        ' naplnenie combo - uz netreba ale ostane to stereotypne
        Dim view As Fw.Data.XpViewSun = Fw.Data.DataSpolFun.GetView(Of ObneDor.EcoSun.Data.tOrganizacnaJednotka)(Uow,
                                                                  Nothing,
                                                                  Nothing)
        ' Binds the lookup to VlastnyEditObject.OrgJed through EditValueObject. This is how the
        ' chosen unit reaches NaplnData.
        Fw.Win.SpolFun.BindXpoLookupView(BLookUpEditOrgJed,
                          "OrgJed",
                          view,
                          "OrgJed",
                          New String() {"OrgJed"},
                          VlastnyEditObject,
                          0, -1,
                          "EditValueObject")


        ' An editor is set to Now only when MaHodnotu reports a value and that value converts to
        ' the default Date. The same check repeats for the other three date editors.
        If Fw.Data.DataSpolFun.MaHodnotu(BDateEditOdDoklad.EditValue) Then
            If CDate(BDateEditOdDoklad.EditValue) = Nothing Then
                BDateEditOdDoklad.EditValue = Now()
            End If
        End If
        If Fw.Data.DataSpolFun.MaHodnotu(BDateEditDoDoklad.EditValue) Then
            If CDate(BDateEditDoDoklad.EditValue) = Nothing Then
                BDateEditDoDoklad.EditValue = Now()
            End If
        End If

        If Fw.Data.DataSpolFun.MaHodnotu(BDateEditOdUhrada.EditValue) Then
            If CDate(BDateEditOdUhrada.EditValue) = Nothing Then
                BDateEditOdUhrada.EditValue = Now()
            End If
        End If
        If Fw.Data.DataSpolFun.MaHodnotu(BDateEditDoUhrada.EditValue) Then
            If CDate(BDateEditDoUhrada.EditValue) = Nothing Then
                BDateEditDoUhrada.EditValue = Now()
            End If
        End If


    End Sub

    Private Sub NaplnData(ByVal col As Fw.Data.XPCollectionSunDisplay)
        Dim NadpisNormalny As String = ""
        Dim NadpisDatumy As String = ""
        Dim NadpisDatumyUhrad As String = ""
        ' The filter state is captured once per run, so every item is judged against the same unit
        ' and date bounds.
        OrgJed = VlastnyEditObject.OrgJed
        DatumOd = BDateEditOdDoklad.EditValue
        DatumDo = BDateEditDoDoklad.EditValue
        DatumUhrOd = BDateEditOdUhrada.EditValue
        DatumUhrDo = BDateEditDoUhrada.EditValue
        Dim UzivajDL As Boolean = False
        ' A checked box clears UzivajDL. The unit is then taken from the delivery address, meaning
        ' its branch's unit when set, otherwise its organization's unit. An unchecked box uses the
        ' unit of the organization on the document cast to tDokladFenrevelShop.
        If CheckEditFajkaDL.Checked = True Then
            UzivajDL = False
        Else
            UzivajDL = True
        End If

        Select Case oTlacakTree.ParentIndex
            Case Is = 1412
                NadpisNormalny = "Provízie - sumárna zostava."
            Case Is = 1413
                NadpisNormalny = "Provízie - položková zostava."
            Case Is = 1414
                NadpisNormalny = "Provízie - zostava po dokladoch."
            Case Is = 1415
                NadpisNormalny = "Provízie - zostava po firmách."
        End Select

        ' Headings use ToShortDateString, so their format follows the current culture.
        NadpisDatumy = "Doklady za obdobie od: " + DatumOd.ToShortDateString() + " do :" + DatumDo.ToShortDateString()
        NadpisDatumyUhrad = "Úhrady za obdobie od: " + DatumUhrOd.ToShortDateString() + " do :" + DatumUhrDo.ToShortDateString()
        Dim pomColStar As List(Of ObneDor.EcoSun.Data.tPolFS) = Nothing
        Dim pomRokStar As String = Nothing
        Dim pomColNove As IEnumerable(Of ObneDor.EcoSun.Data.tPolFS)
        Dim pomColKU As List(Of ObneDor.EcoSun.Data.tPolFS)
        Dim PomPolStar As ObneDor.EcoSun.Data.tPolFS = Nothing
        Dim PomProvizia As ObneDor.EcoSun.Data.tTlacakProvizie
        ' Only DatumOd decides whether one earlier year is read. In calendar mode this happens
        ' when DatumOd's year is one less than the application year; for example, application year
        ' N with DatumOd in year N-1 reads year N-1. In non-calendar mode it is the fiscal year
        ' containing DatumOd, when that differs from the current one.
        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            If DatumOd.Year + 1 = CInt(AplikaciaData.Rok) Then
                pomRokStar = DatumOd.Year.ToString
            End If
        Else
            Dim pomROT = AplikaciaData.ROTDict.RokPreDatum(DatumOd)
            If pomROT IsNot Nothing Then
                If pomROT.Rok <> AplikaciaData.ROT.AppRok.Rok Then
                    pomRokStar = pomROT.Rok
                End If
            End If
        End If
        If pomRokStar IsNot Nothing Then
            Dim uowStary As Fw.Data.UnitOfWorkSun
            ' Items loaded through this separate unit of work belong to another session. The loop
            ' below therefore reloads their units by Oid into Uow.
            uowStary = DatoveFunkcieSelnerix.DajUowRoka(pomRokStar, Uow, False, "1")

            ' A document is kept only when both its date and its last-payment date lie inside
            ' their inclusive ranges. The comparison uses .Date, so times of day are ignored.
            ' Items are then matched to these document Oids.
            Dim evy = (From d As ObneDor.EcoSun.Data.tDokladVE In uowStary.Query(Of ObneDor.EcoSun.Data.tDokladVE)
                       Where ((((d.Datum.Date >= DatumOd.Date) And (d.Datum.Date <= DatumDo.Date)) And
                             ((d.Saldo.DatumPoslednejUhrady.Date >= DatumUhrOd.Date) And (d.Saldo.DatumPoslednejUhrady.Date <= DatumUhrDo.Date))))
                       Select d.Oid).ToList

            Dim polozky As IEnumerable(Of ObneDor.EcoSun.Data.tPolFS) = From p As ObneDor.EcoSun.Data.tPolFS In uowStary.Query(Of ObneDor.EcoSun.Data.tPolFS)
                                                                  Where evy.Contains(p.DokladFS.Oid)
            If OrgJed IsNot Nothing Then
                If UzivajDL = True Then
                    ' Reference equality against the selected unit. In delivery-address mode the
                    ' branch's unit wins, and the organization's unit is used when the branch has
                    ' none.
                    polozky = polozky.Where(Function(x) CType(x.DokladFS, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.OrganizacnaJednotka Is OrgJed)
                Else
                    polozky = polozky.Where(Function(x) If(CType(x.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka.OrganizacnaJednotka Is Nothing, CType(x.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Organizacia.OrganizacnaJednotka, CType(x.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka.OrganizacnaJednotka) Is OrgJed)
                End If
            Else
            End If
            pomColStar = polozky.ToList
        Else

        End If

        ' rok u 1.1.-31.12.
        ' doklady za obdobie od do
        Dim evz = (From d As ObneDor.EcoSun.Data.tDokladVE In Uow.Query(Of ObneDor.EcoSun.Data.tDokladVE)
                   Where ((((d.Datum.Date >= DatumOd.Date) And (d.Datum.Date <= DatumDo.Date)) And
                         ((d.Saldo.DatumPoslednejUhrady.Date >= DatumUhrOd.Date) And (d.Saldo.DatumPoslednejUhrady.Date <= DatumUhrDo.Date))))
                   Select d.Oid).ToList

        pomColNove = From p As ObneDor.EcoSun.Data.tPolFS In Uow.Query(Of ObneDor.EcoSun.Data.tPolFS)
                     Where evz.Contains(p.DokladFS.Oid)
        ' The same unit filter is applied to current-year items. The third heading also records
        ' which unit, or all units, the report covers.
        If OrgJed IsNot Nothing Then
            If UzivajDL = True Then
                pomColNove = pomColNove.Where(Function(x) CType(x.DokladFS, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.OrganizacnaJednotka Is OrgJed)
            Else
                pomColNove = pomColNove.Where(Function(x) If(CType(x.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka.OrganizacnaJednotka Is Nothing, CType(x.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Organizacia.OrganizacnaJednotka, CType(x.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka.OrganizacnaJednotka) Is OrgJed)
            End If
            NadpisDatumyUhrad = NadpisDatumyUhrad + ". Org.jednotka:" + OrgJed.OrgJed
        Else
            NadpisDatumyUhrad = NadpisDatumyUhrad + ". Všetky org. jednotky."
        End If
        ' Current-year items come first, and earlier-year items are appended after them in one
        ' list.
        pomColKU = pomColNove.ToList

        If pomColStar IsNot Nothing Then
            For Each staraPolozka As ObneDor.EcoSun.Data.tPolFS In pomColStar
                pomColKU.Add(staraPolozka)
            Next
        End If

        For Each ItemP As ObneDor.EcoSun.Data.tPolFS In pomColKU
            ' Every record is created in Uow, whichever session its source item came from.
            PomProvizia = New ObneDor.EcoSun.Data.tTlacakProvizie(Uow)
            ' An item from Uow can take its unit reference directly. An item from the earlier
            ' year's session has its unit fetched by Oid into Uow, so the record never points into
            ' another session.
            If ItemP.Uow Is Uow Then
                If UzivajDL Then
                    PomProvizia.OrgJed = CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.OrganizacnaJednotka
                Else
                    ' With no branch, the organization's unit is used. With no organization, the
                    ' branch's unit is used. When both are set, no unit is assigned.
                    If CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka Is Nothing Then
                        PomProvizia.OrgJed = CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Organizacia.OrganizacnaJednotka
                    Else
                        If CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Organizacia Is Nothing Then
                            PomProvizia.OrgJed = CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka.OrganizacnaJednotka
                        Else
                            ' tento pripad sa nema vyskatovat - ale co ...
                        End If
                    End If
                End If
            Else
                If UzivajDL Then
                    If CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.OrganizacnaJednotka IsNot Nothing Then
                        PomProvizia.OrgJed = Uow.GetObjectByKey(Of ObneDor.EcoSun.Data.tOrganizacnaJednotka)(CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.OrganizacnaJednotka.Oid)
                    End If
                Else
                    ' The result of this step is overwritten below when a branch unit or an
                    ' organization unit exists. In effect, the branch's unit is preferred and the
                    ' organization's unit is the fallback.
                    If If(CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka.OrganizacnaJednotka Is Nothing, CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Organizacia.OrganizacnaJednotka, CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka.OrganizacnaJednotka) IsNot Nothing Then
                        PomProvizia.OrgJed = Uow.GetObjectByKey(Of ObneDor.EcoSun.Data.tOrganizacnaJednotka)(If(CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka.OrganizacnaJednotka Is Nothing, CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Organizacia.OrganizacnaJednotka, CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka.OrganizacnaJednotka).Oid)
                    End If
                    If (CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka IsNot Nothing) AndAlso (CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka.OrganizacnaJednotka) IsNot Nothing Then
                        PomProvizia.OrgJed = Uow.GetObjectByKey(Of ObneDor.EcoSun.Data.tOrganizacnaJednotka)(CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Prevadzka.OrganizacnaJednotka.Oid)
                    Else
                        If CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Organizacia IsNot Nothing AndAlso CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Organizacia.OrganizacnaJednotka IsNot Nothing Then
                            PomProvizia.OrgJed = Uow.GetObjectByKey(Of ObneDor.EcoSun.Data.tOrganizacnaJednotka)(CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDoklad).AdresaDorucenia.Organizacia.OrganizacnaJednotka.Oid)
                        Else

                        End If

                    End If
                End If

            End If

            ' Header data is copied from the document. A document with no currency is treated as
            ' EUR.
            PomProvizia.DatumPoslednejUhrady = CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDoklad).Saldo.DatumPoslednejUhrady
            PomProvizia.CisloFaktury = ItemP.DokladFS.CisloFa
            PomProvizia.DatumSplatnosti = ItemP.DokladFS.DatumSplatnosti
            PomProvizia.OrganizaciaNazov = CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDokladFenrevelShop).Organizacia.Nazov
            If CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDokladFenrevelShop).Mena Is Nothing Then
                PomProvizia.MenaCZK = "EUR"
            Else
                PomProvizia.MenaCZK = CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDokladFenrevelShop).Mena.KodMeny
            End If
            PomProvizia.Kusy = ItemP.Vydaj
            PomProvizia.Kusy = ItemP.Vydaj_mj
            PomProvizia.CenaBezDph = ItemP.CenaBezDph
            PomProvizia.CenaSDph = ItemP.CenaDph
            PomProvizia.CenaZah = ItemP.CmCenaBezDph
            PomProvizia.CenaFakturovana = ItemP.SpoluBezDPH
            ' Without a stock card or catalog entry, the item's own name fills both name fields,
            ' and both list prices are zero, so no discount is computed.
            If ItemP.SkladKarta Is Nothing Then
                PomProvizia.KartaCmat = ItemP.Nazov
                PomProvizia.KartaNazov = ItemP.Nazov
                PomProvizia.Cena4 = 0
                PomProvizia.Cena5 = 0
            Else
                ' ak mam katalogovu kartu berem odtial v lubovolnom pripade
                If ItemP.SkladKarta.Katalog Is Nothing Then
                    PomProvizia.KartaCmat = ItemP.Nazov
                    PomProvizia.KartaNazov = ItemP.Nazov
                    PomProvizia.Cena4 = 0
                    PomProvizia.Cena5 = 0
                Else
                    PomProvizia.KartaCmat = ItemP.SkladKarta.Katalog.Cislo
                    PomProvizia.KartaNazov = ItemP.SkladKarta.Katalog.Nazov
                    ' Price 4 is used when its validity date is on or before the document date.
                    ' Otherwise the price in CenaBezDph4S is used, falling back to CenaBezDph4
                    ' when that is zero. Price 5 below follows the same rule.
                    If ItemP.SkladKarta.Katalog.PlatnostCeny4.Date <= CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDokladFenrevelShop).Datum.Date Then
                        PomProvizia.Cena4 = ItemP.SkladKarta.Katalog.CenaBezDph4
                    Else
                        PomProvizia.Cena4 = ItemP.SkladKarta.Katalog.CenaBezDph4S
                        If PomProvizia.Cena4 = 0 Then
                            PomProvizia.Cena4 = ItemP.SkladKarta.Katalog.CenaBezDph4
                        End If
                    End If
                    If ItemP.SkladKarta.Katalog.PlatnostCeny5.Date <= CType(ItemP.DokladFS, ObneDor.EcoSun.Data.tDokladFenrevelShop).Datum.Date Then
                        PomProvizia.Cena5 = ItemP.SkladKarta.Katalog.CenaBezDph5
                    Else
                        PomProvizia.Cena5 = ItemP.SkladKarta.Katalog.CenaBezDph5S
                        If PomProvizia.Cena5 = 0 Then
                            PomProvizia.Cena5 = ItemP.SkladKarta.Katalog.CenaBezDph5
                        End If
                    End If
                End If
            End If
            ' CZK documents compare CenaZah with Cena5, and others compare CenaBezDph with Cena4.
            ' The percentage is set only when the price is below a nonzero list price. Example:
            ' Cena4 50 and CenaBezDph 40 give (50-40)*100/50 = 20, rounded to 3 decimals.
            If PomProvizia.MenaCZK = "CZK" Then
                PomProvizia.CenaCennik = PomProvizia.Cena5
                If (PomProvizia.CenaZah < PomProvizia.Cena5) And (PomProvizia.Cena5 <> 0) Then
                    PomProvizia.VypocitanePercento = Math.Round((((PomProvizia.Cena5 - PomProvizia.CenaZah) * 100) / PomProvizia.Cena5), 3)
                End If
            Else
                PomProvizia.CenaCennik = PomProvizia.Cena4
                If (PomProvizia.CenaBezDph < PomProvizia.Cena4) And (PomProvizia.Cena4 <> 0) Then
                    PomProvizia.VypocitanePercento = Math.Round((((PomProvizia.Cena4 - PomProvizia.CenaBezDph) * 100) / PomProvizia.Cena4), 3)
                End If
            End If
            If ItemP.SkladKarta Is Nothing Then
            Else
                If ItemP.SkladKarta.Katalog Is Nothing Then
                Else
                    ' Catalog items marked NieZlavy get a "*" prefix on their name and a zero
                    ' percentage, which puts them in the first band.
                    If ItemP.SkladKarta.Katalog.NieZlavy Then
                        PomProvizia.KartaNazov = "*" + PomProvizia.KartaNazov
                        PomProvizia.VypocitanePercento = 0
                    End If
                End If
            End If


            ' Each band reads its commission rate from a calc editor's text converted to Integer,
            ' and ProviziaPoradie orders the bands in the report. Example: 20 falls in the
            ' 10.00001 to 20 band. A value of 100, as from a zero price against a nonzero list
            ' price, matches no case and leaves these fields unset.
            Select Case PomProvizia.VypocitanePercento
                Case 0 To 4.999999999D
                    PomProvizia.ProviziaPercento = CType(BCalcEditZlava0.Text, Integer)
                    PomProvizia.ProviziaText = "Úhrady v zľave 0-4,9%."
                    PomProvizia.ProviziaPoradie = 1
                Case 5 To 10
                    PomProvizia.ProviziaPercento = CType(BCalcEditZlava5_10.Text, Integer)
                    PomProvizia.ProviziaText = "Úhrady v zľave 5-10%."
                    PomProvizia.ProviziaPoradie = 2
                Case 10.00001D To 20
                    PomProvizia.ProviziaPercento = CType(BCalcEditZlava10_20.Text, Integer)
                    PomProvizia.ProviziaText = "Úhrady v zľave 10,1-20%."
                    PomProvizia.ProviziaPoradie = 3
                Case 20.00001D To 29.999999D
                    PomProvizia.ProviziaPercento = CType(BCalcEditZlava20_29.Text, Integer)
                    PomProvizia.ProviziaText = "Úhrady v zľave 20,1-29,9%."
                    PomProvizia.ProviziaPoradie = 4
                Case 30 To 31.99999999D
                    PomProvizia.ProviziaPercento = CType(BCalcEditZlava30_31.Text, Integer)
                    PomProvizia.ProviziaText = "Úhrady v zľave 30-31,9%."
                    PomProvizia.ProviziaPoradie = 5
                Case 32 To 34.99999999D
                    PomProvizia.ProviziaPercento = CType(BCalcEditZlava32_34.Text, Integer)
                    PomProvizia.ProviziaText = "Úhrady v zľave 32-34,9%."
                    PomProvizia.ProviziaPoradie = 6
                Case 35 To 36.99999999D
                    PomProvizia.ProviziaPercento = CType(BCalcEditZlava35_36.Text, Integer)
                    PomProvizia.ProviziaText = "Úhrady v zľave 35-36,9%."
                    PomProvizia.ProviziaPoradie = 7
                Case 37 To 39.99999999D
                    PomProvizia.ProviziaPercento = CType(BCalcEditZlava37_39.Text, Integer)
                    PomProvizia.ProviziaText = "Úhrady v zľave 37-39,9%."
                    PomProvizia.ProviziaPoradie = 8
                Case 40 To 99.99999999D
                    PomProvizia.ProviziaPercento = CType(BCalcEditZlava40_99.Text, Integer)
                    PomProvizia.ProviziaText = "Úhrady v zľave 40% a viac."
                    PomProvizia.ProviziaPoradie = 9
            End Select

            ' The on-time bonus applies when the due date is on or after the last payment date, so
            ' paying on the due date itself qualifies.
            If PomProvizia.DatumSplatnosti >= PomProvizia.DatumPoslednejUhrady Then
                PomProvizia.ProviziaVsplatnosti = CType(BCalcEditZaplateneVsplatnosti.Text, Integer)
            End If

            ' Items with no stock card, or with a card marked Neskladova, have every commission
            ' field reset to zero. This overrides the band chosen above.
            If ItemP.SkladKarta Is Nothing Then
                PomProvizia.ProviziaPercento = 0
                PomProvizia.ProviziaText = "Neskladová položka 0%"
                PomProvizia.ProviziaVsplatnosti = 0
                PomProvizia.ProviziaPoradie = 0
            Else
                If ItemP.SkladKarta.Neskladova Then
                    PomProvizia.ProviziaPercento = 0
                    PomProvizia.ProviziaText = "Neskladová položka 0%"
                    PomProvizia.ProviziaVsplatnosti = 0
                    PomProvizia.ProviziaPoradie = 0
                End If
                If ItemP.SkladKarta.Katalog Is Nothing Then
                Else
                    If ItemP.SkladKarta.Katalog.NieZlavy Then

                    End If
                End If
            End If
            ' Amounts are the invoiced amount times a rate, divided by 100 and rounded to 4
            ' decimals. Example: 200 at 3 gives 6 and 200 at 1 on time gives 2, so the total is 8.
            PomProvizia.ProviziaEUR = Math.Round(PomProvizia.CenaFakturovana * PomProvizia.ProviziaPercento / 100, 4)
            PomProvizia.ProviziaEURsplatnost = Math.Round(PomProvizia.CenaFakturovana * PomProvizia.ProviziaVsplatnosti / 100, 4)
            PomProvizia.ProviziaEURspolu = PomProvizia.ProviziaEUR + PomProvizia.ProviziaEURsplatnost
            ' The same three headings are stored on every record so the report can print them from
            ' any row.
            PomProvizia.Nadpis1 = NadpisNormalny
            PomProvizia.Nadpis2 = NadpisDatumy
            PomProvizia.Nadpis3 = NadpisDatumyUhrad
            ' Records are only added to the display collection. Nothing here commits Uow.
            col.Add(PomProvizia)
        Next

    End Sub

End Class
End Namespace
