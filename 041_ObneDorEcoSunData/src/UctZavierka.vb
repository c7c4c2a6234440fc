' Builds or updates a stored accounting-statement definition, with its rows and their detail
' lines, through one shared unit of work. A subclass sets Kod and Verzia, then overrides
' VytvorVykazUctZav and VytvorRiadky to call the row and detail helpers, and finally calls
' ZapisData to commit. Each helper first looks up an existing object by its key and creates one
' only if none is found, so re-running a definition updates it instead of duplicating it. Dispose
' disconnects and releases the unit of work.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports System.Runtime.InteropServices
Imports System.ComponentModel

Public Class UctZavierka
    Implements IDisposable
    '2.34.395 ERP-13513 pridanie - bázová trieda pre definovanie účtovných závierok

    Private oAplikaciaData As AplikaciaData
    ''' <summary>
    ''' Kod and Verzia are read only on the first access to Vykaz, so a subclass must set them
    ''' before that access; changes made afterwards do not reach the cached definition.
    ''' </summary>
    Protected Kod As String = String.Empty
    Protected Verzia As Integer = 0
    ''' <summary>
    ''' Every lookup and every new object goes through this unit of work, so nothing is persisted
    ''' until ZapisData commits it.
    ''' </summary>
    Protected Uow As UnitOfWorkEcoSun


    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
        Uow = New UnitOfWorkEcoSun(oAplikaciaData)
    End Sub

    ''' <summary>
    ''' Left empty here; a subclass overrides it to build its own statement.
    ''' </summary>
    Public Overridable Sub VytvorVykazUctZav()
    End Sub

    Dim _vykaz As tUctZavDefinicia

    ''' <summary>
    ''' Loads the definition once by Kod, or creates a new one if none exists. In both cases Kod and
    ''' Verzia are then overwritten, so an existing definition takes the subclass's current Verzia.
    ''' </summary>
    Protected ReadOnly Property Vykaz() As tUctZavDefinicia
        Get
            If _vykaz Is Nothing Then
                _vykaz = Uow.FindObject(Of tUctZavDefinicia)(CriteriaOperator.Parse("Kod=?", Kod))
                If _vykaz Is Nothing Then _vykaz = New tUctZavDefinicia(Uow)

                _vykaz.Kod = Kod
                _vykaz.Verzia = Verzia
            End If

            Return _vykaz
        End Get
    End Property

    Protected Overridable Sub VytvorRiadky()
    End Sub

    ''' <summary>
    ''' Finds a row in the current definition by the pair PorCislo and Vykaz, or creates one. It
    ''' then overwrites every field, so calling it twice with the same arguments leaves one row. The
    ''' row is returned for use by the detail helpers.
    ''' </summary>
    Protected Function VytvorRiadokUctZav(ByVal pPorCislo As Decimal, ByVal pOznacenie As String,
                                          ByVal pCisloRiadku As Decimal,
                                          ByVal pPopisRiadku As String, ByVal pPopisRiadkuEN As String, ByVal pPopisRiadkuDE As String,
                                          ByVal pVykaz As eUctZavVykaz,
                                          ByVal pZaradenie As eUctZavZaradenie, ByVal XmlPathTag As String, Optional ByVal pLenText As Boolean = False) As tUctZavDefiniciaRiadok

        Dim riadok As tUctZavDefiniciaRiadok = CType(Vykaz.Riadky.NajdiObjekt(CriteriaOperator.Parse("PorCislo=? and Vykaz=?", pPorCislo, pVykaz)), tUctZavDefiniciaRiadok)
        ' On the Advantage engine only the main description is shortened: a 130-character text
        ' keeps its first 100 characters.
        If oAplikaciaData.SQLEngine = eSQLEngineType.Advantage Then
            pPopisRiadku = Left(pPopisRiadku, 100)
        End If
        If riadok Is Nothing Then
            riadok = New tUctZavDefiniciaRiadok(Uow)
            ' Linking a new row to the definition is what makes the next lookup by the same key
            ' find it.
            riadok.Definicia = Vykaz
        End If
        riadok.CisloRiadku = pCisloRiadku
        riadok.Popis = pPopisRiadku
        riadok.PopisEN = pPopisRiadkuEN
        riadok.PopisDE = pPopisRiadkuDE
        riadok.Oznacenie = pOznacenie
        riadok.PorCislo = pPorCislo
        riadok.Vykaz = pVykaz
        riadok.Zaradenie = pZaradenie
        riadok.XmlPath = XmlPathTag
        riadok.LenText = pLenText
        Return riadok
    End Function

    ''' <summary>
    ''' Finds a detail line by row and account, or creates one, and sets its account, function, sign
    ''' rule, column, summing method and percentage.
    ''' </summary>
    Protected Sub VytvorDetailRiadkuUctZav(ByVal riadok As tUctZavDefiniciaRiadok,
                                         ByVal lUcet As String, ByVal lPopis As String,
                                         Optional ByVal Funkcia As eFunkcia = eFunkcia.Plus, Optional ByVal lUplatnit As eUplatnitPodlaZnamienka = eUplatnitPodlaZnamienka.Vždy,
                                          Optional ByVal lStlpec As eUctZavStlpec = eUctZavStlpec.Brutto, Optional ByVal hs As String = "", Optional ByVal lSposobNapoctu As eUctZavNapocet = eUctZavNapocet.Zostatok, Optional ppercento As Decimal = 100)

        Dim detail As tUctZavDefiniciaDetail = CType(riadok.Detaily.NajdiObjekt(CriteriaOperator.Parse("Riadok=? and Ucet=?", riadok, lUcet)), tUctZavDefiniciaDetail)
        ' When an HS number is given, the lookup is repeated with HS.Cislo and its result replaces
        ' the first one. This lets the same account appear once for each HS.
        If ExtensionsString.IsNotEmpty(hs) Then
            detail = CType(riadok.Detaily.NajdiObjekt(CriteriaOperator.Parse("Riadok=? and Ucet=? and HS.Cislo=?", riadok, lUcet, hs)), tUctZavDefiniciaDetail)
        Else
        End If
        If detail Is Nothing Then
            detail = New tUctZavDefiniciaDetail(Uow)
            detail.Riadok = riadok
        End If

        detail.Ucet = lUcet
        detail.Popis = lPopis
        detail.Funkcia = Funkcia
        detail.Uplatnit = lUplatnit
        detail.Stlpec = lStlpec
        If ExtensionsString.IsNotEmpty(hs) Then
            ' The HS is resolved by its number; if no match is found, the detail's HS is set to
            ' Nothing.
            detail.HS = Uow.FindObject(Of tHS)(CriteriaOperator.Parse("Cislo=?", hs))
        End If
        detail.SposobNapoctu = lSposobNapoctu
        detail.Percento = ppercento
    End Sub

    ''' <summary>
    ''' Finds or creates a detail line that refers to a range of other row numbers, keyed by the row
    ''' and both range bounds.
    ''' </summary>
    Protected Sub VytvorDetailRiadkuUctZavRiadkom(ByVal riadok As tUctZavDefiniciaRiadok,
                                                ByVal lOdCisla As Decimal, ByVal lDoCisla As Decimal, ByVal lPopis As String,
                                                Optional ByVal Funkcia As eFunkcia = eFunkcia.Plus, Optional ByVal lUplatnit As eUplatnitPodlaZnamienka = eUplatnitPodlaZnamienka.Vždy,
                                                 Optional ByVal lStlpec As eUctZavStlpec = eUctZavStlpec.Brutto, Optional ByVal lSposobNapoctu As eUctZavNapocet = eUctZavNapocet.Zostatok)

        Dim detail As tUctZavDefiniciaDetail = CType(riadok.Detaily.NajdiObjekt(CriteriaOperator.Parse("Riadok=? and OdCislaRiadku=? and DoCislaRiadku=?", riadok, lOdCisla, lDoCisla)), tUctZavDefiniciaDetail)
        If detail Is Nothing Then
            detail = New tUctZavDefiniciaDetail(Uow)
            detail.Riadok = riadok
        End If

        detail.Popis = lPopis
        detail.OdCislaRiadku = lOdCisla
        detail.DoCislaRiadku = lDoCisla
        detail.Funkcia = Funkcia
        detail.Uplatnit = lUplatnit
        detail.SposobNapoctu = lSposobNapoctu

    End Sub

    ''' <summary>
    ''' Deletes the definition row that matches CisloRiadku; if there is no match, nothing happens.
    ''' </summary>
    Protected Sub VymazRiadokUctZav(ByVal lCisloRiadku As String)
        Dim riadok As tUctZavDefiniciaRiadok = CType(Vykaz.Riadky.NajdiObjekt(CriteriaOperator.Parse("CisloRiadku=?", lCisloRiadku)), tUctZavDefiniciaRiadok)
        If riadok IsNot Nothing Then riadok.Delete()
    End Sub

    Protected Sub ZapisData()
        ' Commits the definition, its rows, its details and any deletions together.
        Uow.CommitChanges()
    End Sub


#Region "IDisposable Support"
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                ' The unit of work is disconnected before it is disposed, and this happens only on
                ' an explicit Dispose call.
                Uow.Disconnect()
                Uow.Dispose()
            End If
        End If
        Me.disposedValue = True
    End Sub

    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
