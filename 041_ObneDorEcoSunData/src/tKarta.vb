' Persistent data and recalculation routines for a warehouse card (tKarta), an XPO object that
' belongs to a catalog item (Katalog) and a warehouse (Sklad). The fields hold master data, eight
' price slots, accounting links, stock limits and period purchase tracking, and they are exposed
' through properties that report changes via SetPropertyValue. The stock routines rebuild the
' card's stock from summed document lines (PrepocetStavovSklad) and its reserved and ordered
' quantities from order sums (PrepocetStavovObj), then commit the unit of work, repeating the pass
' when it reports a locking exception. PrepocetFifo rebuilds one month of FIFO data: it resets the
' month's totals and movements, walks the card's lines in date order to sum receipts and issues,
' and hands the lines to OcenFifoCenouVydaj for pricing before committing.
Imports System.ComponentModel
Imports System.Linq
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports Newtonsoft.Json
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Utils

<DeferredDeletion(False)>
<Aplikacia(eAplikaciaTyp.EcoSun)>
<NazovTabulky("Karta", "Karty")>
<VXOznac(VXOznacAttribute.TypOznacovaniaVX.VX)>
<KeyPropertyForImport(New String() {"Katalog.Cislo", "Sklad.Cislo"})>
Partial Public Class tKarta
    Inherits XpoEcoSunStav
    Implements IOasisCeny

    ''' <summary>
    ''' Purchase tracking state for the card; each field backs one of the properties in the "Stavy v
    ''' obdobi" region.
    ''' </summary>
    Private _NakupyPociatocnyNakupOid As Guid
    Private _NakupyPrenosRozpracovany As Boolean
    Private _NakupyPreneseneDoRoka As Integer
    Private _NakupyInicializovane As Boolean
    Private _NakupyOd As Date
    Private _ReviziaNakupov As Long
    Private Const STR_Cena1 As String = "Predajné Ceny|Cena 1"
    Private Const STR_Cena2 As String = "Predajné Ceny|Cena 2"
    Private Const STR_Cena3 As String = "Predajné Ceny|Cena 3"
    Private Const STR_Cena4 As String = "Predajné Ceny|Cena 4"
    Private Const STR_Cena5 As String = "Predajné Ceny|Cena 5"
    Private Const STR_Cena6 As String = "Predajné Ceny|Cena 6"
    Private Const STR_Cena7 As String = "Predajné Ceny|Cena 7"
    Private Const STR_Cena8 As String = "Predajné Ceny|Cena 8"
    Private Const STR_CenaD As String = "Ďalšie Ceny"
    Private Const STR_CenaN As String = "Nákupná cena"
    Private Const STR_Datumy As String = "Dátumy"
    Private Const STR_Vyroba As String = "Výroba"
    ''' <summary>
    ''' Not stored in the database; it lives only as long as this object instance.
    ''' </summary>
    <NonPersistent>
    Public NemenitCenyPodlaImportPrirazky As Boolean
    <NonPersistent>
    Public DovolOdstranitBodkovu As Boolean
    ''' <summary>
    ''' Shared by every tKarta instance, so setting it affects all cards in the process.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
    Private _nazov As String
    Private _katalogoveCislo As String
    Private _cislo As String
    Private _EAN As String
    Private _servisnaSprava As String
    Private _UniqueSkladKatalog As String
    Private _StavyPripadov As XPCollectionSun(Of tKartaStavPripad)
    Private _StavyOrganizacie As XPCollectionSun(Of tKartaStavOrganizacia)
    Private _StavyVyrobnyPrikaz As XPCollectionSun(Of tKartaStavVyrobnyPrikaz)
    Private _StavySarze As XPCollectionSun(Of tKartaStavSarza)
    Private _StavySkladovePozicie As XPCollectionSun(Of tKartaStavPozicia)
    Private _CenovePonuky As XPCollectionSun(Of tPolCPCD)
    Private _VyrobnePrikazy As XPCollectionSun(Of tVyrobnyPrikazPol)
    Private _SkladovaPozicia As tSkladovaPozicia
    Private _SkladovaPozicia2 As tSkladovaPozicia
    Private _importovanaVFP As Boolean
    Private _vypocetCenySady As eVypocetCenySady
    Private _najCenaTyp As Type
    Private _najCenaOid As Guid
    Private _najCenaNieZlavy As Boolean
    Private _kartaSkupina As tKartaSkupina
    Private _OznacVx As String
    Private _platnostKarty As ePlatnostKarty
    Private _oznacX As String
    Private _Fifo As tKartaFifo
    Private _spodnyLimit As Decimal
    Private _doporucZasoba As Decimal
    Private _mjPreObjednavky As tMjPV
    Private _poznamkaKarta As String
    Private _Katalog As tKatalog
    Private _sklad As tSklad
    Private _typ As eTypKarty
    Private _datumZavedenia As Date
    Private _vytvoritHV As Boolean
    ''' <summary>
    ''' Eight parallel groups of the same eight fields follow, one per price slot 1 to 8, after this
    ''' group for the purchase price.
    ''' </summary>
    Private _CenaNakupSDphNeviazana As Decimal
    Private _CenaNakupBezDphNeviazana As Decimal
    Private _CenaNakupBezDphOnNeviaz As Decimal
    Private _CenaNakupSDphSNeviazana As Decimal
    Private _CenaNakupCmNeviazana As Decimal
    Private _CenaNakupBezDphSNeviazana As Decimal
    Private _platnostCenaNakupNeviazana As Date
    Private _cenaDph1Neviazana As Decimal
    Private _cenaBezDph1Neviazana As Decimal
    Private _CenaDph1SNeviazana As Decimal
    Private _CenaBezDph1SNeviazana As Decimal
    Private _platnostCeny1Neviazana As Date
    Private _prirazka1Neviazana As Decimal
    Private _druhCeny1Neviazana As eDruhCeny
    Private _blokovana1Neviazana As Boolean
    Private _cenaDph2Neviazana As Decimal
    Private _cenaBezDph2Neviazana As Decimal
    Private _CenaDph2SNeviazana As Decimal
    Private _CenaBezDph2SNeviazana As Decimal
    Private _platnostCeny2Neviazana As Date
    Private _prirazka2Neviazana As Decimal
    Private _druhCeny2Neviazana As eDruhCeny
    Private _blokovana2Neviazana As Boolean
    Private _cenaDph3Neviazana As Decimal
    Private _cenaBezDph3Neviazana As Decimal
    Private _CenaDph3SNeviazana As Decimal
    Private _CenaBezDph3SNeviazana As Decimal
    Private _platnostCeny3Neviazana As Date
    Private _prirazka3Neviazana As Decimal
    Private _druhCeny3Neviazana As eDruhCeny
    Private _blokovana3Neviazana As Boolean
    Private _cenaDph4Neviazana As Decimal
    Private _cenaBezDph4Neviazana As Decimal
    Private _CenaDph4SNeviazana As Decimal
    Private _CenaBezDph4SNeviazana As Decimal
    Private _platnostCeny4Neviazana As Date
    Private _prirazka4Neviazana As Decimal
    Private _druhCeny4Neviazana As eDruhCeny
    Private _blokovana4Neviazana As Boolean
    Private _cenaDph5Neviazana As Decimal
    Private _cenaBezDph5Neviazana As Decimal
    Private _CenaDph5SNeviazana As Decimal
    Private _CenaBezDph5SNeviazana As Decimal
    Private _platnostCeny5Neviazana As Date
    Private _prirazka5Neviazana As Decimal
    Private _druhCeny5Neviazana As eDruhCeny
    Private _blokovana5Neviazana As Boolean
    Private _cenaDph6Neviazana As Decimal
    Private _cenaBezDph6Neviazana As Decimal
    Private _CenaDph6SNeviazana As Decimal
    Private _CenaBezDph6SNeviazana As Decimal
    Private _platnostCeny6Neviazana As Date
    Private _prirazka6Neviazana As Decimal
    Private _druhCeny6Neviazana As eDruhCeny
    Private _blokovana6Neviazana As Boolean
    Private _cenaDph7Neviazana As Decimal
    Private _cenaBezDph7Neviazana As Decimal
    Private _CenaDph7SNeviazana As Decimal
    Private _CenaBezDph7SNeviazana As Decimal
    Private _platnostCeny7Neviazana As Date
    Private _prirazka7Neviazana As Decimal
    Private _druhCeny7Neviazana As eDruhCeny
    Private _blokovana7Neviazana As Boolean
    Private _cenaDph8Neviazana As Decimal
    Private _cenaBezDph8Neviazana As Decimal
    Private _CenaDph8SNeviazana As Decimal
    Private _CenaBezDph8SNeviazana As Decimal
    Private _platnostCeny8Neviazana As Date
    Private _prirazka8Neviazana As Decimal
    Private _druhCeny8Neviazana As eDruhCeny
    Private _blokovana8Neviazana As Boolean
    Private _dphSadzba As tDphSadzba
    Private _MnozstevnaZlavaId As tZlavaMnozstevna
    Private _rucneZadaneMnozstvo As Decimal
    Private _rucneZadaneMJPV As tMjPV
    Private _suma1 As Decimal
    Private _suma2 As Decimal
    ''' <summary>
    ''' Four flags, none stored in the database, each named after a negative-stock exception on the
    ''' card.
    ''' </summary>
    <NonPersistent>
    Public IgnorujExceptionKartaZapornyStav As Boolean
    <NonPersistent>
    Public IgnorujExceptionKartaZapornyDispStav As Boolean
    <NonPersistent>
    Public IgnorujExceptionKartaZapornyDispStavDL As Boolean
    <NonPersistent>
    Public IgnorujExceptionKartaZapornyStavDL As Boolean
    Private _somOPF As Boolean
    Private _somVI As Boolean
    Private _ucetVynosovy As tUcetAnalytika
    Private _ucetNakladovy As tUcetAnalytika
    Private _ucetObstarania As tUcetAnalytika
    Private _ucetSkladovy As tUcetAnalytika
    Private _ucetNeskladovy As tUcetAnalytika
    Private _pohybCleneniePrijem As tPohybCleneniePenaznyDennik
    Private _pohybClenenieVydaj As tPohybCleneniePenaznyDennik
    Private _hS As tHS
    Private _variantRodic As tKarta
    Private _cisloPLU As Integer
    Private _nazovPLU As String
    Private _rezervovane As Decimal
    Private _volneObjd As Decimal
    Private _kontrahovane As Decimal
    Private _vyrobokPocet As Integer
    Private _vyrobokPocetOptimalny As Integer
    Private _obsahujeSuvisiace As Boolean
    Private _povolitZaporNaKarte As ePovolitZaporNaKarte
    Private _povolitZapornyDispoStavNaKarte As ePovolitZaporNaKarte

#Region " Stavy v obdobi "

    ''' <summary>
    ''' Hidden from the designer but persisted; SetPropertyValue stores the value and raises the XPO
    ''' change notification.
    ''' </summary>
    <MemberDesignTimeVisibility(False)>
    Public Property NakupyPociatocnyNakupOid As Guid
        Get
            Return _NakupyPociatocnyNakupOid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)("NakupyPociatocnyNakupOid", _NakupyPociatocnyNakupOid, value)
        End Set
    End Property


    <MemberDesignTimeVisibility(False)>
    Public Property NakupyPrenosRozpracovany As Boolean
        Get
            Return _NakupyPrenosRozpracovany
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NakupyPrenosRozpracovany", _NakupyPrenosRozpracovany, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "NakupyPreneseneDoRoka", "Nákupy prenesené do roka")>
    Public Property NakupyPreneseneDoRoka As Integer
        Get
            Return _NakupyPreneseneDoRoka
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("NakupyPreneseneDoRoka", _NakupyPreneseneDoRoka, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "NakupyInicializovane", "Nákupy zavedené")>
    Public Property NakupyInicializovane As Boolean
        Get
            Return _NakupyInicializovane
        End Get
        Set(value As Boolean)
            SetPropertyValue(Of Boolean)("NakupyInicializovane", _NakupyInicializovane, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "NakupyOd", "Evidencia nákupov od")>
    Public Property NakupyOd As Date
        Get
            Return _NakupyOd
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)("NakupyOd", _NakupyOd, value)
        End Set
    End Property


    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "ReviziaNakupov", "Revízia nákupov")>
    <MemberDesignTimeVisibility(False)>
    Public Property ReviziaNakupov As Long
        Get
            Return _ReviziaNakupov
        End Get
        Set(value As Long)
            SetPropertyValue(Of Long)("ReviziaNakupov", _ReviziaNakupov, value)
        End Set
    End Property

    ''' <summary>
    ''' Creates a new server-mode source on every read, filtered to purchase states whose Karta is
    ''' this card; nothing is cached.
    ''' </summary>
    <ServerCollectionTyp(GetType(tKartaStavNakup))>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "StavyNakupov", "Stavy nákupov")>
    Public ReadOnly Property StavyNakupov As XPServerCollectionSourceSun
        Get
            Return New XPServerCollectionSourceSun(Uow, GetType(tKartaStavNakup), CriteriaOperator.Parse("Karta.Oid = ?", Oid), False)
        End Get
    End Property

    <ServerCollectionTyp(GetType(tRezervaciaNakupu))>
    <DXDisplayName(GetType(tKarta), "EcoSunDataRes", "RezervacieNakupov", "Rezervácie nákupov")>
    Public ReadOnly Property RezervacieNakupov As XPServerCollectionSourceSun
        Get
            ' Filters through the purchase, so it returns reservations whose Nakup belongs to this
            ' card.
            Return New XPServerCollectionSourceSun(Uow, GetType(tRezervaciaNakupu), CriteriaOperator.Parse("Nakup.Karta.Oid = ?", Oid), False)
        End Get
    End Property


#End Region

#Region "'Zaevidovane"


    ''' <summary>
    ''' Recomputes stock and order quantities for this card alone and commits them; the shown code
    ''' always returns OK, including after a repeated pass.
    ''' </summary>
    Public Function PrepocetStavov() As eVysledokPrepoctu

        WriteLog = False

        Dim MEMseconds As Integer = 200
        Dim MEMcntIterations As Integer = 0
        Dim MEMHowLongWait As Integer = 5000
        ' Stock from document lines is rebuilt first, then the order-based quantities, both in
        ' this object's own unit of work.
        PrepocetStavovSklad()

        ' Nothing makes PrepocetStavovObj load the order sums for the card's catalog by itself.
        PrepocetStavovObj(Nothing)


        Uow.CommitChanges()
        ' After a locking exception the flag is cleared and the whole recalculation runs again
        ' recursively, so a repeated conflict causes another pass.
        If BolaLockingException Then
            BolaLockingException = False
            PrepocetStavov()
        End If

        Return eVysledokPrepoctu.OK
    End Function

    ''' <summary>
    ''' Runs the full catalog-level recalculation for this card in a separate unit of work,
    ''' optionally showing the wait cursor while it works.
    ''' </summary>
    Public Sub PrepocetJednejKomplet(Optional lUseWaitCorsor As Boolean = False)
        Try
            If lUseWaitCorsor Then
                Cursor.Current = Cursors.WaitCursor
            End If
            ' A fresh unit of work keeps the recalculation apart from changes pending in the
            ' card's own Uow; it is disposed at the end of the Using block.
            Using lUow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(oAplikaciaData)


                ' Orphaned lines are removed before the recalculation so they do not enter the
                ' sums.
                PrepoctyOasis.ZmazSirotyPol(lUow)
                ' The card is reloaded into lUow; all further changes go through this copy, not
                ' through Me.
                Dim MEMClson As tKarta = CType(lUow.GetObjectByOid(Me), tKarta)
                MEMClson.Katalog.BeziPrepocet = True
                ' The flag is set on the application data of the card's own Uow, not on lUow, and
                ' is cleared again after the commit.
                DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).IgnorujNastavniaZapornehoStavu = True

                ' All four arguments are Nothing, so the catalog method works out its own inputs
                ' for the cards of this catalog.
                MEMClson.Katalog.PrepocetKompletKatalogKarty(Nothing, Nothing, Nothing, Nothing)


                MEMClson.PrepocetStavovObj(Nothing)
                lUow.CommitChanges()
                ' On a locking exception the whole method runs again with a new unit of work,
                ' without the wait cursor, and the order quantities of MEMClson are recomputed
                ' afterwards.
                If lUow.BolaLockingException Then
                    PrepocetJednejKomplet(False)
                    MEMClson.PrepocetStavovObj(Nothing)
                End If
                MEMClson.Katalog.BeziPrepocet = False
                DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).IgnorujNastavniaZapornehoStavu = False
            End Using

        Finally
            ' The cursor is reset even when no wait cursor was requested or when the work throws.
            Cursor.Current = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' Applies sums already computed by the caller, so a batch can load sums once for many cards,
    ''' and records a visible change in ServisnaSprava.
    ''' </summary>
    Public Sub PrepocitajStavKarty(ByVal polozky As IQueryable(Of PolSum), ByVal polozkyObj As List(Of PolSumObj))
        Dim povodnyStav As Decimal = Me.Stav
        Dim dispStav As Decimal = Me.DisponibilnyStav
        Me.AktualizujStav(polozky)
        Me.PrepocetStavovObj(polozkyObj)
        ' Only one line is written per call, and a change in Stav takes priority. For example,
        ' Stav going from 10 to 12 prepends "Stav z 10 na 12 (date time)" plus CRLF to the older
        ' text, and the date and time use the current culture's short formats.
        If (Me.Stav <> povodnyStav) Then
            Me.ServisnaSprava = String.Format("Stav z {0} na {1} ({2} {3})", povodnyStav.ToString, Me.Stav.ToString, DateAndTime.Now.ToShortDateString, DateAndTime.Now.ToShortTimeString) + vbCrLf + Me.ServisnaSprava
        ElseIf (Me.DisponibilnyStav <> dispStav) Then
            Me.ServisnaSprava = String.Format("Dispon.stav z {0} na {1} ({2} {3})", dispStav.ToString, Me.DisponibilnyStav.ToString, DateAndTime.Now.ToShortDateString, DateAndTime.Now.ToShortTimeString) + vbCrLf + Me.ServisnaSprava
        End If
    End Sub

    ''' <summary>
    ''' Written from the callers (PrepocetStavov, PrepocetJednejKomplet, PrepocitajStavKarty): rebuilds the reserved,
    ''' contracted and free-order quantities from the open order lines, as tDokladOPF posts them line by line
    ''' (AktualizujRezervKontrah). With Nothing the card's own order sums are read.
    ''' </summary>
    Public Sub PrepocetStavovObj(ByVal polozkyObj As List(Of PolSumObj))
        ' Sums are loaded for the whole catalog of this card and filtered below; a caller that
        ' passes its own list skips this query.
        If polozkyObj Is Nothing Then polozkyObj = PrepoctyOasis.SumyObjednavok(Uow, New List(Of Guid) From {Katalog.Oid})
        ' The three quantities are cleared first, so the loop rebuilds them from scratch; with no
        ' matching rows they all stay 0.
        Rezervovane = 0
        Kontrahovane = 0
        VolneObjd = 0
        Dim kartaOid As Guid = Oid
        ' The Oid is copied to a local so the lambda compares against a plain value; each matching
        ' row is added with eOperacia.Plus.
        For Each polozka As PolSumObj In polozkyObj.Where(Function(p) p.KartaOid = kartaOid)
            AktualizujRezervKontrah(polozka.Tpoh, polozka.SumPotrebneDodat, polozka.SumVolne, eOperacia.Plus)
        Next
    End Sub

    ''' <summary>
    ''' Written from the caller (PrepocetStavov): rebuilds the card's stock fields from its document lines and its
    ''' day's sale not yet closed (VydajDenny).
    ''' </summary>
    Public Sub PrepocetStavovSklad()
        ' The sum queries work per catalog, so the results are narrowed to this card's Oid
        ' afterwards.
        Dim katalogy As New List(Of Guid) From {Katalog.Oid}
        Dim kartaOid As Guid = Oid
        Me.AktualizujStav(PrepoctyOasis.SumyPohybovKariet(Uow, katalogy).Where(Function(p) p.KartaOid = kartaOid).AsQueryable())
        ' LINQ Sum over no rows gives 0, so a card with no open daily sale gets VydajDenny = 0.
        VydajDenny = PrepoctyOasis.SumyDennehoPredaja(Uow, katalogy).Where(Function(p) p.KartaOid = kartaOid).Sum(Function(p) p.SumVydaj)
    End Sub

    ''' <summary>
    ''' Recomputes only the order-based quantities and commits them, with BeziPrepocet raised for
    ''' the duration.
    ''' </summary>
    Public Sub PrepocetJednejStavyObj()
        BeziPrepocet = True
        PrepocetStavovObj(Nothing)
        Uow.CommitChanges()
        ' On a locking exception the flag is reset and the card is reloaded from the store, so the
        ' second recomputation starts from the stored values rather than the rejected ones.
        If Uow.BolaLockingException Then
            Uow.ResetLockingException()
            Uow.Reload(Me)
            PrepocetStavovObj(Nothing)
        End If
        BeziPrepocet = False
    End Sub

    ''' <summary>
    ''' Uses the period held in the application data's ROT.Obdobie.
    ''' </summary>
    Public Function PrepocetFifo() As eVysledokPrepoctu

        Return PrepocetFifo(DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).ROT.Obdobie)
    End Function

    ''' <summary>
    ''' Rebuilds FIFO data of one month (Obdobie) for this card and returns the result of pricing
    ''' the issues; a result other than OK returns before the commit, leaving the changes pending in
    ''' Uow.
    ''' </summary>
    Public Function PrepocetFifo(ByVal Obdobie As Integer) As eVysledokPrepoctu

        Dim MEMret As eVysledokPrepoctu = eVysledokPrepoctu.OK

        ' Loads this card's movements of the month, plus every movement still marked Nenapocitana;
        ' that second branch has no card filter.
        Dim MEMPohyby As New XPCollectionSun(Of tFifoPohyb)(Uow, CriteriaOperator.Parse("(PrisloZVydaja.Pol.SkladKarta=? and ObdobieMesiac=?) OR Napocet=?", Me, Obdobie, eNapocet.Nenapocitana))
        ' Each loaded movement is reset and unlinked, which turns them into a pool of Nenapocitana
        ' movements that the negative-stock handling below reuses before creating new ones.
        For Each oPohyb As tFifoPohyb In MEMPohyby
            oPohyb.Napocet = eNapocet.Nenapocitana
            oPohyb.PrisloZVydaja = Nothing
            oPohyb.ZapisNaPrijem = Nothing
            oPohyb.PocetMJ = 0D
            oPohyb.ObdobieMesiac = 0
        Next

        ' The card's FIFO record is created on first use in the card's own session.
        If (Fifo Is Nothing) Then
            Fifo = New tKartaFifo(DirectCast(Session, UnitOfWorkEcoSun))
        End If

        ' Member names carry the month as two digits: Obdobie 3 gives "00" & "3" = "003", and
        ' Right(...,2) makes "03", so this name is "PrijemSumaExt03"; Obdobie 12 gives "12".
        Dim MEMnazLoc As String = String.Format("PrijemSumaExt{0}", Right(String.Concat("00", Obdobie.ToString), 2))
        Dim MEMPrijemSumaExt As Decimal = 0
        Dim MEMnazLoc1 As String = String.Format("PrijemSumaInt{0}", Right(String.Concat("00", Obdobie.ToString), 2))
        Dim MEMPrijemSumaInt As Decimal = 0
        Dim MEMnazLoc2 As String = String.Format("PrijemExt{0}", Right(String.Concat("00", Obdobie.ToString), 2))
        Dim MEMPrijemExt As Decimal = 0
        Dim MEMnazLoc3 As String = String.Format("PrijemInt{0}", Right(String.Concat("00", Obdobie.ToString), 2))
        Dim MEMPrijemInt As Decimal = 0
        Dim MEMnazLoc4 As String = String.Format("ON{0}", Right(String.Concat("00", Obdobie.ToString), 2))
        Dim MEMON As Decimal = 0
        Dim MEMnazLoc5 As String = String.Format("VydajExt{0}", Right(String.Concat("00", Obdobie.ToString), 2))
        Dim MEMVydajExt As Decimal = 0
        Dim MEMnazLoc6 As String = String.Format("VydajInt{0}", Right(String.Concat("00", Obdobie.ToString), 2))
        Dim MEMVydajInt As Decimal = 0
        Dim MEMnazLoc7 As String = String.Format("ZaporSuma{0}", Right(String.Concat("00", Obdobie.ToString), 2))
        Dim MEMZaporSuma As Decimal = 0
        Dim MEMnazLoc8 As String = String.Format("Stav{0}", Right(String.Concat("00", Obdobie.ToString), 2))
        Dim MEMStav As Decimal = 0
        Dim MEMnazLoc9 As String = String.Format("StavSuma{0}", Right(String.Concat("00", Obdobie.ToString), 2))
        Dim MEMStavSuma As Decimal = 0

        ' This name addresses a per-month member of each line's tPolFifo, not of the card's Fifo.
        Dim MEMVydaj As String = String.Format("Vydaj{0}", Right(String.Concat("00", Obdobie.ToString), 2))

        ' The month's totals on Fifo are zeroed before summing; the Stav member is not zeroed here
        ' and is written after the loop.
        Fifo.SetMemberValue(MEMnazLoc, 0D)
        Fifo.SetMemberValue(MEMnazLoc1, 0D)
        Fifo.SetMemberValue(MEMnazLoc2, 0D)
        Fifo.SetMemberValue(MEMnazLoc3, 0D)
        Fifo.SetMemberValue(MEMnazLoc4, 0D)
        Fifo.SetMemberValue(MEMnazLoc5, 0D)
        Fifo.SetMemberValue(MEMnazLoc6, 0D)
        Fifo.SetMemberValue(MEMnazLoc7, 0D)
        Fifo.SetMemberValue(MEMnazLoc9, 0D)
        Dim MEMPol As New XPCollectionSun(Of tPolFS)(Uow)


        ' Loads every line of this card up to and including the month, so earlier lines also reach
        ' OcenFifoCenouVydaj.
        MEMPol.Criteria = CriteriaOperator.Parse("SkladKarta=? AND DokladFS.ObdobieMesiac<=?", Me, Obdobie)
        Dim MEMSort As New DevExpress.Xpo.SortingCollection
        ' Lines are sorted by document date, then by Fifo.Triedenie within a date, and keep this
        ' order when passed to OcenFifoCenouVydaj.
        MEMSort.Add(New SortProperty("DokladFS.Datum", DevExpress.Xpo.DB.SortingDirection.Ascending))
        MEMSort.Add(New SortProperty("Fifo.Triedenie", DevExpress.Xpo.DB.SortingDirection.Ascending))
        MEMPol.Sorting = MEMSort
        For Each polFS As tPolFS In MEMPol
            ' Every line needs a tPolFifo, because its quantities and per-month issue member are
            ' written below.
            If polFS.Fifo Is Nothing Then polFS.Fifo = New tPolFifo(Uow)
            Dim MEMFifo As tPolFifo = polFS.Fifo
            ' This month's issue member is cleared for every loaded line, including lines from
            ' earlier months.
            MEMFifo.SetMemberValue(MEMVydaj, 0D)
            ' Only lines of this month get new quantities; lines of earlier months keep theirs.
            If (polFS.DokladFS.ObdobieMesiac = Obdobie) Then
                polFS.Fifo.Prijem = 0
                polFS.Fifo.Vydaj = 0
                ' A line of this month whose document does not have DL set keeps Prijem and Vydaj
                ' at 0 and adds nothing to the totals.
                If (polFS.DokladFS.DL) Then

                    Select Case polFS.DokladFS.Tpoh

                        ' A negative quantity on a receipt counts as an issue with the sign
                        ' flipped: Prijem_mj = -4 gives Vydaj = 4 added to VydajExt.
                        Case eTpoh.PE
                            ' Zero falls into the receipt branch and adds nothing.
                            If polFS.Prijem_mj >= 0 Then
                                polFS.Fifo.Prijem = polFS.Prijem_mj
                                MEMPrijemSumaExt += polFS.Fifo.Prijem * polFS.Cena_mj
                                MEMPrijemExt += polFS.Fifo.Prijem
                                ' Only PE receipts add ON1 and ON2 of the line to the ON total.
                                MEMON = MEMON + polFS.ON1 + polFS.ON2
                            Else
                                polFS.Fifo.Vydaj = polFS.Prijem_mj * -1
                                MEMVydajExt += polFS.Fifo.Vydaj
                            End If

                        Case eTpoh.PI
                            If polFS.Prijem_mj >= 0 Then
                                polFS.Fifo.Prijem = polFS.Prijem_mj
                                MEMPrijemSumaInt += polFS.Fifo.Prijem * polFS.Cena_mj
                                MEMPrijemInt += polFS.Fifo.Prijem
                            Else
                                polFS.Fifo.Vydaj = polFS.Prijem_mj * -1
                                MEMVydajInt += polFS.Fifo.Vydaj
                            End If

                        ' A non-positive issue quantity counts as a receipt valued at the line's
                        ' Cena_mj: Vydaj_mj = -2 with Cena_mj 5 adds 2 to PrijemExt and 10 to
                        ' PrijemSumaExt.
                        Case eTpoh.VE
                            If (polFS.Vydaj_mj > 0) Then
                                polFS.Fifo.Vydaj = polFS.Vydaj_mj
                                MEMVydajExt += polFS.Fifo.Vydaj
                            Else
                                polFS.Fifo.Prijem = polFS.Vydaj_mj * -1
                                MEMPrijemSumaExt += polFS.Fifo.Prijem * polFS.Cena_mj
                                MEMPrijemExt += polFS.Fifo.Prijem
                            End If
                        Case eTpoh.VI
                            If (polFS.Vydaj_mj > 0) Then
                                polFS.Fifo.Vydaj = polFS.Vydaj_mj
                                MEMVydajInt += polFS.Fifo.Vydaj
                            Else
                                polFS.Fifo.Prijem = polFS.Vydaj_mj * -1
                                MEMPrijemSumaInt += polFS.Fifo.Prijem * polFS.Cena_mj
                                MEMPrijemInt += polFS.Fifo.Prijem
                            End If
                        ' Other movement types count neither as receipt nor as issue.
                        Case Else
                            polFS.Fifo.Prijem = 0
                    End Select

                    ' Takes the stock that DajStavNaKarteFifo returns for the previous month; a
                    ' negative value is a shortfall that receipts of this month have to cover.
                    MEMStav = DajStavNaKarteFifo(Obdobie - 1, Fifo)
                    Dim MEMVydajFifo As Decimal = 0


                    ' Covers a shortfall from this receipt. With the balance at -5, a receipt of 8
                    ' gives 8 + -5 = 3 >= 0, so 5 units are booked as issued from it; a receipt of
                    ' 3 gives -2 < 0, so all 3 are booked.
                    If MEMStav < 0 And (polFS.Fifo.Prijem > 0) Then
                        If polFS.Fifo.Prijem + MEMStav >= 0 Then
                            MEMVydajFifo = MEMStav * -1
                            MEMFifo.SetMemberValue(MEMVydaj, MEMVydajFifo)
                            MEMZaporSuma += MEMVydajFifo * polFS.Cena_mj
                            ' The covered quantity is recorded as a Zaporny_stav movement tied to
                            ' this receipt, reusing a pooled Nenapocitana movement when one is
                            ' found and creating one otherwise.
                            Dim MEMZapornyFifo As tFifoPohyb = MEMPohyby.NajdiObjekt(CriteriaOperator.Parse("Napocet=?", eNapocet.Nenapocitana))
                            If MEMZapornyFifo Is Nothing Then MEMZapornyFifo = New tFifoPohyb(Uow)
                            MEMZapornyFifo.Napocet = eNapocet.Zaporny_stav
                            MEMZapornyFifo.PrisloZVydaja = Nothing
                            MEMZapornyFifo.ZapisNaPrijem = MEMFifo
                            MEMZapornyFifo.PocetMJ = MEMVydajFifo
                            MEMZapornyFifo.ObdobieMesiac = Obdobie
                        ElseIf polFS.Fifo.Prijem + MEMStav < 0 Then
                            MEMVydajFifo = polFS.Fifo.Prijem
                            MEMFifo.SetMemberValue(MEMVydaj, MEMVydajFifo)
                            MEMZaporSuma += MEMVydajFifo * polFS.Cena_mj
                            Dim MEMZapornyFifo As tFifoPohyb = MEMPohyby.NajdiObjekt(CriteriaOperator.Parse("Napocet=?", eNapocet.Nenapocitana))
                            If MEMZapornyFifo Is Nothing Then MEMZapornyFifo = New tFifoPohyb(Uow)
                            MEMZapornyFifo.Napocet = eNapocet.Zaporny_stav
                            MEMZapornyFifo.PrisloZVydaja = Nothing
                            MEMZapornyFifo.ZapisNaPrijem = MEMFifo
                            MEMZapornyFifo.PocetMJ = MEMVydajFifo
                            MEMZapornyFifo.ObdobieMesiac = Obdobie

                        End If
                    End If
                End If
            End If
        Next

        ' The summed totals replace the zeros written before the loop, under this month's member
        ' names.
        Fifo.SetMemberValue(MEMnazLoc, MEMPrijemSumaExt)
        Fifo.SetMemberValue(MEMnazLoc1, MEMPrijemSumaInt)
        Fifo.SetMemberValue(MEMnazLoc2, MEMPrijemExt)
        Fifo.SetMemberValue(MEMnazLoc3, MEMPrijemInt)
        Fifo.SetMemberValue(MEMnazLoc4, MEMON)
        Fifo.SetMemberValue(MEMnazLoc5, MEMVydajExt)
        Fifo.SetMemberValue(MEMnazLoc6, MEMVydajInt)
        Fifo.SetMemberValue(MEMnazLoc7, MEMZaporSuma)

        ' The month's closing stock is stored only after this month's totals are on Fifo.
        MEMStav = DajStavNaKarteFifo(Obdobie, Fifo)
        Fifo.SetMemberValue(MEMnazLoc8, MEMStav)

        ' Prices the issues from the sorted lines, using the pooled movements; its result decides
        ' whether the method commits.
        MEMret = OcenFifoCenouVydaj(Obdobie, MEMPol, Fifo, MEMPohyby)

        ' The closing stock value is stored even when pricing failed.
        MEMStavSuma = DajSumaStavNaKarteFifo(Obdobie, Fifo)
        Fifo.SetMemberValue(MEMnazLoc9, MEMStavSuma)

        If MEMret <> eVysledokPrepoctu.OK Then
            Return MEMret
        End If


        ' Commits only when pricing returned OK, so a failed pricing leaves every change above
        ' uncommitted in Uow.
        Uow.CommitChanges()
        Return MEMret
    End Function



#End Region


End Class
