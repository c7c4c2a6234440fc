Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Fenrevel.Packeta.API
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Kontrola doručenia balíkov odovzdaných Packete (doklad s PacketaPoslane a PacketId) cez Packeta API.
''' Napísané podľa volajúceho, úlohy na pozadí TBGWKontrolaDoruceniaBalikaPacketa (014): zmeny stavov zostávajú
''' v UnitOfWorkEcoSun, kým ich volajúci neuloží; vrátené doklady sú tie, na ktoré sa má poslať mail po doručení.
''' Heslo API je z nastavení (GlobalOasis.PacketaHeslo), adresu servera má PacketaClient.
''' </summary>
Public Class PacketaService
    Private ReadOnly ade As AplikaciaDataEcosun
    Private ReadOnly uow As UnitOfWorkEcoSun
    Private ReadOnly apiClient As PacketaClient

    Public Sub New(aplikaciaDataEcoSun As AplikaciaDataEcosun)
        ade = aplikaciaDataEcoSun
        uow = New UnitOfWorkEcoSun(ade)
        apiClient = New PacketaClient(ade.Nastavenia.GlobalOasis.PacketaHeslo)
    End Sub

    Public ReadOnly Property UnitOfWorkEcoSun As UnitOfWorkEcoSun
        Get
            Return uow
        End Get
    End Property

    ''' <summary>
    ''' False, keď v nastaveniach chýba API heslo. Bez správy: volá sa z úlohy na pozadí.
    ''' </summary>
    Public Function CanExecute() As Boolean
        Return apiClient.CanExecute
    End Function

    ''' <summary>
    ''' Prejde doklady poslané Packete, ktorých balík ešte nie je v konečnom stave (doručený, vrátený, zrušený),
    ''' a zapíše im stav z API. Item1: niektorý stav sa zmenil (treba uložiť UnitOfWorkEcoSun); Item2: doklady,
    ''' ktorých balík bol práve doručený a mail po doručení ešte nebol poslaný.
    ''' </summary>
    Public Async Function CheckPackagesStatus(Of T As tDoklad)() As Task(Of (Boolean, IReadOnlyCollection(Of T)))
        Dim zmenene As Boolean = False
        Dim naOdoslanie As New List(Of T)
        Dim doklady = New XPCollection(Of T)(uow, CriteriaOperator.Parse(
            "PacketaPoslane = ? And PacketId <> ? And PacketaStavDoruceniaBalika <> ? And PacketaStavDoruceniaBalika <> ? And PacketaStavDoruceniaBalika <> ?",
            True, 0UL, CInt(ePacketaStavDoruceniaBalika.Delivered), CInt(ePacketaStavDoruceniaBalika.Returned), CInt(ePacketaStavDoruceniaBalika.Cancelled))).ToList()
        For Each doklad As T In doklady
            Dim result = Await apiClient.GetPacketStatusAsync(doklad.PacketId)
            If result.HaveData Then
                ' StatusCodeType a ePacketaStavDoruceniaBalika majú tie isté čísla stavov.
                Dim stav = CType(CInt(result.Data.StatusCode), ePacketaStavDoruceniaBalika)
                If doklad.PacketaStavDoruceniaBalika <> stav Then
                    doklad.PacketaStavDoruceniaBalika = stav
                    zmenene = True
                    If stav = ePacketaStavDoruceniaBalika.Delivered AndAlso Not doklad.PoslanyEmailPoDoruceni Then
                        naOdoslanie.Add(doklad)
                    End If
                End If
            Else
                LogPrikazovehoRiadka.Upozornenie($"Packeta: stav balíka {doklad.PacketId} sa nenačítal. {result.ErrorMessage}")
            End If
        Next
        Return (zmenene, naOdoslanie)
    End Function
End Class
