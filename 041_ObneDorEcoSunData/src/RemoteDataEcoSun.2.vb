' Connects a local EcoSun data environment to a remote central database and moves records between
' the two. Inicializacia looks up the remote environment by Oid and builds a separate
' RemoteAppData with a copy of the local year settings. It then compares data versions. Login
' checks a user against the remote database, so it and VratNoveRemoteUow need Inicializacia to
' have run first. Failures either throw an exception prefixed with a marker or return a (Success,
' Message) tuple, chosen by pCezGUI. Generic helpers find, or create, a target record with the
' source Oid and import the source's properties, and a cached column list shapes a
' warehouse-filtered view of cards.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.BL

Partial Public Class RemoteDataEcoSun
  Implements IDisposable


  ''' <summary>
  ''' Built once, on first read, and cached in _ZoznamKartyViewProperties. Nothing here resets the
  ''' cache, so later changes to AZ or VydavatZaCenu do not change the columns. Paths with a dot are
  ''' reached through the card's catalog reference; single names are read from the card itself. With
  ''' AZ set and a matching price level there are 27 entries: Oid, 2 catalog identity fields, the
  ''' DPH rate Oid, 5 catalog purchase fields, 5 card purchase fields, 12 price-level fields and
  ''' Stav. Without AZ there are 26.
  ''' </summary>
  Private ReadOnly Property ZoznamKartyViewProperties As List(Of String)
    Get
      If _ZoznamKartyViewProperties Is Nothing Then
        _ZoznamKartyViewProperties = New List(Of String)
        _ZoznamKartyViewProperties.Add("Oid")
        _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCislo))
        _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfNazov))
        'nepotrebujem katalog.rex, katalog.mernej jednotky
        If LokalneAppData.SpolocneAppData.AZ Then
          ' Added only when the AZ flag is set. Only the Oid of the catalog's DPH rate is fetched,
          ' not the whole rate object.
          _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}.{2}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfDphSadzba, tDphSadzba.constFieldNameOfOid))
        End If
        _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKarta.constFieldNameOfCenaNakupSDph))
        _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKarta.constFieldNameOfCenaNakupBezDph))
        _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKarta.constFieldNameOfCenaNakupSDphS))
        _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKarta.constFieldNameOfCenaNakupBezDphS))
        _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKarta.constFieldNameOfPlatnostCenaNakup))
        ' These purchase fields sit directly on the card, next to the five read through the
        ' catalog just above, so a view row carries both sets.
        _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaNakupSDphNeviazana))
        _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaNakupBezDphNeviazana))
        _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaNakupSDphSNeviazana))
        _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaNakupBezDphSNeviazana))
        _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfPlatnostCenaNakupNeviazana))
        ' Adds the columns of exactly one selling-price level: six read through the catalog and
        ' six read from the card. For example, Cena_3 adds CenaDph3, CenaBezDph3, the two S
        ' variants, PlatnostCeny3 and Prirazka3, plus their six Neviazana counterparts. A value
        ' outside Cena_1 to Cena_8 adds no selling-price columns at all.
        Select Case LokalneAppData.Nastavenia.PocitacShop.VydavatZaCenu
          Case eAkaCenaTyp.Cena_1
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaDph1))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaBezDph1))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaBezDph1S))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaDph1S))
            ' In every branch the validity field name is a literal string rather than a constant.
            ' Renaming that property means editing these literals in all eight branches.
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, "PlatnostCeny1"))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfPrirazka1))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaDph1Neviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaBezDph1Neviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaBezDph1SNeviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaDph1SNeviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", "PlatnostCeny1Neviazana"))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfPrirazka1Neviazana))
          Case eAkaCenaTyp.Cena_2
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaDph2))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaBezDph2))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaBezDph2S))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaDph2S))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, "PlatnostCeny2"))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfPrirazka2))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaDph2Neviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaBezDph2Neviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaBezDph2SNeviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaDph2SNeviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", "PlatnostCeny2Neviazana"))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfPrirazka2Neviazana))
          Case eAkaCenaTyp.Cena_3
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaDph3))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaBezDph3))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaBezDph3S))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaDph3S))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, "PlatnostCeny3"))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfPrirazka3))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaDph3Neviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaBezDph3Neviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaBezDph3SNeviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaDph3SNeviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", "PlatnostCeny3Neviazana"))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfPrirazka3Neviazana))
          Case eAkaCenaTyp.Cena_4
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaDph4))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaBezDph4))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaBezDph4S))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaDph4S))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, "PlatnostCeny4"))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfPrirazka4))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaDph4Neviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaBezDph4Neviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaBezDph4SNeviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaDph4SNeviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", "PlatnostCeny4Neviazana"))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfPrirazka4Neviazana))
          Case eAkaCenaTyp.Cena_5
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaDph5))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaBezDph5))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaBezDph5S))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaDph5S))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, "PlatnostCeny5"))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfPrirazka5))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaDph5Neviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaBezDph5Neviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaBezDph5SNeviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaDph5SNeviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", "PlatnostCeny5Neviazana"))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfPrirazka5Neviazana))
          Case eAkaCenaTyp.Cena_6
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaDph6))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaBezDph6))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaBezDph6S))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaDph6S))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, "PlatnostCeny6"))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfPrirazka6))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaDph6Neviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaBezDph6Neviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaBezDph6SNeviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaDph6SNeviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", "PlatnostCeny6Neviazana"))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfPrirazka6Neviazana))
          Case eAkaCenaTyp.Cena_7
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaDph7))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaBezDph7))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaBezDph7S))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaDph7S))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, "PlatnostCeny7"))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfPrirazka7))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaDph7Neviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaBezDph7Neviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaBezDph7SNeviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaDph7SNeviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", "PlatnostCeny7Neviazana"))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfPrirazka7Neviazana))
          Case eAkaCenaTyp.Cena_8
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaDph8))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaBezDph8))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaBezDph8S))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfCenaDph8S))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, "PlatnostCeny8"))
            _ZoznamKartyViewProperties.Add(String.Format("{0}.{1}", tKarta.constFieldNameOfKatalog, tKatalog.constFieldNameOfPrirazka8))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaDph8Neviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaBezDph8Neviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaBezDph8SNeviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfCenaDph8SNeviazana))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", "PlatnostCeny8Neviazana"))
            _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfPrirazka8Neviazana))
        End Select
        ' Stav is added after the Select in every case, so it is always the last column.
        _ZoznamKartyViewProperties.Add(String.Format("{0}", BL.tKarta.constFieldNameOfStav))
      End If
      Return _ZoznamKartyViewProperties
    End Get
  End Property

  ''' <summary>
  ''' Returns a view over tKarta limited to cards whose warehouse number equals pSklad. The value is
  ''' passed as the "?" parameter of the criteria, not placed in the criteria text. Columns are
  ''' added in list order, so a caller that reads by index depends on the order
  ''' ZoznamKartyViewProperties builds.
  ''' </summary>
  Private Function VratKartaView(pUow As UnitOfWorkEcoSun, pSklad As String) As XpViewSun
    Dim view As New XpViewSun(pUow, GetType(tKarta), String.Empty,
                              CriteriaOperator.Parse(String.Format("{0}.{1} = ?",
                                                                   tKarta.constFieldNameOfSklad,
                                                                   tSklad.constFieldNameOfCislo),
                                                     pSklad))
    For Each stlpec As String In ZoznamKartyViewProperties
      view.Properties.Add(VratViewProperty(stlpec))
    Next
    Return view
  End Function

  Private Function VratViewProperty(pNazov As String) As ViewProperty
    ' The column name doubles as its expression in brackets, so a path A.B becomes the expression
    ' [A.B]. The column is not sorted and not grouped, and it is fetched.
    Dim vp As New ViewProperty(pNazov, SortDirection.None, String.Format("[{0}]", pNazov), False, True)
    Return vp
  End Function

  ''' <summary>
  ''' Builds a new AppRok and copies the seven year fields from the given app data into it. The
  ''' remote app data therefore gets its own object, and setting a property on it does not write
  ''' into the local AppRok.
  ''' </summary>
  Private Function VratKlonAppRok(pAppData As AplikaciaDataEcosun) As AppRok
    Dim result As New AppRok
    result.BolaZmenaUzivatelov = pAppData.ROT.AppRok.BolaZmenaUzivatelov
    result.KonverziaRoku = pAppData.ROT.AppRok.KonverziaRoku
    result.PopisRoku = pAppData.ROT.AppRok.PopisRoku
    result.Rok = pAppData.ROT.AppRok.Rok
    result.RokuKoniec = pAppData.ROT.AppRok.RokuKoniec
    result.RokuZaciatok = pAppData.ROT.AppRok.RokuZaciatok
    result.VerziaDatRoku = pAppData.ROT.AppRok.VerziaDatRoku
    Return result
  End Function


  ''' <summary>
  ''' The remote app data has no application type and takes its year and period from the local app
  ''' data. SchemaAlreadyExists means the remote database must already have its tables. A connection
  ''' failure is rethrown with the marker prefix and a Slovak message, with the original exception
  ''' as the inner one.
  ''' </summary>
  Private Function VratNoveRemoteAppData(pRemoteDatoveProstredie As tDatoveProstredie) As AplikaciaDataEcosun
    Dim result As New AplikaciaDataEcosun(eAplikaciaTyp.None, New SpolocneAppDataEcoSun)
    result.ROT.AppRok = VratKlonAppRok(LokalneAppData)
    result.ROT.Obdobie = LokalneAppData.ROT.Obdobie
    Try
      result.NastavDefaultDataLayerPreDP(ConnectionSun.DajConnectionString(pRemoteDatoveProstredie), DevExpress.Xpo.DB.AutoCreateOption.SchemaAlreadyExists, False)
    Catch ex As Exception
      Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & "Nepodarilo sa pripojiť na centrálu. Skontrolujte, či máte prístup k centrále.", ex)
    End Try
    ' The connection string is computed again here for the same environment and stored on the
    ' shared app data of the remote side.
    result.SpolocneAppData.ConnectStringSun = ConnectionSun.DajConnectionString(pRemoteDatoveProstredie)
    Return result
  End Function

  ''' <summary>
  ''' Only the local side is set here; RemoteAppData stays Nothing until Inicializacia succeeds in
  ''' creating it.
  ''' </summary>
  Public Sub New(pLokalneAppData As AplikaciaDataEcosun)
    LokalneAppData = pLokalneAppData
  End Sub

  ''' <summary>
  ''' Nájde nastavenia vzdialenej centrály a vytvorý s nimi AppData
  ''' </summary>
  ''' <param name="pRemoteProstredieOid">Oid vzdialeného prostredia</param>
  ''' <param name="pCezGUI">Toto sa pri vyvolaní z vlastného softvéru nastaví na False</param>
  Public Function Inicializacia(pRemoteProstredieOid As Guid, Optional pCezGUI As Boolean = True, Optional jePrveZapnutie As Boolean = False) As (Success As Boolean, Message As String)
    ' The environment record is read through a fresh, separate app data and its UowDP, not through
    ' LokalneAppData.
    Dim konvertor As New SpravaDatovehoProstredia(New AplikaciaDataEcosun(eAplikaciaTyp.None, New SpolocneAppDataEcoSun))
    Dim remoteDatoveProstredie As tDatoveProstredie = konvertor.UowDP.FindObject(Of tDatoveProstredie)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDatoveProstredie.Oid)), pRemoteProstredieOid))
    ' An unknown Oid fails before RemoteAppData is touched, so any earlier remote connection stays
    ' in place.
    If remoteDatoveProstredie Is Nothing Then
      Dim msg = String.Format("{0} Nie je možné nájsť zadané pripojenie k vzdialenej centrále!", constMessageBoxNadpis)
      Log(String.Format("Init - {0}", msg))
      If pCezGUI Then
        Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & msg)
      Else
        Return (False, msg)
      End If
    End If
    ' RemoteAppData is assigned before the version check. If the check below fails, the new remote
    ' app data still stays set.
    RemoteAppData = VratNoveRemoteAppData(remoteDatoveProstredie)

    ' Fails when the local version is newer than the remote one, or, on first start, when they
    ' differ at all. For example, local 12 and remote 11 fail; local 11 and remote 12 pass unless
    ' jePrveZapnutie is set. An unreadable remote version comes back as -1, so any non-negative
    ' local version fails.
    Dim remoteVerzia As Integer = VratRemoteVerziaDat()
    If LokalneAppData.AktualnaVerziaDat > remoteVerzia OrElse (jePrveZapnutie AndAlso LokalneAppData.AktualnaVerziaDat <> remoteVerzia) Then
      Dim msg = String.Format("{0} Vzdialená centrála má inú verziu dát! Lokálna verzia: {1}, vzdialená verzia: {2}.", constMessageBoxNadpis, LokalneAppData.AktualnaVerziaDat, remoteVerzia)
      Log(String.Format("Init - {0}", msg))
      If pCezGUI Then
        Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & msg)
      Else
        Return (False, msg)
      End If
    End If



    Log(String.Format("Init - ok - {0}", remoteDatoveProstredie.Nazov))
    ' The event is raised only in GUI mode. In that mode every failure above throws instead of
    ' returning, so a False result is only seen by non-GUI callers.
    If pCezGUI Then
      RaiseEvent OnPripojenie(True)
    End If
    Return (True, String.Empty)
  End Function

  ''' <summary>
  ''' Prihlásenie do remote appdata na základe udajov zadaných užívateľom
  ''' </summary>
  ''' <param name="pUzivatel"></param>
  ''' <param name="pHeslo"></param>
  ''' <param name="pCezGUI">Toto sa pri vyvolaní z vlastného softvéru nastaví na False</param>
  Public Function Login(pUzivatel As String, pHeslo As String, Optional pCezGUI As Boolean = True) As (Success As Boolean, Message As String)
    ' This case returns failure without logging and without throwing, even when pCezGUI is True.
    If RemoteAppData Is Nothing Then
      Return (False, "Počas pokusu o prihlásenie nebolo nájdene pripojenie na centrálu")
    End If
    If pUzivatel.IsEmpty Then
      Dim msg = String.Format("{0} {1}", constMessageBoxNadpis, constMessageBoxVyplnLogin)
      Log(String.Format("Login - {0}", msg))
      If pCezGUI Then
        Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & msg)
      Else
        Return (False, msg)
      End If
    End If
    ' Each login opens a new remote unit of work and looks the user up by exact LoginMeno, passed
    ' as a criteria parameter.
    Dim uow As UnitOfWorkEcoSun = VratNoveRemoteUow()
    Dim remoteUzivatel = uow.FindObject(Of tUzivatel)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tUzivatel.LoginMeno)), pUzivatel))
    If remoteUzivatel Is Nothing Then
      Dim msg = String.Format("{0} Zadaný vzdialený užívateľ neexistuje! {1}", constMessageBoxNadpis, constMessageBoxVyplnLogin)
      Log(String.Format("Login - {0}", msg))
      If pCezGUI Then
        Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & msg)
      Else
        Return (False, msg)
      End If
    End If
    ' Null and empty are both normalized to an empty string on each side. A remote user with no
    ' stored password therefore matches an empty input. Equals is an ordinal, case-sensitive
    ' comparison.
    Dim mojeHeslo As String = If(String.IsNullOrEmpty(pHeslo), String.Empty, pHeslo)
    Dim zadaneHeslo As String = If(String.IsNullOrEmpty(remoteUzivatel.Heslo), String.Empty, remoteUzivatel.Heslo)
    If mojeHeslo.Equals(zadaneHeslo) = False Then
      Dim msg = String.Format("{0} Zadané heslo vzdialeného užívateľa nie je správne! {1}", constMessageBoxNadpis, constMessageBoxVyplnLogin)
      Log(String.Format("Login - {0}", msg))
      If pCezGUI Then
        Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & msg)
      Else
        Return (False, msg)
      End If
    End If
    ' The remote user object comes from the unit of work opened above and is kept on RemoteAppData
    ' as the current user.
    RemoteAppData.AktualnyUzivatel = remoteUzivatel
    Log(String.Format("Login - ok - {0}", pUzivatel))
    If pCezGUI Then
      RaiseEvent OnPrihlasenie(True)
    End If
    Return (True, String.Empty)
  End Function

  ''' <summary>
  ''' Vráti Nový Uow do remote ecosun databázy
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks>AplikaciaData inicializuje metoda Inicializacia v triede; inak vráti nothing</remarks>
  Public Function VratNoveRemoteUow() As UnitOfWorkEcoSun
    ' Returns Nothing until Inicializacia has set RemoteAppData, so callers must check the result
    ' or call Inicializacia first.
    If RemoteAppData Is Nothing Then Return Nothing
    Return New UnitOfWorkEcoSun(RemoteAppData)
  End Function

  ''' <summary>
  ''' Vráti Nový Uow do lokálnej ecosun databázy
  ''' </summary>
  ''' <returns></returns>
  Public Function VratNoveLokalneUow() As UnitOfWorkEcoSun
    ' Each call returns a new unit of work over the local app data; the caller decides when to
    ' commit it.
    If LokalneAppData Is Nothing Then Return Nothing
    Return New UnitOfWorkEcoSun(LokalneAppData)
  End Function


  ''' <summary>
  ''' Určí, v akej verzií je vzdialená centrála
  ''' </summary>
  ''' <returns></returns>
  Public Function VratRemoteVerziaDat() As Integer
    ' Returns -1 both before initialization and when the value cannot be read. That includes an
    ' empty tNastaveniaGlobal table, because indexing row 0 of an empty view throws. Only the
    ' first row returned by the view is read. Inicializacia relies on -1 for its version
    ' comparison.
    If RemoteAppData Is Nothing Then Return -1
    Dim result As Integer
    Dim uow As UnitOfWorkEcoSun = VratNoveRemoteUow()
    Dim xpViewNastaveniaGlobal As XPView = New XpViewSun(uow, GetType(tNastaveniaGlobal))
    xpViewNastaveniaGlobal.Properties.Add(New ViewProperty(NameOf(tNastaveniaGlobal.VerziaDat), SortDirection.None, String.Format("[{0}]", NameOf(tNastaveniaGlobal.VerziaDat)), False, True))
    Try
      result = Convert.ToInt32(xpViewNastaveniaGlobal(0)(0))
    Catch ex As Exception
      result = -1
    End Try
    Return result
  End Function

  ''' <summary>
  ''' Synchronizuje lokálnu databazu s centrálou
  ''' </summary>
  Private Sub SynchronizaciaZCentraly()

  End Sub

  ''' <summary>
  ''' Updates only an existing record: it returns Nothing when the source is Nothing or when the
  ''' target unit of work has no object with the source Oid. A deleted target is undeleted before
  ''' the source properties are imported. The Oid is set again afterwards so the target keeps the
  ''' source key whatever the import did.
  ''' </summary>
  Private Function NajdiZaznam(Of T As XPObjectObneDor)(cieloveUow As UnitOfWorkEcoSun, zdrojoveUow As UnitOfWorkEcoSun, zdrojovyObjekt As XPObjectObneDor) As T

    If zdrojovyObjekt Is Nothing Then Return Nothing
    Dim result As T = cieloveUow.FindObjectByOid(Of T)(zdrojovyObjekt.Oid, True)
    If result Is Nothing Then Return Nothing

    If result.IsDeleted Then
      result.UnDelete()
    End If

    result.ImportPropertyFrom(zdrojovyObjekt, True)
    result.Oid = zdrojovyObjekt.Oid

    Return result
  End Function

  ''' <summary>
  ''' Direction wrapper that copies a remote record onto its existing local counterpart.
  ''' </summary>
  Private Function NajdiLokalnyZaznam(Of T As XPObjectObneDor)(lokalneUow As UnitOfWorkEcoSun, remoteUow As UnitOfWorkEcoSun, remoteObject As XPObjectObneDor) As T
    Return NajdiZaznam(Of T)(lokalneUow, remoteUow, remoteObject)
  End Function

  ''' <summary>
  ''' Direction wrapper that copies a local record onto its existing remote counterpart.
  ''' </summary>
  Private Function NajdiRemoteZaznam(Of T As XPObjectObneDor)(remoteUow As UnitOfWorkEcoSun, lokalneUow As UnitOfWorkEcoSun, lokalObject As XPObjectObneDor) As T
    Return NajdiZaznam(Of T)(remoteUow, lokalneUow, lokalObject)
  End Function

  ''' <summary>
  ''' Same as NajdiZaznam, except that a missing target is created. Activator calls T's constructor
  ''' with the target unit of work, so T must have a public constructor that takes one; otherwise
  ''' the call fails at run time. The new object gets the source Oid, so both databases share the
  ''' key.
  ''' </summary>
  Private Function NajdiAleboVytvorZaznam(Of T As XPObjectObneDor)(cieloveUow As UnitOfWorkEcoSun, zdrojoveUow As UnitOfWorkEcoSun, zdrojovyObjekt As XPObjectObneDor) As T
    If zdrojovyObjekt Is Nothing Then Return Nothing
    Dim result As T = cieloveUow.FindObjectByOid(Of T)(zdrojovyObjekt.Oid, True)

    If result Is Nothing Then
      result = Activator.CreateInstance(GetType(T), cieloveUow)
    Else
      If result.IsDeleted Then
        result.UnDelete()
      End If
    End If

    result.ImportPropertyFrom(zdrojovyObjekt, True)
    result.Oid = zdrojovyObjekt.Oid

    Return result
  End Function

  ''' <summary>
  ''' Direction wrapper that creates or updates the local copy of a remote record.
  ''' </summary>
  Private Function NajdiAleboVytvorLokalnyZaznam(Of T As XPObjectObneDor)(lokalneUow As UnitOfWorkEcoSun, remoteUow As UnitOfWorkEcoSun, remoteObject As XPObjectObneDor) As T
    Return NajdiAleboVytvorZaznam(Of T)(lokalneUow, remoteUow, remoteObject)
  End Function

  ''' <summary>
  ''' Direction wrapper that creates or updates the remote copy of a local record.
  ''' </summary>
  Private Function NajdiAleboVytvorRemoteZaznam(Of T As XPObjectObneDor)(remoteUow As UnitOfWorkEcoSun, lokalneUow As UnitOfWorkEcoSun, lokalObject As XPObjectObneDor) As T
    Return NajdiAleboVytvorZaznam(Of T)(remoteUow, lokalneUow, lokalObject)
  End Function

End Class
