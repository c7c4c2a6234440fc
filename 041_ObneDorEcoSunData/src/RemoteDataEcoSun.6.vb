' Brings one local card up to date from a single row of a remote view, so that a caller can
' refresh many cards quickly without a full update. The card is looked up by its Oid in the local
' unit of work, and the current period is set on that unit of work. Catalog number and name are
' copied next, then the VAT rate and purchase prices, which depend on the AZ flag, then only the
' sale price level the shop setting selects, then stock. The changed card is then added to the
' batch. Problems are reported through the OnAktualizaciaStatus event, and only when pCezGUI is
' True.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.SpolocneFunkcieDAta
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraEditors
Imports LinqToDB
Imports LinqToDB.Data
Imports System.Runtime.Caching
Imports ObneDor.EcoSun.Base
Imports ObneDor.EcoSun.Data.Consts
Imports ObneDor.EcoSun.Data.SpolocneFunkcieData.EetUtils
Imports System.Runtime.CompilerServices


Partial Public Class RemoteDataEcoSun
    Implements IDisposable

    ''' <summary>
    ''' Works only on an existing card. It changes that card's properties in pLokalneUow and queues
    ''' it in pDavka, but saves nothing itself. Every value is read from pRemoteViewRecord by a key
    ''' that is the dotted path of property names. Catalog values use a path through Katalog, such
    ''' as Katalog, then Cislo. Card values use the flat "…Neviazana" property names. pLokalnySklad
    ''' is not read anywhere in this method.
    ''' </summary>
    Private Sub AktualizaciaKartaRychla(ByVal pLokalneUow As UnitOfWorkEcoSun,
                                        ByVal pRemoteViewRecord As ViewRecord,
                                        ByVal pLokalnySklad As tSklad,
                                        ByVal pKartaOid As Guid,
                                        ByVal pCezGUI As Boolean,
                                        ByVal pDavka As DavkaAktualizacieKariet)
        ' The Guid is passed as the positional "?" parameter of the parsed criteria, so it is
        ' never formatted into the criteria text. The result is Nothing when no local card has
        ' that Oid.
        Dim actKarta As tKarta = Nothing
        actKarta = pLokalneUow.FindObject(Of tKarta)(CriteriaOperator.Parse(String.Format("{0} = ?", tKarta.Fields.Oid.PropertyName), pKartaOid))
        ' A card missing locally is skipped without an exception and is never added to the batch.
        ' With a GUI, a Critical status carrying the Oid tells the user that only a full update
        ' can create it.
        If actKarta Is Nothing Then
            If pCezGUI Then
                RaiseEvent OnAktualizaciaStatus(DXErrorProvider.ErrorType.Critical, "Lokálna karta nebola nájdená! Je potrebná úplná aktualizácia.", $"Oid: {pKartaOid.ToString()}")
            End If
            Exit Sub
        End If
        ' Both ends of the period range are the current period, LokalneAppData.ROT.Obdobie. The
        ' range is set on the card's own unit of work before any price or stock value is assigned,
        ' so later steps on this card see a single-period range.
        actKarta.Uow.ParamObjekt = New ParametreObdobiaPreUow(LokalneAppData.ROT.Obdobie, LokalneAppData.ROT.Obdobie)
        ' The record must hold non-null values for number and name, because ToString() on Nothing
        ' throws a NullReferenceException. The values are stored exactly as received, with no
        ' cleaning applied here.
        actKarta.Katalog.Cislo = pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.Cislo.PropertyName}").ToString()
        actKarta.Katalog.Nazov = pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.Nazov.PropertyName}").ToString()
        ' These checks only report problems and never change Cislo or Nazov. Each runs separately,
        ' so a card with a bad number and a bad name raises two Information events. Both events
        ' carry the same Oid, number and name details.
        If pCezGUI Then
            ' The cleaned string is compared with the raw one, and any difference triggers the
            ' report. For example, a number with a trailing space cleans to a different string, so
            ' the event fires. A number that is already clean cleans to itself, and nothing is
            ' raised.
            If Retazce.OdstranZleZnakyPreDatabazu(actKarta.Katalog.Cislo) <> actKarta.Katalog.Cislo Then
                RaiseEvent OnAktualizaciaStatus(DXErrorProvider.ErrorType.Information,
                                                "Číslo karty centrály začína alebo končí medzerou alebo obsahuje neplatné znaky - pri ukladaní na prevádzke sa to odstráni - karty nikdy nebudú zosynchronizované - otvorte a uložte ju na centrále pre odstránenie neplatných znakov aj tam",
                                                $"Oid: {pKartaOid.ToString }, číslo: {actKarta.Katalog.Cislo}, názov: {actKarta.Katalog.Nazov}")
            End If
            If Retazce.OdstranZleZnakyPreDatabazu(actKarta.Katalog.Nazov) <> actKarta.Katalog.Nazov Then
                RaiseEvent OnAktualizaciaStatus(DXErrorProvider.ErrorType.Information,
                                                "Názov karty centrály začína alebo končí medzerou alebo obsahuje neplatné znaky - pri ukladaní na prevádzke sa to odstráni - karty nikdy nebudú zosynchronizované - otvorte a uložte ju na centrále pre odstránenie neplatných znakov aj tam",
                                                $"Oid: {pKartaOid.ToString }, číslo: {actKarta.Katalog.Cislo}, názov: {actKarta.Katalog.Nazov}")
            End If
        End If
        ' Under the AZ flag the VAT rate is taken from the remote row. It is matched to a local
        ' tDphSadzba by the same Oid.
        If LokalneAppData.SpolocneAppData.AZ Then
            Dim pomOid As Object = pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.DphSadzba.PropertyName}.{tDphSadzba.Fields.Oid.PropertyName}")
            ' If the remote row has no VAT rate Oid, the local rate is left unchanged.
            If pomOid IsNot Nothing Then
                Dim helper = pLokalneUow.FindObjectByOid(Of tDphSadzba)(CType(pomOid, Guid), False)
                ' A rate Oid that does not exist locally is ignored quietly, and the card keeps
                ' its current rate with no status event.
                If helper IsNot Nothing Then
                    actKarta.Katalog.DphSadzba = helper
                End If
            End If
        End If
        ' Under the AZ flag, purchase prices are not copied from the remote row at all. The ten
        ' purchase fields are cleared instead: four catalog prices and their validity, plus four
        ' card prices and their validity. Without the flag, the same ten fields are copied from
        ' the row.
        If LokalneAppData.SpolocneAppData.AZ Then
            ' All four price amounts are set to 0, and the validity is set to Nothing, on both the
            ' catalog and the card. The catalog and card values are kept separately, so both must
            ' be cleared.
            actKarta.Katalog.CenaNakupSDph = 0
            actKarta.Katalog.CenaNakupBezDph = 0
            actKarta.Katalog.CenaNakupSDphS = 0
            actKarta.Katalog.CenaNakupBezDphS = 0
            actKarta.Katalog.PlatnostCenaNakup = Nothing
            actKarta.CenaNakupSDph = 0
            actKarta.CenaNakupBezDph = 0
            actKarta.CenaNakupSDphS = 0
            actKarta.CenaNakupBezDphS = 0
            actKarta.PlatnostCenaNakup = Nothing
        Else
            ' If the record returns Nothing for a column, Convert.ToDecimal yields 0 and
            ' Convert.ToDateTime yields DateTime.MinValue rather than failing. Any other value
            ' that is not convertible throws, and the card is left half updated.
            actKarta.Katalog.CenaNakupSDph = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaNakupSDph.PropertyName}"))
            actKarta.Katalog.CenaNakupBezDph = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaNakupBezDph.PropertyName}"))
            actKarta.Katalog.CenaNakupSDphS = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaNakupSDphS.PropertyName}"))
            actKarta.Katalog.CenaNakupBezDphS = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaNakupBezDphS.PropertyName}"))
            actKarta.Katalog.PlatnostCenaNakup = Convert.ToDateTime(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.PlatnostCenaNakup.PropertyName}"))
            ' The card-level purchase prices come from the "…Neviazana" columns, not from the
            ' catalog path. Catalog and card can therefore receive different values from the same
            ' row.
            actKarta.CenaNakupSDph = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaNakupSDphNeviazana.PropertyName}"))
            actKarta.CenaNakupBezDph = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaNakupBezDphNeviazana.PropertyName}"))
            actKarta.CenaNakupSDphS = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaNakupSDphSNeviazana.PropertyName}"))
            actKarta.CenaNakupBezDphS = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaNakupBezDphSNeviazana.PropertyName}"))
            actKarta.PlatnostCenaNakup = Convert.ToDateTime(pRemoteViewRecord($"{tKarta.Fields.PlatnostCenaNakupNeviazana.PropertyName}"))
        End If


        ' This call runs after the purchase prices are set and before any sale price is copied. It
        ' therefore sees the new purchase prices and the old sale prices. Moving it below the
        ' Select Case would change what it works with.
        AktualizaciaKarietMamKartuOznacit(actKarta, Nothing, pRemoteViewRecord, True)

        ' Only the price level chosen by the shop setting VydavatZaCenu is copied, and the other
        ' seven levels keep their local values. For example, with Cena_3, twelve fields are set.
        ' Six are on the catalog: CenaDph3, CenaBezDph3, CenaBezDph3S, CenaDph3S, PlatnostCeny3
        ' and Prirazka3. The other six are the matching card fields, read from the "…3…Neviazana"
        ' columns.
        Select Case LokalneAppData.Nastavenia.PocitacShop.VydavatZaCenu
            ' Every branch has the same shape. It has six catalog fields read through the Katalog
            ' path, then six card fields read from "…Neviazana" columns. If a new level is added,
            ' it needs a Case written the same way; otherwise that level is never synchronised
            ' here.
            Case eAkaCenaTyp.Cena_1
                actKarta.Katalog.CenaDph1 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaDph1.PropertyName}"))
                actKarta.Katalog.CenaBezDph1 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaBezDph1.PropertyName}"))
                actKarta.Katalog.CenaBezDph1S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaBezDph1S.PropertyName}"))
                actKarta.Katalog.CenaDph1S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaDph1S.PropertyName}"))
                actKarta.Katalog.PlatnostCeny1 = Convert.ToDateTime(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.PlatnostCeny1.PropertyName}"))
                actKarta.Katalog.Prirazka1 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.Prirazka1.PropertyName}"))
                actKarta.CenaDph1 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaDph1Neviazana.PropertyName}"))
                actKarta.CenaBezDph1 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaBezDph1Neviazana.PropertyName}"))
                actKarta.CenaBezDph1S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaBezDph1SNeviazana.PropertyName}"))
                actKarta.CenaDph1S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaDph1SNeviazana.PropertyName}"))
                actKarta.PlatnostCeny1 = Convert.ToDateTime(pRemoteViewRecord($"{tKarta.Fields.PlatnostCeny1Neviazana.PropertyName}"))
                actKarta.Prirazka1 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Prirazka1Neviazana.PropertyName}"))
            ' These are the same twelve assignments as in the level 1 branch, using the level 2
            ' property names.
            Case eAkaCenaTyp.Cena_2
                actKarta.Katalog.CenaDph2 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaDph2.PropertyName}"))
                actKarta.Katalog.CenaBezDph2 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaBezDph2.PropertyName}"))
                actKarta.Katalog.CenaBezDph2S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaBezDph2S.PropertyName}"))
                actKarta.Katalog.CenaDph2S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaDph2S.PropertyName}"))
                actKarta.Katalog.PlatnostCeny2 = Convert.ToDateTime(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.PlatnostCeny2.PropertyName}"))
                actKarta.Katalog.Prirazka2 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.Prirazka2.PropertyName}"))
                actKarta.CenaDph2 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaDph2Neviazana.PropertyName}"))
                actKarta.CenaBezDph2 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaBezDph2Neviazana.PropertyName}"))
                actKarta.CenaBezDph2S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaBezDph2SNeviazana.PropertyName}"))
                actKarta.CenaDph2S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaDph2SNeviazana.PropertyName}"))
                actKarta.PlatnostCeny2 = Convert.ToDateTime(pRemoteViewRecord($"{tKarta.Fields.PlatnostCeny2Neviazana.PropertyName}"))
                actKarta.Prirazka2 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Prirazka2Neviazana.PropertyName}"))
            ' These are the same twelve assignments, using the level 3 property names.
            Case eAkaCenaTyp.Cena_3
                actKarta.Katalog.CenaDph3 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaDph3.PropertyName}"))
                actKarta.Katalog.CenaBezDph3 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaBezDph3.PropertyName}"))
                actKarta.Katalog.CenaBezDph3S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaBezDph3S.PropertyName}"))
                actKarta.Katalog.CenaDph3S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaDph3S.PropertyName}"))
                actKarta.Katalog.PlatnostCeny3 = Convert.ToDateTime(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.PlatnostCeny3.PropertyName}"))
                actKarta.Katalog.Prirazka3 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.Prirazka3.PropertyName}"))
                actKarta.CenaDph3 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaDph3Neviazana.PropertyName}"))
                actKarta.CenaBezDph3 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaBezDph3Neviazana.PropertyName}"))
                actKarta.CenaBezDph3S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaBezDph3SNeviazana.PropertyName}"))
                actKarta.CenaDph3S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaDph3SNeviazana.PropertyName}"))
                actKarta.PlatnostCeny3 = Convert.ToDateTime(pRemoteViewRecord($"{tKarta.Fields.PlatnostCeny3Neviazana.PropertyName}"))
                actKarta.Prirazka3 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Prirazka3Neviazana.PropertyName}"))
            ' These are the same twelve assignments, using the level 4 property names.
            Case eAkaCenaTyp.Cena_4
                actKarta.Katalog.CenaDph4 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaDph4.PropertyName}"))
                actKarta.Katalog.CenaBezDph4 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaBezDph4.PropertyName}"))
                actKarta.Katalog.CenaBezDph4S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaBezDph4S.PropertyName}"))
                actKarta.Katalog.CenaDph4S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaDph4S.PropertyName}"))
                actKarta.Katalog.PlatnostCeny4 = Convert.ToDateTime(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.PlatnostCeny4.PropertyName}"))
                actKarta.Katalog.Prirazka4 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.Prirazka4.PropertyName}"))
                actKarta.CenaDph4 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaDph4Neviazana.PropertyName}"))
                actKarta.CenaBezDph4 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaBezDph4Neviazana.PropertyName}"))
                actKarta.CenaBezDph4S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaBezDph4SNeviazana.PropertyName}"))
                actKarta.CenaDph4S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaDph4SNeviazana.PropertyName}"))
                actKarta.PlatnostCeny4 = Convert.ToDateTime(pRemoteViewRecord($"{tKarta.Fields.PlatnostCeny4Neviazana.PropertyName}"))
                actKarta.Prirazka4 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Prirazka4Neviazana.PropertyName}"))
            ' These are the same twelve assignments, using the level 5 property names.
            Case eAkaCenaTyp.Cena_5
                actKarta.Katalog.CenaDph5 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaDph5.PropertyName}"))
                actKarta.Katalog.CenaBezDph5 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaBezDph5.PropertyName}"))
                actKarta.Katalog.CenaBezDph5S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaBezDph5S.PropertyName}"))
                actKarta.Katalog.CenaDph5S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaDph5S.PropertyName}"))
                actKarta.Katalog.PlatnostCeny5 = Convert.ToDateTime(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.PlatnostCeny5.PropertyName}"))
                actKarta.Katalog.Prirazka5 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.Prirazka5.PropertyName}"))
                actKarta.CenaDph5 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaDph5Neviazana.PropertyName}"))
                actKarta.CenaBezDph5 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaBezDph5Neviazana.PropertyName}"))
                actKarta.CenaBezDph5S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaBezDph5SNeviazana.PropertyName}"))
                actKarta.CenaDph5S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaDph5SNeviazana.PropertyName}"))
                actKarta.PlatnostCeny5 = Convert.ToDateTime(pRemoteViewRecord($"{tKarta.Fields.PlatnostCeny5Neviazana.PropertyName}"))
                actKarta.Prirazka5 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Prirazka5Neviazana.PropertyName}"))
            ' These are the same twelve assignments, using the level 6 property names.
            Case eAkaCenaTyp.Cena_6
                actKarta.Katalog.CenaDph6 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaDph6.PropertyName}"))
                actKarta.Katalog.CenaBezDph6 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaBezDph6.PropertyName}"))
                actKarta.Katalog.CenaBezDph6S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaBezDph6S.PropertyName}"))
                actKarta.Katalog.CenaDph6S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaDph6S.PropertyName}"))
                actKarta.Katalog.PlatnostCeny6 = Convert.ToDateTime(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.PlatnostCeny6.PropertyName}"))
                actKarta.Katalog.Prirazka6 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.Prirazka6.PropertyName}"))
                actKarta.CenaDph6 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaDph6Neviazana.PropertyName}"))
                actKarta.CenaBezDph6 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaBezDph6Neviazana.PropertyName}"))
                actKarta.CenaBezDph6S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaBezDph6SNeviazana.PropertyName}"))
                actKarta.CenaDph6S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaDph6SNeviazana.PropertyName}"))
                actKarta.PlatnostCeny6 = Convert.ToDateTime(pRemoteViewRecord($"{tKarta.Fields.PlatnostCeny6Neviazana.PropertyName}"))
                actKarta.Prirazka6 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Prirazka6Neviazana.PropertyName}"))
            ' These are the same twelve assignments, using the level 7 property names.
            Case eAkaCenaTyp.Cena_7
                actKarta.Katalog.CenaDph7 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaDph7.PropertyName}"))
                actKarta.Katalog.CenaBezDph7 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaBezDph7.PropertyName}"))
                actKarta.Katalog.CenaBezDph7S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaBezDph7S.PropertyName}"))
                actKarta.Katalog.CenaDph7S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaDph7S.PropertyName}"))
                actKarta.Katalog.PlatnostCeny7 = Convert.ToDateTime(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.PlatnostCeny7.PropertyName}"))
                actKarta.Katalog.Prirazka7 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.Prirazka7.PropertyName}"))
                actKarta.CenaDph7 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaDph7Neviazana.PropertyName}"))
                actKarta.CenaBezDph7 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaBezDph7Neviazana.PropertyName}"))
                actKarta.CenaBezDph7S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaBezDph7SNeviazana.PropertyName}"))
                actKarta.CenaDph7S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaDph7SNeviazana.PropertyName}"))
                actKarta.PlatnostCeny7 = Convert.ToDateTime(pRemoteViewRecord($"{tKarta.Fields.PlatnostCeny7Neviazana.PropertyName}"))
                actKarta.Prirazka7 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Prirazka7Neviazana.PropertyName}"))
            ' These are the same twelve assignments, using the level 8 property names. The Select
            ' Case has no Case Else, so a setting outside Cena_1 to Cena_8 copies no sale price at
            ' all.
            Case eAkaCenaTyp.Cena_8
                actKarta.Katalog.CenaDph8 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaDph8.PropertyName}"))
                actKarta.Katalog.CenaBezDph8 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaBezDph8.PropertyName}"))
                actKarta.Katalog.CenaBezDph8S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaBezDph8S.PropertyName}"))
                actKarta.Katalog.CenaDph8S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.CenaDph8S.PropertyName}"))
                actKarta.Katalog.PlatnostCeny8 = Convert.ToDateTime(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.PlatnostCeny8.PropertyName}"))
                actKarta.Katalog.Prirazka8 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Katalog.PropertyName}.{tKartaKatalog.Fields.Prirazka8.PropertyName}"))
                actKarta.CenaDph8 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaDph8Neviazana.PropertyName}"))
                actKarta.CenaBezDph8 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaBezDph8Neviazana.PropertyName}"))
                actKarta.CenaBezDph8S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaBezDph8SNeviazana.PropertyName}"))
                actKarta.CenaDph8S = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.CenaDph8SNeviazana.PropertyName}"))
                actKarta.PlatnostCeny8 = Convert.ToDateTime(pRemoteViewRecord($"{tKarta.Fields.PlatnostCeny8Neviazana.PropertyName}"))
                actKarta.Prirazka8 = Convert.ToDecimal(pRemoteViewRecord($"{tKarta.Fields.Prirazka8Neviazana.PropertyName}"))

        End Select


        ' Stock is read from the column named by the literal "Stav", unlike every other value,
        ' which uses a property path. It is written to Stav00 and converted the same way, so a
        ' Nothing value becomes 0.
        actKarta.Stav00 = Convert.ToDecimal(pRemoteViewRecord("Stav"))

        ' Queuing is the last step, so the batch receives the card with all of its changes
        ' applied. Only the cards that reach this line are queued, which excludes a missing card
        ' that returned early. Saving the changes is left to whatever processes pDavka.
        AktualizaciaKarietDavkaPridaj(pDavka, actKarta)

    End Sub

End Class
