' Part of PrepoctyOasis, which queries and saves through the shared unit of work uowPrepocet and
' reads settings from oAplikaciaData. JeDostupnePocita checks whether a contract, together with
' its merged contracts, still has anything to bill. PrepocitajSpotrebnuDanSadzbou recalculates
' excise duty on catalogs from volume, alcohol percentage and a rate, with an optional progress
' display and an optional commit. Small helper classes give keys that compare by value. Dispose
' clears the shared references, so these methods rely on the instance not having been disposed.
Imports System.ComponentModel.DataAnnotations
Imports System.Data.Linq
Imports linq2db
Imports DevExpress.Data.Linq.Helpers
Imports DevExpress.Printing.Core.PdfExport.Metafile
Imports DevExpress.Xpo
Imports FinstatApi
Imports FinstatApi.Dto
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.DbBase
Imports ObneDor.Fw.Data.DbTools
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.ctlWaitSplash
Imports DevExpress.Map

Partial Public Class PrepoctyOasis
    Implements IDisposable

    'Nie je k dispozícii počítadlo
    Private Function JeDostupnePocita(z As tZmluva, Povodna As tZmluva) As Boolean?

        ' The lambda appends the merged contracts' Oids to the list it is given and returns that
        ' same list instance.
        Dim zmluvyOid As New List(Of Guid)
        Dim ZrelevantneZmluvy = Function(zmluva As tZmluva, list As List(Of Guid)) As List(Of Guid)
                                    list.AddRange((From zz In zmluva.ZluceneZmluvy Select zz.Oid))
                                    Return list
                                End Function

        ' Merged contracts come from Povodna when it is supplied and from z otherwise, while z's
        ' own Oid is added in both cases.
        zmluvyOid = ZrelevantneZmluvy(If(Povodna, z), zmluvyOid)
        zmluvyOid.Add(z.Oid)

        ' This is a deferred query of device Oids on the collected contracts' items, used as a
        ' subquery by the counter filter.
        Dim zlucene = From p In uowPrepocet.Query(Of tZmluvaPolozka)()
            Where zmluvyOid.Contains(p.Zmluva.Oid) AndAlso p.Zariadenie IsNot Nothing
            Select p.Zariadenie.Oid

        ' A counter counts only if it is billable, not cancelled and has an unbilled remainder,
        ' e.g. AktualnyStav 120, FakturovanyStav 100 and MnozstvoNefakturovat 5 leave 15, so it is
        ' included, while MnozstvoNefakturovat 20 leaves 0 and excludes it.
        Dim PocPol = From p In uowPrepocet.Query(Of tZariadeniePocitadlo)()
                                    Where p.Zariadenie IsNot Nothing AndAlso zlucene.Contains(p.Zariadenie.Oid) AndAlso p.Fakturovat AndAlso
                                p.Zrusene = False AndAlso p.AktualnyStav - p.FakturovanyStav - p.MnozstvoNefakturovat > 0D

        Dim polozkyZmluvy = From p In uowPrepocet.Query(Of tZmluvaPolozka)()
                            Where p.Fakturovat AndAlso zmluvyOid.Contains(p.Zmluva.Oid)

        ' Both queries run only here, through Count, and the result is true when either a counter
        ' with an unbilled remainder or a billable contract item exists.
        Return PocPol?.Count > 0 OrElse polozkyZmluvy?.Count > 0

    End Function

    ''' <summary>
    ''' Key made of karta, organizacia and an optional prevadzka.
    ''' </summary>
    Private Class KartaOrganizaciaHlpr
        Implements IEquatable(Of KartaOrganizaciaHlpr)
        Public karta As Guid
        Public organizacia As Guid
        Public prevadzka As Guid?

        Public Overloads Function Equals(ByVal other As KartaOrganizaciaHlpr) As Boolean Implements IEquatable(Of KartaOrganizaciaHlpr).Equals
            ' The nullable prevadzka values are compared through ToGuid on both sides rather than
            ' directly.
            If (karta = other.karta AndAlso
                organizacia = other.organizacia AndAlso
                prevadzka.ToGuid = other.prevadzka.ToGuid) Then
                Return True
            End If
            Return False
        End Function

    End Class
    Private Class KartaVyrobnyPrikazHlpr
        Implements IEquatable(Of KartaVyrobnyPrikazHlpr)
        Public karta As Guid
        Public VyrobnyPrikaz As Guid

        Public Overloads Function Equals(ByVal other As KartaVyrobnyPrikazHlpr) As Boolean Implements IEquatable(Of KartaVyrobnyPrikazHlpr).Equals
            If (karta = other.karta And VyrobnyPrikaz = other.VyrobnyPrikaz) Then
                Return True
            End If
            Return False
        End Function

    End Class
    ''' <summary>
    ''' Batch key whose equality covers every field except UDI.
    ''' </summary>
    Private Class KartaSarzaHlpr
        Implements IEquatable(Of KartaSarzaHlpr)
        Public Karta As Guid
        Public Sarza As String
        Public Exspiracia As Date
        Public DatumVyroby As Date
        Public Text1 As String
        Public Text2 As String
        Public Text3 As String
        Public UDI As String

        Public Overloads Function Equals(ByVal other As KartaSarzaHlpr) As Boolean Implements IEquatable(Of KartaSarzaHlpr).Equals
            ' UDI is not compared, so two instances that differ only in UDI are equal.
            If (Karta = other.Karta And Sarza = other.Sarza And Exspiracia = other.Exspiracia And DatumVyroby = other.DatumVyroby And Text1 = other.Text1 And Text2 = other.Text2 _
                And Text3 = other.Text3) Then
                Return True
            End If
            Return False
        End Function

    End Class
    Private Class KartaPoziciaHlpr
        Implements IEquatable(Of KartaPoziciaHlpr)
        Public Karta As Guid
        Public Pozicia As Guid

        Public Overloads Function Equals(ByVal other As KartaPoziciaHlpr) As Boolean Implements IEquatable(Of KartaPoziciaHlpr).Equals
            If (Karta = other.Karta And Pozicia = other.Pozicia) Then
                Return True
            End If
            Return False
        End Function

    End Class
    Private Class KartaPripadHlpr
        Implements IEquatable(Of KartaPripadHlpr)
        Public karta As Guid
        Public pripad As Guid

        Public Overloads Function Equals(ByVal other As KartaPripadHlpr) As Boolean Implements IEquatable(Of KartaPripadHlpr).Equals
            If (karta = other.karta And pripad = other.pripad) Then
                Return True
            End If
            Return False
        End Function

    End Class
    ''' <summary>
    ''' Wraps the single catalog in a one-item list and delegates to the collection overload.
    ''' </summary>
    Public Sub PrepocitajSpotrebnuDanSadzbou(kat As tKatalog, sadzba As Decimal,
                                             spravCommit As Boolean, zobrazProgressBar As Boolean)
        PrepocitajSpotrebnuDanSadzbou(New List(Of tKatalog) From {kat}, sadzba, spravCommit, zobrazProgressBar)
    End Sub

    'prepocita spotrebnu danku katalogov v premennej katalogy podla zadanej sadzby
    Public Sub PrepocitajSpotrebnuDanSadzbou(katalogy As IEnumerable(Of tKatalog), sadzba As Decimal,
                                             spravCommit As Boolean, zobrazProgressBar As Boolean)
        ' Returns without doing anything when there is no application data or the collection is
        ' empty.
        If oAplikaciaData Is Nothing _
            OrElse (katalogy IsNot Nothing AndAlso katalogy.Count <= 0) Then
            Return
        End If
        ' The recalculation runs only when the excise duty module or the BRILETOR module is enabled.
        If Not oAplikaciaData.Nastavenia.Global.FenrevelModulySpotrebnaDan AndAlso
           Not oAplikaciaData.Nastavenia.Global.FenrevelModulyBRILETOR Then
            Return
        End If

        ' The same title is used for both the recalculation progress and the save progress.
        Dim logName = "Prepočet spotrebnej dane katalógu sadzbou"
        Dim pocetKatalogov = katalogy.Count
        Dim pocitadlo = 0
        If zobrazProgressBar Then
            PriebehInit(logName, pocetKatalogov)
        End If

        For Each k As tKatalog In katalogy
            pocitadlo += 1
            ' Despite its name, novaDan holds the value before recalculation, so the progress line
            ' can show old -> new.
            Dim novaDan = k.SpotrebnaDan
            ' For example, Objem 0.7, PercentoLiehu 40 and sadzba 1080 give 0.7 * 0.4 * 1080 =
            ' 302.4.
            k.SpotrebnaDan = k.Objem * (k.PercentoLiehu / 100) * sadzba
            If zobrazProgressBar Then
                PriebehUpdate($"{pocitadlo}/{pocetKatalogov} katalóg: {k.Cislo}, spot. daň: {novaDan} -> {k.SpotrebnaDan}", pocitadlo, pocetKatalogov)
            End If
        Next

        If zobrazProgressBar Then
            PriebehClose()
        End If
        ' When spravCommit is false, nothing is saved here and committing is left to the caller.
        If spravCommit Then
            If zobrazProgressBar Then
                ' The save gets its own 10-step progress, set to step 9 before CommitChanges so it
                ' shows as nearly done while saving.
                PriebehInit(logName, 10)
                PriebehUpdate("Ukladám...", 9, 10)
            End If
            uowPrepocet.CommitChanges()
            If zobrazProgressBar Then
                PriebehClose()
            End If
        End If
    End Sub

#Region "IDisposable initialize"
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' disposedValue ensures that repeated Dispose calls clear the references only once.
        If Not Me.disposedValue Then
            If disposing Then
                ' The references are only set to Nothing, not disposed, and later use of the
                ' instance will find these fields empty.
                uowPrepocet = Nothing
                oAplikaciaData = Nothing
                karta = Nothing
            End If
            Me.disposedValue = True
        End If
    End Sub
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

    ''' <summary>
    ''' Plain property holder for Obec, PSC, Kraj, Okres, their codes and StatObce, with no logic.
    ''' </summary>
    Private Class PscKrajOkres
        Public Property Obec As String
        Public Property PSC As String
        Public Property Kraj As String
        Public Property Okres As String
        Public Property OkresKod As String
        Public Property KrajKod As String
        Public Property StatObce As String
    End Class

    ''' <summary>
    ''' Field holder for a card's Oid, Sklad, Cislo and Nazov, with no logic.
    ''' </summary>
    Private Class clsStihlaKarta
        Public Oid As Guid
        Public Sklad As String
        Public Cislo As String
        Public Nazov As String

    End Class

End Class
