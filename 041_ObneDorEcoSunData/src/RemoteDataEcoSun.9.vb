' Copies local receipts and their line items into a central unit of work and checks that local
' daily closings exist at the central site. Receipts and items are matched by Oid: a central
' object is updated if found and created if not, then given the local Oid. The check method reads
' local closings for one DKP and a range of closing numbers and looks each one up centrally. It
' reports each result through status events that subscribers display, and writes start, end and
' error lines to a file log.
Imports System.Data.SqlClient
Imports DevExpress.DXperience.Demos
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Maily.Data
Imports ObneDor.Fw.Data.XPObjectObneDor
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo.DB
Imports LinqToDB
Imports LinqToDB.Data

Partial Public Class RemoteDataEcoSun
    Implements IDisposable



    ''' <summary>
    ''' Copies one receipt header and then each of its items into pRemoteUow. No commit is issued
    ''' here, so the changes stay in the caller's remote unit of work.
    ''' </summary>
    Private Sub AktualizaciaUzavierkaShopBlocek(
     pLokalneUow As UnitOfWorkEcoSun,
     pRemoteUow As UnitOfWorkEcoSun,
     pBlocek As tParagon
    )
        ' Looking up by Oid lets a receipt that is sent again update the same central object
        ' instead of creating a second one.
        Dim lBlocek As tParagon = pRemoteUow.FindObject(Of tParagon)(
           CriteriaOperator.Parse(
            String.Format("{0} = ?", NameOf(XPObjectObneDor.Oid)),
            pBlocek.Oid
           )
          )

        ' The two status messages tell a new central receipt apart from an update, and both carry
        ' the Oid for tracing.
        If lBlocek Is Nothing Then
            lBlocek = New tParagon(pRemoteUow)
            RaiseEvent OnAktualizaciaStatus(
             DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information,
             "Založenie nového bločku v centrále",
             String.Format("Oid: {0}", pBlocek.Oid.ToString())
            )
        Else
            RaiseEvent OnAktualizaciaStatus(
             DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information,
             "Aktualizácia existujúceho bločku v centrále",
             String.Format("Oid: {0}", pBlocek.Oid.ToString())
            )
        End If
        ' The Oid is assigned after the import so the central key matches the local one whatever
        ' the import copies, which the lookup above relies on the next time.
        lBlocek.ImportPropertyFrom(pBlocek, True)
        lBlocek.Oid = pBlocek.Oid
        ' Both bounds of the period parameter get RemoteAppData.ROT.Obdobie, which gives a
        ' single-period range on this unit of work.
        lBlocek.Uow.ParamObjekt = New ParametreObdobiaPreUow(RemoteAppData.ROT.Obdobie, RemoteAppData.ROT.Obdobie)
        ' Items are handled after the header, using the same remote unit of work, so the receipt
        ' and its items change together.
        For Each lPolozka As tParagonPol In pBlocek.Polozky
            AktualizaciaUzavierkaShopBlocekPolozka(
            pLokalneUow,
            pRemoteUow,
            lPolozka
           )
        Next
    End Sub

    ''' <summary>
    ''' Uses the same find-or-create-by-Oid pattern as the header, but raises no status event for
    ''' each item.
    ''' </summary>
    Private Sub AktualizaciaUzavierkaShopBlocekPolozka(
     pLokalneUow As UnitOfWorkEcoSun,
     pRemoteUow As UnitOfWorkEcoSun,
     pPolozka As tParagonPol
    )
        Dim lPolozka As tParagonPol = pRemoteUow.FindObject(Of tParagonPol)(
         CriteriaOperator.Parse(
          String.Format("{0} = ?", NameOf(XPObjectObneDor.Oid)),
          pPolozka.Oid
         )
        )
        If lPolozka Is Nothing Then
            lPolozka = New tParagonPol(pRemoteUow)
        End If
        lPolozka.ImportPropertyFrom(pPolozka, True)
        lPolozka.Oid = pPolozka.Oid
    End Sub

    ''' <summary>
    ''' Both ends of the closing-number range are inclusive, so 5 to 7 checks closings 5, 6 and 7.
    ''' Both the early exit and the normal end return False, so callers learn the outcome from the
    ''' events and the log.
    ''' </summary>
    Public Function KontrolaDokladov(
     pDKP As String,
     pUzavierkaOd As Integer,
     pUzavierkaDo As Integer
    ) As Boolean
        ' Total duration for the final log line, measured from here so it includes creating the
        ' units of work.
        Dim lZaciatok As DateTime = Now
        Log("Kontrola dokladov v centrále - začiatok")
        Try
            Dim lRemoteUow As UnitOfWorkEcoSun = VratNoveRemoteUow()
            Dim lLokalneUow As UnitOfWorkEcoSun = VratNoveLokalneUow()
            ' If either unit of work could not be created, the method logs this and returns before
            ' raising any status event.
            If lRemoteUow Is Nothing Or lLokalneUow Is Nothing Then
                Log("Kontrola dokladov v centrále - koniec: nepodarilo sa vytvoriť UOW")
                Return False
            End If
            ' If pUzavierkaOd is greater than pUzavierkaDo, the collection is empty, the loop does
            ' not run and every count is 0.
            Dim lUzavierky As New XPCollectionSun(Of tDennaUzavierka)(
             lLokalneUow,
             CriteriaOperator.Parse(
              String.Format(
               "({0} = ?) And ({1} >= ?) And ({2} <= ?)",
               NameOf(tDennaUzavierka.DKP),
               NameOf(tDennaUzavierka.CisloUzavierky),
               NameOf(tDennaUzavierka.CisloUzavierky)
              ),
              pDKP,
              pUzavierkaOd,
              pUzavierkaDo
             )
            )
            ' Ascending order makes the status lines appear in closing-number order.
            lUzavierky.Sorting = New SortingCollection(
             New SortProperty(NameOf(tDennaUzavierka.CisloUzavierky), SortingDirection.Ascending)
            )
            Dim lZaciatokKontroly As DateTime = Now
            ' The empty None events serve as blank separator lines around the count line.
            RaiseEvent OnAktualizaciaStatus(DevExpress.XtraEditors.DXErrorProvider.ErrorType.None, String.Empty, String.Empty)
            RaiseEvent OnAktualizaciaStatus(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, $"Počet uzávierok na kontrolu: {lUzavierky.Count}", String.Empty)
            RaiseEvent OnAktualizaciaStatus(DevExpress.XtraEditors.DXErrorProvider.ErrorType.None, String.Empty, String.Empty)
            Dim lChybajuceUzavierky As Integer
            Dim lRadok As String
            For Each lUzavierka In lUzavierky
                lRadok = $"Uzávierka: {lUzavierka.CisloUzavierky}; dátum: {lUzavierka.Datum.ToShortDateString}; suma = {lUzavierka.Celkom.ToCurrency()}; bločkov: {lUzavierka.Paragony.Count}"
                ' Only whether the closing exists at the central site is checked; totals and
                ' receipt counts are shown but not compared.
                Dim lNaCentrale As tDennaUzavierka = lRemoteUow.FindObjectByOid(Of tDennaUzavierka)(lUzavierka.Oid, False)
                ' For each closing, its line is raised first and its result text follows, so a
                ' subscriber can pair each result with the line before it.
                If lNaCentrale IsNot Nothing Then
                    RaiseEvent OnAktualizaciaStatus(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, lRadok, String.Empty)
                    RaiseEvent OnAktualizaciaStatusVysledok("OK")
                Else
                    RaiseEvent OnAktualizaciaStatus(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, lRadok, String.Empty)
                    ' The missing count is used only in the final log line and does not change the
                    ' return value.
                    lChybajuceUzavierky += 1
                    RaiseEvent OnAktualizaciaStatusVysledok("Neexistuje!")
                End If
            Next
            Dim lKoniecKontroly As DateTime = Now
            RaiseEvent OnAktualizaciaStatus(DevExpress.XtraEditors.DXErrorProvider.ErrorType.None, String.Empty, String.Empty)
            RaiseEvent OnAktualizaciaStatus(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, $"Kontrola centrály je ukončená.", String.Empty)
            ' This duration covers only the check loop; the log line below measures from the start
            ' of the method.
            RaiseEvent OnAktualizaciaStatus(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, $"Trvanie: {Retazce.RozdielCasuSlovom(lKoniecKontroly - lZaciatokKontroly)}", String.Empty)
            RaiseEvent OnAktualizaciaOasisUzavierkaKoniec()
            Log($"Kontrola dokladov v centrále - dokončená, skontrolovaných uzávierok: {lUzavierky.Count}, chýbajúcich: {lChybajuceUzavierky}, trvanie: {Retazce.RozdielCasuSlovom(Now - lZaciatok)}")
            Return False
        Catch ex As Exception
            ' Only the exception type name is logged; the plain Throw rethrows it with its
            ' original stack trace.
            Log($"Kontrola dokladov v centrále - koniec s chybou ({ex.GetType().Name}), trvanie: {Retazce.RozdielCasuSlovom(Now - lZaciatok)}")
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The checks run in order and the first failure wins: missing app data, empty warehouse
    ''' number, non-remote data environment, then a warehouse other than the SHOP default. For
    ''' example, an empty number returns the prefix plus "Žiadne číslo skladu." with False.
    ''' </summary>
    Public Shared Function JeSkladRemote(
     pLokalAppData As AplikaciaDataEcosun,
     pSkladCislo As String
    ) As (
     Chyba As String,
     OK As Boolean
    )
        ' Every failure message starts with this prefix, and success returns an empty message.
        Dim lPredpona = $"Zvolený sklad ""{pSkladCislo}"" nie je možné aktualizovať z centrály! "
        If pLokalAppData Is Nothing Then
            Return (lPredpona & "Stratilo sa pripojenie.", False)
        End If
        If pSkladCislo.IsEmpty() Then
            Return (lPredpona & "Žiadne číslo skladu.", False)
        End If
        If Not pLokalAppData.AktualneSDatoveProstredie.JeRemote Then
            Return (lPredpona & "Súčasné dátové prostredie nie je remote.", False)
        End If
        If Not pLokalAppData.Nastavenia.PocitacShop.SkladPredvoleny.Equals(pSkladCislo) Then
            Return (lPredpona & "Sklad nie je predvolený v SHOP nastaveniach.", False)
        End If
        Return (String.Empty, True)
    End Function

#Region "Logovanie"

    ''' <summary>
    ''' A logger is opened and disposed for each message, so every entry is written on its own, with
    ''' a fixed file name and options.
    ''' </summary>
    Public Sub Log(pText As String)
        Using lLogger As IFileLogger = Logger.GetLogger(
             LokalneAppData,
             constLogFileName,
             False, False, True, "txt", ""
            )
            lLogger.ReportInfo(pText)
        End Using
    End Sub

    ''' <summary>
    ''' Shared variant for callers that have no instance; it writes to the same log file with the
    ''' same options.
    ''' </summary>
    Public Shared Sub Log(pADE As AplikaciaDataEcosun, pText As String)
        Using lLogger As IFileLogger = Logger.GetLogger(
             pADE,
             constLogFileName,
             False, False, True, "txt", ""
            )
            lLogger.ReportInfo(pText)
        End Using
    End Sub

#End Region

#Region "IDisposable"

    ''' <summary>
    ''' Clears RemoteAppData only when called with disposing = True, then marks the object as
    ''' disposed.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not UzBoloDispose Then
            If disposing Then
                RemoteAppData = Nothing
            End If
        End If
        UzBoloDispose = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        UzBoloDispose = False
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

#Region "Aktualizácia kariet Starý spôsob"

    ''' <summary>
    ''' Holds local objects keyed first by runtime type and then by Oid, so a central object can be
    ''' mapped to its local counterpart.
    ''' </summary>
    Private Class KontextAktualizacieKarietV3
        Public ReadOnly LokalneKatalogy As New Dictionary(Of Guid, tKatalog)
        Public ReadOnly LokalneKarty As New Dictionary(Of Guid, tKarta)
        Public ReadOnly LokalneReferencie As New Dictionary(Of Type, Dictionary(Of Guid, XPObjectObneDor))
        ''' <summary>
        ''' Nothing is ignored, and adding an object with the same type and Oid replaces the earlier
        ''' entry.
        ''' </summary>
        Public Sub PridajLokalnyObjekt(pObjekt As XPObjectObneDor)
            If pObjekt Is Nothing Then
                Exit Sub
            End If
            Dim lReferencie As Dictionary(Of Guid, XPObjectObneDor) = Nothing
            If Not LokalneReferencie.TryGetValue(pObjekt.GetType, lReferencie) Then
                lReferencie = New Dictionary(Of Guid, XPObjectObneDor)
                LokalneReferencie.Add(pObjekt.GetType, lReferencie)
            End If
            lReferencie.Item(pObjekt.Oid) = pObjekt
        End Sub
        ''' <summary>
        ''' Uses the runtime type and Oid of the central object. It returns Nothing when the type is
        ''' not registered, the Oid is absent or the stored object is not a T.
        ''' </summary>
        Public Function VratLokalnyObjekt(Of T As XPObjectObneDor)(pRemoteObjekt As XPObjectObneDor) As T
            If pRemoteObjekt Is Nothing Then
                Return Nothing
            End If
            Dim lReferencie As Dictionary(Of Guid, XPObjectObneDor) = Nothing
            If Not LokalneReferencie.TryGetValue(pRemoteObjekt.GetType, lReferencie) Then
                Return Nothing
            End If
            Dim lObjekt As XPObjectObneDor = Nothing
            If Not lReferencie.TryGetValue(pRemoteObjekt.Oid, lObjekt) Then
                Return Nothing
            End If
            Return TryCast(lObjekt, T)
        End Function
        Public ReadOnly RemoteMJPVOids As New Dictionary(Of Guid, HashSet(Of Guid))
        Public ReadOnly LokalneMJPV As New Dictionary(Of Guid, List(Of tMjPV))
    End Class

    ''' <summary>
    ''' Catalogs and cards gathered for one batch, keyed by Guid.
    ''' </summary>
    Private Class DavkaAktualizacieKariet
        Public ReadOnly Katalogy As New Dictionary(Of Guid, tKatalog)
        Public ReadOnly Karty As New Dictionary(Of Guid, tKarta)
    End Class

    ''' <summary>
    ''' The list is created in the constructor, so it is never Nothing unless a caller replaces it.
    ''' </summary>
    Private Class RemoteDataEcosunSyncUzavierky
        Public Sub New()
            Me.StavyNaOpravu = New List(Of (Guid, Decimal))
        End Sub
        Public Property StavyNaOpravu As List(Of (Guid, Decimal))
    End Class

#End Region

    ''' <summary>
    ''' In each Zaciatok/Priebeh/Koniec set, the start handler receives the total, the progress
    ''' handler the current position and the end handler nothing.
    ''' </summary>
    Public Delegate Sub OnAktualizaciaOasisUzavierkaKoniecEventHandler()
    Public Delegate Sub OnAktualizaciaOasisUzavierkaPriebehEventHandler(pAktualny As Integer)
    Public Delegate Sub OnAktualizaciaOasisUzavierkaZaciatokEventHandler(pCelkom As Integer)
    Public Delegate Sub OnAktualizaciaSkladKoniecEventHandler()
    Public Delegate Sub OnAktualizaciaSkladPriebehEventHandler(pAktualny As Integer)
    Public Delegate Sub OnAktualizaciaSkladZaciatokEventHandler(pCelkom As Integer)
    Public Delegate Sub OnAktualizaciaStatusEventHandler(Typ As DevExpress.XtraEditors.DXErrorProvider.ErrorType, Text As String, Poznamka As String)
    Public Delegate Sub OnAktualizaciaStatusVysledokEventHandler(Text As String)
    Public Delegate Sub OnPrihlasenieEventHandler(pOK As Boolean)
    Public Delegate Sub OnPripojenieEventHandler(pOK As Boolean)

End Class
