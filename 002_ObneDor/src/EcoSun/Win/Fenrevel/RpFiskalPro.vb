' Connects a tRP record to a remote portal through FiskalProPortalAPI, and turns the sales
' documents it downloads into accounting records. Every remote method creates its own
' FiskalProPortalAPI and authenticates with lRP.Meno, lRP.Heslo and lRP.ZmenaCenyNaRP; if that
' fails it returns ChybnaAutentifikacia before any other call. Several IRp members return a fixed
' state without contacting the portal. VytvorParagon downloads one document and builds a tParagon
' with its lines, a correction line and its payments in the caller's unit of work.
' ParagonyNepouziteNaDokladoch then drops paragons whose numbers already appear in a
' tDokladVE.ZdrojovySubor. UzatvorenieDataGenerovanieOasis merges a list of paragons into one
' tDokladVE with tPolFS lines and a tSaldo with cash or ledger documents, in its own unit of work,
' and commits once; it needs EditRP.TypDokladu to be set.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports Elcom.ElcommLib
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.FiskalProPortalAPI
Imports ObneDor.EcoSun.Data.FiscalEcoSun
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Keeps EditRP as the context for ADE and for the document generation. Most IRp members instead
''' work on the tRP passed to them, which can be a different object.
''' </summary>
Public Class RpFiskalPro
    Implements IRp
    ''' <summary>
    ''' Replaced with a new list on each GetListRP or GetPriceLists call, so a list returned earlier
    ''' is not changed by a later call.
    ''' </summary>
    Private rpList As List(Of ItemRP)

    Public PocetPLU As Integer
    ''' <summary>
    ''' Backs IRp.Initialized. It is separate from tRP.Initialized, which the logo readers set on
    ''' the register record itself.
    ''' </summary>
    Private _initialized As Boolean
    Public Property Initialized As Boolean Implements IRp.Initialized
        Get
            Return _initialized
        End Get
        Set(value As Boolean)
            _initialized = value
        End Set
    End Property
    ''' <summary>
    ''' Assigned by the constructor. ADE, UzatvorenieDataGenerovanieOasis and
    ''' VratFakturaSaldoPridatPolozka read through it, so it must not be Nothing when they run.
    ''' </summary>
    Public Property EditRP As tRP
    Public ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return EditRP.AplikaciaDataEcoSun
        End Get
    End Property

    Public Sub New(pEditRP As tRP)
        EditRP = pEditRP
    End Sub
    ''' <summary>
    ''' Returns one entry, named FiskalPro with ID 0, whatever lCountryCode is.
    ''' </summary>
    Friend Function GetListRP(lCountryCode As String) As List(Of ItemRP)
        rpList = New List(Of ItemRP)
        Dim list As ItemRP
        list = New ItemRP With {.Nazov = "FiskalPro", .ID = 0}
        rpList.Add(list)
        Return rpList
    End Function
    ''' <summary>
    ''' Explicit interface member that forwards to the Friend GetListRP, so both paths rebuild
    ''' rpList the same way.
    ''' </summary>
    Private Function IRp_GetListRP(lCountryCode As String) As List(Of ItemRP) Implements IRp.GetListRP
        Return GetListRP(lCountryCode)
    End Function
    ''' <summary>
    ''' Maps each portal price list to an ItemRP, with the name in Nazov and the portal id in ID.
    ''' When authentication does not give AllRight the list comes back empty, so the caller sees the
    ''' same result for a failed login and for an account with no price lists.
    ''' </summary>
    Friend Function GetPriceLists(rp As tRP) As List(Of ItemRP)
        rpList = New List(Of ItemRP)
        Dim list As ItemRP
        Dim listPrices As New PriceListModel
        Dim result As eCommunicationState
        ' GetRpPriceLists authenticates on its own and replaces listPrices through ByRef with
        ' whatever the portal returned.
        result = GetRpPriceLists(rp, listPrices)
        If result = eCommunicationState.AllRight Then
            For Each item As PriceListItem In listPrices.idList
                list = New ItemRP With {.Nazov = item.name, .ID = item.id}
                rpList.Add(list)
            Next
        End If
        Return rpList
    End Function
    Friend Function GetDKP(lRP As tRP) As eCommunicationState Implements IRp.GetDKP
        Dim result As eCommunicationState = eCommunicationState.AllRight

        Return result
    End Function
    Friend Function GetRPInfo(lRP As tRP, ByRef lRpInfo As RPInfo) As eCommunicationState Implements IRp.GetRPInfo
        Dim result As eCommunicationState = eCommunicationState.AllRight

        Return result
    End Function
    Friend Function GetRPUpTextLogo(lRP As tRP, ByRef lLogoRows As List(Of String)) As eCommunicationState Implements IRp.GetRPUpTextLogo
        Dim result As eCommunicationState = eCommunicationState.AllRight

        ' GetTextLogo does not assign lLogoRows, so the row count below is taken from the list the
        ' caller passed in. That list must not be Nothing when the condition holds.
        result = GetTextLogo("UP_TEXT_LOGO", lRP, lLogoRows)

        ' The top logo row count is stored only on a successful read, and only when the register
        ' has not been marked initialized or no count has been stored yet. Example: Initialized
        ' False with 3 rows stores 3 and sets Initialized; a later call with 5 rows keeps 3.
        If (Not lRP.Initialized OrElse lRP.PocetRiadkovHornehoLoga = 0) AndAlso result = eCommunicationState.AllRight Then
            lRP.PocetRiadkovHornehoLoga = lLogoRows.Count
            lRP.Initialized = True
        End If

        Return result
    End Function
    Friend Function GetRPDownTextLogo(lRP As tRP, ByRef lLogoRows As List(Of String)) As eCommunicationState Implements IRp.GetRPDownTextLogo
        Dim result As eCommunicationState = eCommunicationState.AllRight

        result = GetTextLogo("DOWN_TEXT_LOGO", lRP, lLogoRows)

        ' Both logo readers share lRP.Initialized. Once the top logo read has set it, the bottom
        ' count here is updated only while PocetRiadkovDolnehoLoga is still 0.
        If (Not lRP.Initialized OrElse lRP.PocetRiadkovDolnehoLoga = 0) AndAlso result = eCommunicationState.AllRight Then
            lRP.PocetRiadkovDolnehoLoga = lLogoRows.Count
            lRP.Initialized = True
        End If

        Return result
    End Function

    Private Function GetTextLogo(lLogoTableName As String, lRP As tRP, ByRef lLogoRows As List(Of String)) As eCommunicationState
        Dim result As eCommunicationState = eCommunicationState.AllRight
        Return result
    End Function

    Friend Function SetRPUpTextLogo(lRP As tRP, lLogoRows As List(Of String)) As eCommunicationState Implements IRp.SetRPUpTextLogo
        ' The table name string is the only thing that separates the top logo write from the
        ' bottom one; both go through SetTextLogo.
        Return SetTextLogo("UP_TEXT_LOGO", lRP, lLogoRows)
    End Function
    Friend Function SetRPDownTextLogo(lRP As tRP, lLogoRows As List(Of String)) As eCommunicationState Implements IRp.SetRPDownTextLogo
        Return SetTextLogo("DOWN_TEXT_LOGO", lRP, lLogoRows)
    End Function
    Private Function SetTextLogo(lLogoTableName As String, lRP As tRP, lLogoRows As List(Of String)) As eCommunicationState
        Dim result = eCommunicationState.AllRight
        Return result
    End Function

    Friend Function GetRPUpGraphicLogo(lRP As tRP) As eCommunicationState Implements IRp.GetRPUpGraphicLogo
        ' The logo string is passed ByVal, so GetGraphicLogo cannot write a new value back into
        ' lRP.HorneGrafickeLogo through that parameter.
        Return GetGraphicLogo("Up_GrLogo", lRP, lRP.HorneGrafickeLogo)
    End Function
    Friend Function GetRPDownGraphicLogo(lRP As tRP) As eCommunicationState Implements IRp.GetRPDownGraphicLogo
        Return GetGraphicLogo("Down_GrLogo", lRP, lRP.DolneGrafickeLogo)
    End Function

    Private Function GetGraphicLogo(lLogoTableName As String, lRP As tRP, lGrafickeLogo As String) As eCommunicationState
        Dim result As eCommunicationState = eCommunicationState.AllRight

        Return result
    End Function

    Friend Function SetRPUpGraphicLogo(lRP As tRP) As eCommunicationState Implements IRp.SetRPUpGraphicLogo
        ' Uses the same table name as the matching reader, "Up_GrLogo", so reads and writes
        ' address the same logo.
        Return SetGraphicLogo("Up_GrLogo", lRP, lRP.HorneGrafickeLogo)
    End Function
    Friend Function SetRPDownGraphicLogo(lRP As tRP) As eCommunicationState Implements IRp.SetRPDownGraphicLogo
        Return SetGraphicLogo("Down_GrLogo", lRP, lRP.DolneGrafickeLogo)
    End Function
    Private Function SetGraphicLogo(lLogoTableName As String, lRP As tRP, lGrafickeLogo As String) As eCommunicationState
        Dim result As eCommunicationState = eCommunicationState.AllRight

        Return result
    End Function

    ''' <summary>
    ''' Downloads the portal groups into lRP.Departmenty. If the portal returns no groups, or
    ''' Nothing, the collection is left as it is and AllRight is still returned.
    ''' </summary>
    Friend Function GetRP_DPT(lRP As tRP) As eCommunicationState Implements IRp.GetRP_DPT
        Dim result = eCommunicationState.AllRight
        Dim fpp As New FiskalProPortalAPI

        If Not fpp.Authenticate(lRP.Meno, lRP.Heslo, lRP.ZmenaCenyNaRP) Then
            Return eCommunicationState.ChybnaAutentifikacia
        End If
        Dim groups = fpp.GetGroups
        ' With groups Nothing the ?. makes the comparison Nothing, which If treats as False.
        If groups?.count > 0 Then
            ' The collection is emptied first and then refilled from the portal list, so after
            ' this loop it holds exactly the departments the portal returned.
            lRP.Departmenty.RemoveAll()
            For Each item As GroupItem In groups.groups
                ' Existing departments are found in lRP.Uow by group number and owner Oid and then
                ' reattached, so a repeated download does not create duplicates. Nothing is
                ' committed here; the caller's unit of work owns the changes.
                Dim dep As tDepartment = New XPQuery(Of tDepartment)(lRP.Uow).
                    FirstOrDefault(Function(d) d.ID = item.groupNumber AndAlso d.Rp.Oid = lRP.Oid)
                If dep IsNot Nothing Then
                    ' For a department that already exists, only the name is refreshed and
                    ' DphHladina is reset to 0. Aktivny and Poradie keep their local values, while
                    ' new departments take active and order from the portal.
                    dep.Nazov = item.name
                    dep.DphHladina = 0
                    lRP.Departmenty.Add(dep)
                Else
                    lRP.Departmenty.Add(New tDepartment(lRP.Uow) With {
                        .ID = item.groupNumber,
                        .Nazov = item.name,
                        .Aktivny = item.active,
                        .Poradie = item.order,
                        .Rp = lRP
                        })
                End If
            Next
        End If
        Return result
    End Function

    ''' <summary>
    ''' Uploads every department of lRP as a GroupItem. SendGroups returning False maps to
    ''' ConnectionFailed.
    ''' </summary>
    Friend Function SetRP_DPT(lRP As tRP) As eCommunicationState Implements IRp.SetRP_DPT
        Dim result = eCommunicationState.AllRight

        ' Pending local edits are committed before authenticating, so they are saved even if the
        ' login below fails, and the XPQuery that follows reads the committed rows.
        lRP.Uow.CommitChanges()

        Dim fpp As New FiskalProPortalAPI
        If Not fpp.Authenticate(lRP.Meno, lRP.Heslo, lRP.ZmenaCenyNaRP) Then
            Return eCommunicationState.ChybnaAutentifikacia
        End If
        ' Builds the upload list from the stored departments of this register only, matched by
        ' Rp.Oid, not from the in-memory lRP.Departmenty collection.
        Dim groups As List(Of GroupItem) = New XPQuery(Of tDepartment)(lRP.Uow).
            Where(Function(d) d.Rp.Oid = lRP.Oid).
            Select(Function(d) New GroupItem With {.groupNumber = d.ID, .name = d.Nazov, .active = d.Aktivny, .order = d.Poradie}).ToList
        Dim res = fpp.SendGroups(groups)
        If Not res Then
            Return eCommunicationState.ConnectionFailed
        End If
        Return result
    End Function

    ''' <summary>
    ''' This IRp overload returns ConnectionFailed for any input. PLU uploads to the portal go
    ''' through the Article overload below.
    ''' </summary>
    Friend Function SetRP_PLUs(lRP As tRP, lPluList As List(Of PLU), ByRef lLogResult As List(Of PLU_RecordState)) As eCommunicationState Implements IRp.SetRP_PLUs
        Return eCommunicationState.ConnectionFailed
    End Function

    Friend Function GetRP_PLUs(lRP As tRP, ByRef lPluList As List(Of PLU)) As eCommunicationState Implements IRp.GetRP_PLUs
        Dim result = eCommunicationState.AllRight

        Return result
    End Function
    ''' <summary>
    ''' Sends all articles in one ArticlePostRequest to the price list lRP.IdCennik. lLogResult is
    ''' always replaced by a new empty list, and the wait indicator is switched off on both the
    ''' login-failure path and the normal path.
    ''' </summary>
    Public Function SetRP_PLUs(lRP As tRP, ArticleList As List(Of Article), ByRef lLogResult As List(Of PLU_RecordState)) As eCommunicationState
        Dim result As eCommunicationState = eCommunicationState.AllRight
        lLogResult = New List(Of PLU_RecordState)
        Info.Cakaj(True, "Zápis skladových kariet (PLU) do RP")
        Dim PortalId As Integer = 0
        Dim fpp As New FiskalProPortalAPI
        If Not fpp.Authenticate(lRP.Meno, lRP.Heslo, lRP.ZmenaCenyNaRP) Then
            Info.Cakaj(False, "Pracujem")
            Return eCommunicationState.ChybnaAutentifikacia
        End If
        ' The whole ArticleList goes in a single request; no batching or per-article result is
        ' kept, so a failed send reports ConnectionFailed for the whole batch.
        Dim req As New ArticlePostRequest() With {
            .listId = lRP.IdCennik,
            .articles = ArticleList
        }
        Dim res = fpp.SendArticles(req)
        If Not res Then
            result = eCommunicationState.ConnectionFailed
        End If

        AplikaciaWin.AktualizujProgress("", "", "", -3, False, False)
        Info.Cakaj(False, "Pracujem")

        Return result
    End Function

    ''' <summary>
    ''' Returns AllRight after a successful login even if GetDocumentsList gives back Nothing, so
    ''' callers must check lResult themselves. The same holds for GetRpShops, GetRpPriceLists and
    ''' GetRpDokument.
    ''' </summary>
    Function GetRpDokumenty(lRP As tRP, Datum As DateTime, ByRef lResult As DocumentListItemModel) As eCommunicationState
        Dim result As eCommunicationState = eCommunicationState.AllRight
        Dim fpp As New FiskalProPortalAPI
        If Not fpp.Authenticate(lRP.Meno, lRP.Heslo, lRP.ZmenaCenyNaRP) Then
            Return eCommunicationState.ChybnaAutentifikacia
        End If
        lResult = fpp.GetDocumentsList(Datum)
        Return result
    End Function
    Function GetRpShops(lRP As tRP, ByRef lResult As ShopListModel) As eCommunicationState
        Dim result As eCommunicationState = eCommunicationState.AllRight
        Dim fpp As New FiskalProPortalAPI
        If Not fpp.Authenticate(lRP.Meno, lRP.Heslo, lRP.ZmenaCenyNaRP) Then
            Return eCommunicationState.ChybnaAutentifikacia
        End If
        lResult = fpp.GetShops()
        Return result
    End Function
    Function GetRpPriceLists(lRP As tRP, ByRef lResult As PriceListModel) As eCommunicationState
        Dim result As eCommunicationState = eCommunicationState.AllRight
        Dim fpp As New FiskalProPortalAPI
        If Not fpp.Authenticate(lRP.Meno, lRP.Heslo, lRP.ZmenaCenyNaRP) Then
            Return eCommunicationState.ChybnaAutentifikacia
        End If
        lResult = fpp.GetPriceLists()
        Return result
    End Function


    ''' <summary>
    ''' Called by VytvorParagon for each document id. A failed login leaves lResult as the caller
    ''' passed it.
    ''' </summary>
    Function GetRpDokument(lRP As tRP, DocumentId As Integer, ByRef lResult As DocumentModel) As eCommunicationState
        Dim result As eCommunicationState = eCommunicationState.AllRight
        Dim fpp As New FiskalProPortalAPI
        If Not fpp.Authenticate(lRP.Meno, lRP.Heslo, lRP.ZmenaCenyNaRP) Then
            Return eCommunicationState.ChybnaAutentifikacia
        End If
        lResult = fpp.GetDocument(DocumentId)
        Return result
    End Function
    ''' <summary>
    ''' lResult is ByVal, but it is a reference, so Clear and Add change the caller's list. It is
    ''' cleared only when the portal returned at least one VAT group; otherwise TableNotReaded is
    ''' returned and the list is left unchanged.
    ''' </summary>
    Function GetRPDanoveHladinyFiskaPro(lRP As tRP, lResult As List(Of VatGroup)) As eCommunicationState
        Dim valueList As New List(Of ItemInfo)
        Dim result As eCommunicationState = eCommunicationState.AllRight
        Dim fpp As New FiskalProPortalAPI
        If Not fpp.Authenticate(lRP.Meno, lRP.Heslo, lRP.ZmenaCenyNaRP) Then
            Return eCommunicationState.ChybnaAutentifikacia
        End If
        Dim llist = fpp.GetVATGroups
        If llist?.count > 0 Then
            lResult.Clear()
            For Each item In llist.vatGroups
                lResult.Add(item)
            Next
        Else
            result = eCommunicationState.TableNotReaded
        End If
        Return result
    End Function

    ''' <summary>
    ''' Same contract as GetRPDanoveHladinyFiskaPro: the caller's list is replaced only on a
    ''' non-empty answer, and an empty or Nothing answer gives TableNotReaded.
    ''' </summary>
    Function GetRPTypyArtiklovFiskaPro(lRP As tRP, lResult As List(Of ArticleTypeItem)) As eCommunicationState
        Dim valueList As New List(Of ItemInfo)
        Dim result As eCommunicationState = eCommunicationState.AllRight
        Dim fpp As New FiskalProPortalAPI
        If Not fpp.Authenticate(lRP.Meno, lRP.Heslo, lRP.ZmenaCenyNaRP) Then
            Return eCommunicationState.ChybnaAutentifikacia
        End If
        Dim llist = fpp.GetArticleTypes
        If llist?.count > 0 Then
            lResult.Clear()
            For Each item In llist.types
                lResult.Add(item)
            Next
        Else
            result = eCommunicationState.TableNotReaded
        End If
        Return result
    End Function
    Friend Function ClearPLUSales(lRP As tRP, ByRef lAdditionalMessage As String) As eCommunicationState Implements IRp.ClearPLUSales
        Dim result As eCommunicationState = eCommunicationState.AllRight

        Return result
    End Function

    Friend Function ClearPLU(lRP As tRP) As eCommunicationState Implements IRp.ClearPLU
        Dim result As eCommunicationState = eCommunicationState.AllRight

        Return result
    End Function

    ''' <summary>
    ''' The IRp VAT rate request always reports ConnectionFailed. Portal VAT groups are read through
    ''' GetRPDanoveHladinyFiskaPro instead.
    ''' </summary>
    Friend Function GetRPDanoveHladiny(lRP As tRP, lResult As List(Of ItemInfo)) As eCommunicationState Implements IRp.GetRPDanoveHladiny
        Return eCommunicationState.ConnectionFailed
    End Function

    ''' <summary>
    ''' Turns portal measure units into ItemInfo rows. The key is the id as text, the text is the
    ''' name twice joined by a tab, and the last argument is 2.
    ''' </summary>
    Friend Function GetRPMerneJednotky(lRP As tRP, lResult As List(Of ItemInfo)) As eCommunicationState Implements IRp.GetRPMerneJednotky
        Dim valueList As New List(Of ItemInfo)
        Dim result As eCommunicationState = eCommunicationState.AllRight
        Dim fpp As New FiskalProPortalAPI
        If Not fpp.Authenticate(lRP.Meno, lRP.Heslo, lRP.ZmenaCenyNaRP) Then
            Return eCommunicationState.ChybnaAutentifikacia
        End If
        Dim llist = fpp.GetMeasureUnits
        If llist?.count > 0 Then
            lResult.Clear()
            For Each item In llist.measureUnits
                ' Example: unit id 5 named "ks" becomes ItemInfo("5", "ks" & vbTab & "ks", 2).
                Dim lValue = New ItemInfo(item.id.ToString, String.Join(vbTab, New String() {item.name, item.name}), 2)
                lResult.Add(lValue)
            Next
        Else
            result = eCommunicationState.TableNotReaded
        End If
        Return result
    End Function

    Private Function GetValueList(ByRef lValueList As List(Of ItemInfo), lRP As tRP, lTableName As String, ParamArray lColumns As String()) As eCommunicationState
        Dim result As eCommunicationState = eCommunicationState.AllRight

        Return result
    End Function
    ''' <summary>
    ''' Marks this object initialized and always returns True; lRP and lResult are not used.
    ''' </summary>
    Private Function Initialize(lRP As tRP, ByRef lResult As eCommunicationState) As Boolean
        _initialized = True
        Return _initialized
    End Function

    ''' <summary>
    ''' Returns True only when the state passed in is already AllRight; no connection is attempted.
    ''' </summary>
    Private Function ConnectToRP(ByRef lResult As eCommunicationState) As Boolean
        Return lResult = eCommunicationState.AllRight
    End Function

    Private Function OpenTable(lTableName As String, ByRef lResult As eCommunicationState) As Boolean
        Dim grv As eGRetVal
        Select Case grv
            Case eGRetVal.DBEof, eGRetVal.DBEmptyTable, eGRetVal.NoError
                Return True
            Case Else
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Imports one portal document as a tParagon into the session of xPCollectionSunDoklady, which
    ''' must be a UnitOfWorkEcoSun or the cast throws. A document is skipped when it has no items,
    ''' when its point of sale is excluded by editRP.Zariadenia, or when a matching paragon already
    ''' exists.
    ''' </summary>
    Public Sub VytvorParagon(dokItem As DocumentListItem, editRP As tRP, xPCollectionSunDoklady As XPCollectionSun(Of tParagon), shops As ShopListModel)
        Dim uow As UnitOfWorkEcoSun = DirectCast(xPCollectionSunDoklady.Session, UnitOfWorkEcoSun)

        Dim docResult As New DocumentModel
        ' The returned state is not checked; a document with items Nothing ends the import on the
        ' next line.
        Dim stateDoc = GetRpDokument(editRP, dokItem.id, docResult)
        Dim doklad As Document = docResult.document
        If doklad.items Is Nothing Then
            Exit Sub
        End If
        ' The point of sale is used both for the device filter and for the DKP value below, so
        ' shops should come from GetRpShops for the same register.
        Dim pos = NajdiPOS(doklad, shops)
        If Not ZariadeniaPreTrzby(editRP, pos) Then
            Exit Sub
        End If

        ' A tParagon whose CisloDokladu equals doklad.id and whose Identifikator equals
        ' doklad.documentNumber counts as an earlier import, and nothing is created.
        Dim paragon = New XPQuery(Of tParagon)(uow).FirstOrDefault(Function(d) d.CisloDokladu = doklad.id And d.Identifikator = doklad.documentNumber)

        If paragon IsNot Nothing Then
            Exit Sub
        End If

        paragon = New tParagon(uow)
        paragon.CisloDokladu = doklad.id
        paragon.Identifikator = doklad.documentNumber
        paragon.Datum = doklad.date
        paragon.Uid = doklad.uId
        paragon.Identifikator = doklad.serialNumber

        ' The DKP comes from the point of sale's eetCode when the POS was found, and from the
        ' document's serial number otherwise.
        If pos IsNot Nothing Then
            paragon.DKP = pos.eetCode
        Else
            paragon.DKP = doklad.serialNumber
        End If
        paragon.TypHlavicky = tParagon.eTypHlavicky.Normalna
        paragon.Povod = tParagon.ePovod.FiskalPro
        ' The order matters. Lines are added and totals recalculated before KorekciaSumyParagonu
        ' compares them with the document totals, and the paragon joins the collection only once
        ' it is complete.
        For Each item In doklad.items
            VytvorPolozkuParagonu(editRP, paragon, item)
        Next
        paragon.Prepocet()
        KorekciaSumyParagonu(doklad, paragon)
        VytvorPlatby(editRP, paragon, doklad)
        xPCollectionSunDoklady.Add(paragon)
    End Sub

    ''' <summary>
    ''' An empty editRP.Zariadenia accepts every document. Otherwise the POS must be known and its
    ''' id, as text, must be in Zariadenia; a document whose POS is not in the shop list is
    ''' rejected.
    ''' </summary>
    Private Function ZariadeniaPreTrzby(editRP As tRP, pos As PointOfSale) As Boolean
        If editRP.Zariadenia.IsEmpty Then
            Return True
        End If
        If pos IsNot Nothing AndAlso editRP.Zariadenia.Contains(pos.id.ToString) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Creates one paragon line from a portal item and attaches it to the paragon's session.
    ''' Numeric article codes are looked up as PLU numbers in the register's warehouse; anything
    ''' else falls back to a tKartaNeskladova.
    ''' </summary>
    Private Sub VytvorPolozkuParagonu(editRP As tRP, paragon As tParagon, polItem As Item)
        Dim uow As UnitOfWorkEcoSun = paragon.Uow
        Dim polozka = New tParagonPol(uow)
        Dim intPresCislo As Integer = 0
        ' TryParse guards the CInt in the query, so a non-numeric article such as "A12" skips the
        ' PLU lookup instead of throwing.
        If Integer.TryParse(polItem.article, intPresCislo) Then
            polozka.SkladKarta = New XPQuery(Of tKarta)(uow).FirstOrDefault(Function(k) k.CisloPLU = CInt(polItem.article) And
                    k.Sklad.Oid = editRP.Sklad.Oid)
        End If

        ' The fallback card is the non-stock card whose catalogue number is "." in the same
        ' warehouse. If that does not exist either, SkladKarta stays Nothing and
        ' ZoznamPoloziekAktualizuj later leaves the line out of the generated document.
        If polozka.SkladKarta Is Nothing Then
            polozka.SkladKarta = New XPQuery(Of tKartaNeskladova)(uow).FirstOrDefault(Function(k) k.Katalog.Cislo = "." And
                    k.Sklad.Oid = editRP.Sklad.Oid)
        End If

        polozka.NazovPolozky = polItem.name
        polozka.CisloPolozky = polItem.article
        polozka.Vydaj = polItem.quantity
        ' Vydaj_mj sa pouziva v paragonoch - ak nie je nastaveny, v paragone chyba mnozstvo
        polozka.Vydaj_mj = polItem.quantity

        polozka.CenaDph = polItem.priceInclVat
        polozka.CenaBezDph = polItem.price
        ' A zero quantity is treated as one piece, so a line that carries only a price still
        ' counts once.
        If polozka.Vydaj = 0 Then
            polozka.Vydaj = 1
            polozka.Vydaj_mj = 1
        End If
        ' A negative gross price is stored as a positive price with negated quantities. Example:
        ' priceInclVat -2.50 with quantity 1 gives CenaDph 2.50 and Vydaj -1.
        If polozka.CenaDph < 0 Then
            polozka.CenaDph *= -1
            polozka.Vydaj *= -1
            polozka.Vydaj_mj *= -1
        End If
        ' The VAT rate is matched by percentage. With no match DphSadzba is Nothing, and the line
        ' is again left out when lines are merged for the generated document.
        polozka.DphSadzba = New XPQuery(Of tDphSadzba)(uow).FirstOrDefault(Function(d) d.Percento = polItem.vatRate)

        paragon.Polozky.Add(polozka)

    End Sub

    ''' <summary>
    ''' Adds one line when the recalculated base or gross total differs from the document totals.
    ''' The line has quantity 1, 0 % VAT and the difference paragon minus document as its price, and
    ''' the paragon is recalculated afterwards.
    ''' </summary>
    Private Sub KorekciaSumyParagonu(doklad As Document, paragon As tParagon)
        Dim uow As UnitOfWorkEcoSun = paragon.Uow
        Dim polozka As tParagonPol = Nothing

        If paragon.Zaklad <> doklad.priceTotal Or paragon.Celkom <> doklad.priceTotalInclVat Then
            polozka = New tParagonPol(uow)
            polozka.NazovPolozky = "Korekcia"
            polozka.CisloPolozky = "Korekcia"
            ' Unlike the item fallback, this lookup of the "." non-stock card is not limited to
            ' the register's warehouse.
            polozka.SkladKarta = New XPQuery(Of tKartaNeskladova)(uow).FirstOrDefault(Function(k) k.Katalog.Cislo = ".")

            polozka.Vydaj = 1
            polozka.Vydaj_mj = 1
            ' Example: Celkom 9.90 against priceTotalInclVat 10.00 gives CenaDph -0.10, which the
            ' block below turns into 0.10 with Vydaj and Vydaj_mj -1.
            polozka.CenaDph = paragon.Celkom - doklad.priceTotalInclVat
            polozka.CenaBezDph = paragon.Zaklad - doklad.priceTotal

            polozka.DphSadzba = New XPQuery(Of tDphSadzba)(uow).FirstOrDefault(Function(d) d.Percento = 0)
            ' Only one sign is flipped. A negative gross difference takes precedence, and the net
            ' price is checked only when the gross difference is zero or positive.
            If polozka.CenaDph < 0 Then
                polozka.CenaDph *= -1
                polozka.Vydaj *= -1
                polozka.Vydaj_mj *= -1
            Else
                If polozka.CenaBezDph < 0 Then
                    polozka.CenaBezDph *= -1
                    polozka.Vydaj *= -1
                    polozka.Vydaj_mj *= -1
                End If
            End If
            paragon.Polozky.Add(polozka)
            paragon.Prepocet()
        End If
    End Sub

    ''' <summary>
    ''' Creates one tPlatba per portal payment, dated with the document date. A document with
    ''' payments Nothing leaves the paragon without payments.
    ''' </summary>
    Private Sub VytvorPlatby(editRP As tRP, paragon As tParagon, doklad As Document)
        Dim uow As UnitOfWorkEcoSun = paragon.Uow
        If doklad.payments Is Nothing Then
            Exit Sub
        End If
        For Each itemPay In doklad.payments
            Dim platba As New tPlatba(uow)
            platba.Datum = doklad.date
            platba.DruhPlatby = tPlatba.eDruhPlatby.Normalna
            Dim druhPlatidla As eDruhPlatidla = eDruhPlatidla.Hotovost
            ' paymentTypeId 1 maps to Hotovost and any other id to Poukazka; no other tender kinds
            ' are produced here.
            Select Case itemPay.paymentTypeId
                Case 1
                    druhPlatidla = eDruhPlatidla.Hotovost
                Case Else
                    druhPlatidla = eDruhPlatidla.Poukazka
            End Select

            ' The tender record is the first tDruhPlatidla of that kind in the session.
            platba.Platidlo = New XPQuery(Of tDruhPlatidla)(uow).
                FirstOrDefault(Function(p) p.DruhPlatidla = druhPlatidla)
            ' Change given back is subtracted. Example: value 20.00 with moneyBack 4.50 stores
            ' 15.50.
            platba.Ciastka = itemPay.value - itemPay.moneyBack

            paragon.Platby.Add(platba)
        Next
    End Sub


    ''' <summary>
    ''' Returns the paragons whose CisloDokladu does not appear in any tDokladVE.ZdrojovySubor. A
    ''' Nothing or empty input gives a new empty list.
    ''' </summary>
    Public Function ParagonyNepouziteNaDokladoch(Paragony As List(Of tParagon)) As List(Of tParagon)
        If Paragony Is Nothing OrElse Paragony.Count = 0 Then
            Return New List(Of tParagon)
        Else
            Dim listCisloDokladu As List(Of String) = Paragony.Select(Function(p) p.CisloDokladu.ToString).ToList
            If listCisloDokladu.Count = 0 Then
                Return Paragony
            Else
                Dim uow As UnitOfWorkEcoSun = Paragony(0).Uow
                ' The query runs in the session of the first paragon and reads every tDokladVE
                ' with a non-empty ZdrojovySubor, not only documents of this register.
                Dim zoznamUzPrevzatychDokladov As XPQuery(Of tDokladVE) = New XPQuery(Of tDokladVE)(uow)

                Dim uzPrevzateDoklady As List(Of String) = zoznamUzPrevzatychDokladov.Where(Function(d) Not String.IsNullOrEmpty(d.ZdrojovySubor)).Select(Function(d) d.ZdrojovySubor).ToList
                Dim fromFiskalWebDokladyUzPrevzate As New List(Of String)
                For Each uzPrevzatyDoklad As String In uzPrevzateDoklady
                    If Not String.IsNullOrEmpty(uzPrevzatyDoklad) Then
                        ' ZdrojovySubor holds the ';'-joined numbers written by
                        ' UzatvorenieDataGenerovanieOasis. Example: "101;102" marks paragons 101
                        ' and 102 as already used; blank parts are skipped and the others trimmed.
                        Dim pom() As String = uzPrevzatyDoklad.Split(";"c)
                        For Each item As String In pom
                            If Not String.IsNullOrWhiteSpace(item) Then
                                fromFiskalWebDokladyUzPrevzate.Add(item.Trim)
                            End If
                        Next
                    End If
                Next
                ' List.Contains compares the text exactly, so a number matches only in the same
                ' form as CisloDokladu.ToString.
                Dim vysledokZoZjednodusenihParagonov = Paragony.Where(Function(p) Not fromFiskalWebDokladyUzPrevzate.Contains(p.CisloDokladu.ToString)).ToList
                Return vysledokZoZjednodusenihParagonov
            End If
        End If

    End Function
    ''' <summary>
    ''' Returns the first point of sale in any shop whose id equals the document's posId, or Nothing
    ''' when there are no shops or no match.
    ''' </summary>
    Private Function NajdiPOS(doklad As Document, shops As ShopListModel) As PointOfSale
        If shops Is Nothing OrElse shops.shops Is Nothing OrElse shops.shops.Count = 0 Then
            Return Nothing
        End If
        For Each shop As Shop In shops.shops
            If Not shop.PointsOfSale Is Nothing Then
                Dim najdenyPos As PointOfSale = shop.PointsOfSale.FirstOrDefault(Function(pos) pos.id = doklad.posId)
                If Not najdenyPos Is Nothing Then
                    Return najdenyPos
                End If
            End If
        Next
        Return Nothing
    End Function
    ''' <summary>
    ''' Builds one tDokladVE from a list of paragons in a new UnitOfWorkEcoSun and commits it at the
    ''' end. Returns False when no document type is set or the list is empty; if an exception occurs
    ''' before CommitChanges, disposing the unit of work drops every change.
    ''' </summary>
    Public Function UzatvorenieDataGenerovanieOasis(ZoznamBlocky As List(Of tParagon)) As Boolean
        If EditRP.TypDokladu Is Nothing Then
            Info.Vystraha("Pozor, nevybrali ste v nastaveniach RP žiadny typ dokladu")
            Return False
        End If
        ' Objects taken from the paragons or from EditRP belong to other sessions, so they are
        ' copied in through VratXPObjectFromUnit before being assigned in this unit of work.
        Using uow As New UnitOfWorkEcoSun(EditRP.Uow.AplikaciaDataEcoSun)
            SpolFun.DebugPrint("Generovanie OASIS")
            Dim Hlavicka As tDokladVE
            Dim PolFENREVEL As tPolFS
            Dim Pokladna As tPokladna
            ' The empty-list check comes after the cash desk lookup but before any object is
            ' created, so an empty list leaves nothing to commit.
            Pokladna = VratXPObjectFromUnit(Of tPokladna)(EditRP.TypDokladu.Pokladna, uow) : If ZoznamBlocky.Count = 0 Then Return False
            'Vytvorenie hlavicky OASIS dokladu
            Hlavicka = New tDokladVE(uow) : Hlavicka.Oid = Guid.NewGuid : Hlavicka.Zdroj = eZdrojOBJD.Prijem
            ' Storing the paragon numbers here is what lets ParagonyNepouziteNaDokladoch exclude
            ' these paragons later.
            Hlavicka.ZdrojovySubor = String.Join(";", ZoznamBlocky.Select(Function(p) p.CisloDokladu.ToString))
            ' Only the first paragon supplies the description, organization and dates. Example:
            ' DKP "ABC" with Identifikator "42" gives Popis "ABC (42)", and an empty Identifikator
            ' gives just "ABC".
            Dim PoleID As String = If(IsNotEmpty(ZoznamBlocky(0).Identifikator), $" ({ZoznamBlocky(0).Identifikator})", "")
            Dim PoleDkp As String = ZoznamBlocky(0).DKP & PoleID
            ' The organization is found by the first paragon's DKP and must exist, because its
            ' invoicing address is read on the next line.
            Hlavicka.Organizacia = DataSpolfunEcoSun.VratOrganizaciuPodlaDKP(uow, ZoznamBlocky(0).DKP)
            Hlavicka.FakturacnaAdresa = Hlavicka.Organizacia.FakturacnaAdresa
            Hlavicka.Typ = VratXPObjectFromUnit(Of tDokladTyp)(EditRP.TypDokladu, uow)
            Hlavicka.Popis = PoleDkp
            Hlavicka.FA = True : Hlavicka.DL = True
            Hlavicka.Datum = ZoznamBlocky(0).Datum
            Hlavicka.DatumDanPln = ZoznamBlocky(0).Datum
            Hlavicka.DatumV = ZoznamBlocky(0).Datum
            ' The account from the type's cash desk is only the starting value; creating the cash
            ' document during saldo generation can replace it.
            Hlavicka.Ucet = Pokladna?.Ucet
            'Zoznam poloziek na uhradeni do OASIS dokladu
            Dim ZoznamPoloziek As New Dictionary(Of tParagonPol, clsPolozkaVydaj)
            SpolFun.DebugPrint("Generovanie OASIS: hlavička")
            For Each itemBlok In ZoznamBlocky
                ' Declared inside the loop and never assigned, so every line is merged with
                ' KumulovatStorno False.
                Dim KumulovatStorno As Boolean
                For Each Polozka As tParagonPol In itemBlok.Polozky
                    ZoznamPoloziekAktualizuj(ZoznamPoloziek, Polozka, KumulovatStorno)
                Next
            Next
            SpolFun.DebugPrint("Generovanie OASIS: kumulovanie položiek")
            ' One tPolFS is created per merged entry. Prices and the remaining fields come from
            ' the first paragon line of each group, and the quantities are the summed values.
            For Each ItemZol In ZoznamPoloziek.OrderBy(Function(x) x.Key.TypPolozky)
                PolFENREVEL = New tPolFS(uow)
                PolFENREVEL.SetDokladFenrevelShop(Hlavicka)
                ' The entry's line type comes from the first line of its group, and a deposit line
                ' is marked with the ZC character.
                If ItemZol.Value.TypPolozky = tParagonPol.eTypPolozky.Zaloha Then PolFENREVEL.CharakterPolozky = eCharakterPolozky.ZC
                PolFENREVEL.SkladKarta = VratXPObjectFromUnit(Of tKarta)(ItemZol.Key.SkladKarta, uow)
                PolFENREVEL.Cislo = ItemZol.Key.CisloPolozky
                PolFENREVEL.Nazov = ItemZol.Key.NazovPolozky
                PolFENREVEL.DphSadzba = VratXPObjectFromUnit(Of tDphSadzba)(ItemZol.Key.DphSadzba, uow)
                PolFENREVEL.MJ = VratXPObjectFromUnit(Of tMJ)(ItemZol.Key.MJ, uow)
                PolFENREVEL.MJPV = VratXPObjectFromUnit(Of tMjPV)(ItemZol.Key.MJPV, uow)
                PolFENREVEL.Vydaj = ItemZol.Value.Vydaj
                PolFENREVEL.Vydaj_mj = ItemZol.Value.Vydaj_mj
                PolFENREVEL.Balenie = ItemZol.Key.Balenie
                PolFENREVEL.CenaDph = ItemZol.Key.CenaDph
                PolFENREVEL.CenaDphPredZlD = ItemZol.Key.CenaDphPredZlD
                PolFENREVEL.CenaDphPredZlP = ItemZol.Key.CenaDphPredZlP
                PolFENREVEL.CenaDphCennik = ItemZol.Key.CenaDphCennik
                PolFENREVEL.CenaBezDph = ItemZol.Key.CenaBezDph
                PolFENREVEL.CenaBezDphPredZlD = ItemZol.Key.CenaBezDphPredZlD
                PolFENREVEL.CenaBezDphPredZlP = ItemZol.Key.CenaBezDphPredZlP
                PolFENREVEL.CenaBezDphCennik = ItemZol.Key.CenaBezDphCennik
                PolFENREVEL.CmCenaDph = ItemZol.Key.CmCenaDph
                PolFENREVEL.CmCenaDphPredZlD = ItemZol.Key.CmCenaDphPredZlD
                PolFENREVEL.CmCenaDphPredZlP = ItemZol.Key.CmCenaDphPredZlP
                PolFENREVEL.CmCenaBezDph = ItemZol.Key.CmCenaBezDph
                PolFENREVEL.CmCenaBezDphPredZlD = ItemZol.Key.CmCenaBezDphPredZlD
                PolFENREVEL.CmCenaBezDphPredZlP = ItemZol.Key.CmCenaBezDphPredZlP
                PolFENREVEL.Cena_mj = ItemZol.Key.Cena_mj
                PolFENREVEL.CenovaHladina = ItemZol.Key.CenovaHladina
                PolFENREVEL.GenerovanyObal = ItemZol.Key.GenerovanyObal
                PolFENREVEL.Hmotnost = ItemZol.Key.Hmotnost
                PolFENREVEL.Koeficient = ItemZol.Key.Koeficient
                PolFENREVEL.Poznamka = ItemZol.Key.Poznamka
                PolFENREVEL.PoznamkaText = ItemZol.Key.PoznamkaText
            Next
            SpolFun.DebugPrint("Generovanie OASIS: položky dokladu")
            ' Vytvorenie norritec
            Dim TypDoklPFS As Boolean = True
            ' The lambda is invoked right away, so this is the same as calling
            ' UzatvorenieDataGenerovanieSaldo directly. It runs after all lines exist and before
            ' the single commit.
            Dim generujSaldo = Sub()
                                   Me.UzatvorenieDataGenerovanieSaldo(Hlavicka, ZoznamBlocky)
                                   SpolFun.DebugPrint("Generovanie OASIS: saldo")
                               End Sub
            generujSaldo.Invoke()
            uow.CommitChanges()
        End Using
        Return True
    End Function
    ''' <summary>
    ''' Merges a paragon line into the running dictionary. A line equal, by
    ''' tParagonPol.RovnajuSaPolozky, to an existing key adds its quantities to that entry;
    ''' otherwise the line becomes a new key. Example: lines of 2 and 3 pieces of the same item end
    ''' as one entry with Vydaj 5.
    ''' </summary>
    Private Sub ZoznamPoloziekAktualizuj(ByRef ZoznamPolozky As Dictionary(Of tParagonPol, clsPolozkaVydaj), Polozka As tParagonPol, KumulovatStorno As Boolean)
        Dim NajdenaPolozka As tParagonPol
        NajdenaPolozka = Nothing
        ' Lines without a card or a VAT rate are dropped entirely and never reach the generated
        ' document.
        If Polozka.SkladKarta Is Nothing Then Exit Sub
        If Polozka.DphSadzba Is Nothing Then Exit Sub
        ' The search is linear over all keys, and the first match wins, so the cost grows with the
        ' square of the number of distinct lines.
        For Each ItemZoPole In ZoznamPolozky
            If tParagonPol.RovnajuSaPolozky(Polozka, ItemZoPole.Key, KumulovatStorno) Then
                NajdenaPolozka = ItemZoPole.Key
                Exit For
            End If
        Next
        If NajdenaPolozka IsNot Nothing Then
            ZoznamPolozky(NajdenaPolozka).Vydaj += Polozka.Vydaj
            ZoznamPolozky(NajdenaPolozka).Vydaj_mj += Polozka.Vydaj_mj
        Else
            ZoznamPolozky.Add(Polozka, New clsPolozkaVydaj With {.Vydaj = Polozka.Vydaj, .Vydaj_mj = Polozka.Vydaj_mj, .TypPolozky = Polozka.TypPolozky})
        End If
    End Sub

    ''' <summary>
    ''' Running totals for one merged entry. The dictionary key keeps the first line for prices,
    ''' while this object holds the summed quantities and the first line's type.
    ''' </summary>
    Private Class clsPolozkaVydaj
        Public Vydaj As Decimal
        Public Vydaj_mj As Decimal
        Public TypPolozky As tParagonPol.eTypPolozky
    End Class


    ''' <summary>
    ''' Builds the saldo of the generated document. The header is recalculated, payments are grouped
    ''' by tender kind and account, and Predpis lines, then Úhrada lines, are added per non-zero
    ''' total. The receipt number from the cash documents is then copied into the saldo, and
    ''' separate tender saldos are added last.
    ''' </summary>
    Public Sub UzatvorenieDataGenerovanieSaldo(Hlavicka As tDokladVE, ZoznamBlocky As List(Of tParagon))
        Dim ZoznamPlatidiel As Dictionary(Of PlatidloDruhUcet, Decimal)
        Dim ParagonPomocny As tParagon = Nothing
        ' Prepocty hlavicky
        Hlavicka.NespustajSaldoPrepocet = True : Hlavicka.Prepocet() ' Prepocitam vsetko
        ' Nazbieram rozpis platidiel
        ZoznamPlatidiel = VratZoznamPlatidiel(Hlavicka, False, ZoznamBlocky)
        ' Vytvaram saldo
        Hlavicka.Saldo = New tSaldo(Hlavicka.Uow)
        ' The saldo must exist before this call and before the lines below, which read
        ' Hlavicka.Saldo.
        Call Hlavicka.NaplnSaldoPodlaTypuDokladu()
        Hlavicka.Saldo.Agenda = eSaldoAgenda.eKasaZalohovyListOPF
        Hlavicka.Saldo.PovolNulovePolozky = True
        ' Pridavam dopad DaP
        Dim lPokladna As tPokladna
        Dim lPD As tAgendaPenaznyDennik
        ' The first Predpis line created becomes Hlavicka.Predpis unless the header already has a
        ' live one.
        For Each itemZol In ZoznamPlatidiel.OrderBy(Function(x) x.Key.Druh)
            If itemZol.Value <> 0 Then
                Dim oSaldoPol As tSaldoPol
                oSaldoPol = VratFakturaSaldoPridatPolozka(Hlavicka, Hlavicka.Saldo, ZoznamPlatidiel, eSaldoPolTyp.Predpis, itemZol.Key, itemZol.Value, False)
                Hlavicka.Saldo.Polozky.Add(oSaldoPol)
                If Hlavicka.Predpis Is Nothing OrElse Hlavicka.Predpis.IsDeleted Then
                    Hlavicka.Predpis = oSaldoPol
                End If
            End If
        Next
        ' Úhrada lines also create the cash or ledger documents, which set Hlavicka.CisloFa. The
        ' number assignment further down must therefore come after this loop.
        For Each itemZol In ZoznamPlatidiel.OrderBy(Function(x) x.Key.Druh)
            If itemZol.Value <> 0 Then
                Hlavicka.Saldo.Polozky.Add(VratFakturaSaldoPridatPolozka(Hlavicka, Hlavicka.Saldo, ZoznamPlatidiel, eSaldoPolTyp.Úhrada, itemZol.Key, itemZol.Value, False))
            End If
        Next
        ' Ak v hladani dopadov do DaP nenasiel nic pridaj nulovu hotovost
        If ZoznamPlatidiel.Where(Function(x) x.Key.Druh = eDruhPlatidla.Hotovost).Count = 0 Then
            If ADE.Licencie.AppJU Then
                lPD = Hlavicka.Typ.AgendaPenaznyDennik
                If lPD IsNot Nothing Then
                    Hlavicka.Saldo.Polozky.Add(VratFakturaSaldoPridatPolozka(Hlavicka, Hlavicka.Saldo, ZoznamPlatidiel, eSaldoPolTyp.Úhrada, New PlatidloDruhUcet With {.Druh = eDruhPlatidla.Hotovost, .PohybClenenie = Nothing}, 0, False))
                End If
            Else
                lPokladna = Hlavicka.Typ.Pokladna
                If lPokladna IsNot Nothing Then
                    Hlavicka.Saldo.Polozky.Add(VratFakturaSaldoPridatPolozka(Hlavicka, Hlavicka.Saldo, ZoznamPlatidiel, eSaldoPolTyp.Úhrada, New PlatidloDruhUcet With {.Druh = eDruhPlatidla.Hotovost, .Ucet = lPokladna.Ucet}, 0, False))
                End If
            End If
        End If
        ' Dam cislo Dokladu FA Vzniknuteho po prevode
        Hlavicka.NehladatMaxCislaDokladu = True
        ' Lines created earlier copied Saldo.CisloDokladu before it was set, so the loop below
        ' overwrites every line with the final CisloFa.
        Hlavicka.Saldo.CisloDokladu = Hlavicka.CisloFa
        Hlavicka.Saldo.VarSymbol = Hlavicka.CisloFa.ToString
        For Each Polozka As tSaldoPol In Hlavicka.Saldo.Polozky
            Polozka.CisloDokladu = Hlavicka.CisloFa
        Next
        ' Runs last because FakturaSaldoPridatPlatidlo reads Hlavicka.Saldo.Typ and the final
        ' CisloFa.
        Call FakturaSaldoPridatPlatidla(Hlavicka, ZoznamPlatidiel)
    End Sub

    ''' <summary>
    ''' Adds up every payment of every paragon per tender kind and account. Cash is booked to the
    ''' account of the document type's cash desk. Example: cash 10 and 5 plus card 20 gives Hotovost
    ''' 15 and PlatobnaKarta 20.
    ''' </summary>
    Public Function VratZoznamPlatidiel(pDoklad As tDokladVE, pHotovostnaUhrada As Boolean, ZoznamBlocky As List(Of tParagon)) As Dictionary(Of PlatidloDruhUcet, Decimal)
        Dim Zoznam As New Dictionary(Of PlatidloDruhUcet, Decimal)
        Dim lPokladna As tPokladna = pDoklad.Typ.Pokladna
        For Each Paragon In ZoznamBlocky
            For Each Pol As tPlatba In Paragon.Platby
                ZoznamPlatidielAktualizuj(Zoznam, Pol, lPokladna?.Ucet)
            Next
        Next

        Return Zoznam
    End Function

    Private Sub ZoznamPlatidielAktualizuj(ByRef pZoznam As Dictionary(Of PlatidloDruhUcet, Decimal), pPlatba As tPlatba, pUcetPreHotovost As tUcetAnalytika)
        Dim NajdenePlatidlo As PlatidloDruhUcet = Nothing
        ' Only cash switches to the cash desk account; other tenders keep the account set on their
        ' own tender record.
        Dim lUcet As tUcetAnalytika = If(pPlatba.Platidlo.DruhPlatidla = eDruhPlatidla.Hotovost, pUcetPreHotovost, pPlatba.Platidlo.Ucet)
        For Each itemZoPole In pZoznam
            ' Is compares object identity, so the same account loaded as two different objects
            ' yields two separate keys.
            If itemZoPole.Key.Druh.Equals(pPlatba.Platidlo.DruhPlatidla) And itemZoPole.Key.Ucet Is lUcet Then
                NajdenePlatidlo = itemZoPole.Key
                Exit For
            End If
        Next
        If NajdenePlatidlo IsNot Nothing Then
            ' The key keeps the PohybClenenie of the first payment that created it.
            pZoznam(NajdenePlatidlo) += pPlatba.CiastkaMath
        Else
            pZoznam.Add(New PlatidloDruhUcet With {.Druh = pPlatba.Platidlo.DruhPlatidla, .Ucet = lUcet, .PohybClenenie = pPlatba.Platidlo.PohybClenenie}, pPlatba.CiastkaMath)
        End If
    End Sub

    ''' <summary>
    ''' Creates one saldo line of type Predpis or Úhrada for one tender total in Saldo's session.
    ''' Whether ADE.Licencie.AppJU is set decides between the money-journal path and the cash desk
    ''' path, and the Úhrada type can also create the matching cash document.
    ''' </summary>
    Private Function VratFakturaSaldoPridatPolozka(Hlavicka As tDokladVE, Saldo As tSaldo, ZoznamPlatby As Dictionary(Of PlatidloDruhUcet, Decimal), SaldoTyp As eSaldoPolTyp, Platidlo As PlatidloDruhUcet, Suma As Decimal, HotovostnaUhrada As Boolean) As tSaldoPol
        Dim SaldoUhrada As tSaldoPol
        Dim lPokladna As tPokladna = Nothing
        Dim lPD As tAgendaPenaznyDennik = Nothing
        If ADE.Licencie.AppJU Then
            lPD = Hlavicka.Typ.AgendaPenaznyDennik
        Else
            lPokladna = Hlavicka.Typ.Pokladna
        End If
        SaldoUhrada = New tSaldoPol(Saldo.Uow)
        SaldoUhrada.OidZdroj = Hlavicka.Oid
        SaldoUhrada.Tabulka = Hlavicka.GetType().ToString
        ' The cast requires the header's application data to be an AplikaciaDataEcosun; the year
        ' comes from its ROT.AppRok.
        SaldoUhrada.RokZdroja = CType(Hlavicka.AplikaciaDataEcoSun, AplikaciaDataEcosun).ROT.AppRok.Rok
        SaldoUhrada.Typ = SaldoTyp
        SaldoUhrada.Mena = VratXPObjectFromUnit(Of tMena)(Hlavicka.Mena, Saldo.Uow)
        SaldoUhrada.Kurz = Hlavicka.Kurz
        SaldoUhrada.CudziaMena = Hlavicka.CudziaMena
        ' Every call in this file passes HotovostnaUhrada False, so the header date is used rather
        ' than Now.
        SaldoUhrada.Datum = If(Not HotovostnaUhrada, Hlavicka.Datum, Now)
        SaldoUhrada.HS = VratXPObjectFromUnit(Of tHS)(Hlavicka.HS, Saldo.Uow)
        SaldoUhrada.Zakazka = VratXPObjectFromUnit(Of tPripad)(Hlavicka.Zakazka, Saldo.Uow)
        SaldoUhrada.Poznamka = Platidlo.Druh.ToString
        SaldoUhrada.CisloDokladu = Hlavicka.Saldo.CisloDokladu
        ' The Úhrada line is posted here only for cash when HotovostnaUhrada is False.
        SaldoUhrada.ZauctUhr = SaldoTyp = eSaldoPolTyp.Úhrada And Platidlo.Druh = eDruhPlatidla.Hotovost And (Not HotovostnaUhrada)
        SaldoUhrada.UctovaneInde = True
        ' Tender kind maps to FormaUhrady as follows: PlatobnaKarta gives CashBack, VoucherKarta
        ' gives VoucherKarta_3, and every other kind gives PlatobnaKarta.
        Select Case Platidlo.Druh
            Case eDruhPlatidla.PlatobnaKarta
                SaldoUhrada.FormaUhrady = eFormaUhrady.CashBack
            Case eDruhPlatidla.VoucherKarta
                SaldoUhrada.FormaUhrady = eFormaUhrady.VoucherKarta_3
            Case Else
                SaldoUhrada.FormaUhrady = eFormaUhrady.PlatobnaKarta
        End Select
        SaldoUhrada.DruhPlatidla = Platidlo.Druh
        If ADE.Licencie.AppJU Then
            If lPD IsNot Nothing Then
                SaldoUhrada.DruhDokladu = lPD.PrijemDruhDokladu
            End If
        Else
            If lPokladna IsNot Nothing Then
                SaldoUhrada.DruhDokladu = lPokladna.PrijemDruhDokladu
            End If
        End If
        ' Predpis lines carry the header account and the amount as Predpis; Úhrada lines carry the
        ' tender account and the amount as Uhrada.
        Select Case SaldoTyp
            Case eSaldoPolTyp.Predpis
                SaldoUhrada.Ucet = VratXPObjectFromUnit(Of tUcetAnalytika)(Hlavicka.Ucet, SaldoUhrada.Uow)
                SaldoUhrada.Predpis = Suma
            Case eSaldoPolTyp.Úhrada
                SaldoUhrada.Ucet = VratXPObjectFromUnit(Of tUcetAnalytika)(Platidlo.Ucet, SaldoUhrada.Uow)
                SaldoUhrada.Uhrada = Suma
        End Select
        If ADE.Licencie.AppJU Then
            ' In the JU path every Úhrada creates a money-journal document, whatever the tender.
            ' Whether the tender is cash is passed as that function's HotovostnaUhrada, which
            ' decides the sign and the ledger write there.
            If lPD IsNot Nothing AndAlso SaldoTyp = eSaldoPolTyp.Úhrada Then
                SaldoUhrada.OidPenaznyDennikPol = VratFakturaSaldoPridatPokladnicnyDokladJU(Hlavicka, lPD, ZoznamPlatby, Saldo, SaldoUhrada, Suma, Platidlo.Druh = eDruhPlatidla.Hotovost, Platidlo)
            End If
        Else
            ' In the other path only a cash Úhrada creates a cash receipt; other tenders get just
            ' the saldo line.
            If lPokladna IsNot Nothing AndAlso SaldoTyp = eSaldoPolTyp.Úhrada AndAlso
                Platidlo.Druh = eDruhPlatidla.Hotovost Then
                SaldoUhrada.OidPokladnicnyDokladPol = VratFakturaSaldoPridatPokladnicnyDoklad(Hlavicka, lPokladna, ZoznamPlatby, Saldo, SaldoUhrada, Suma, HotovostnaUhrada)
            End If
        End If
        Return SaldoUhrada
    End Function


    ''' <summary>
    ''' Returns the object with the same Oid in pUow, or Nothing for Nothing. References assigned
    ''' inside a unit of work need counterparts loaded from that same session.
    ''' </summary>
    Private Function VratXPObjectFromUnit(Of T)(pObjekt As XPObjectObneDor, pUow As UnitOfWorkEcoSun) As T
        If pObjekt Is Nothing Then
            Return Nothing
        Else
            Return pUow.FindObjectByOid(Of T)(pObjekt.Oid, False)
        End If
    End Function
    ''' <summary>
    ''' Creates a cash receipt with one line for the cash amount and links it to the saldo and the
    ''' Úhrada line. The header takes over the receipt's document kind, number and cash desk
    ''' account. In the flow from UzatvorenieDataGenerovanieOasis, Saldo.Uow and Pokladna.Uow are
    ''' both the generation unit of work.
    ''' </summary>
    Private Function VratFakturaSaldoPridatPokladnicnyDoklad(Hlavicka As tDokladVE, Pokladna As tPokladna, ZoznamPlatby As Dictionary(Of PlatidloDruhUcet, Decimal),
    Saldo As tSaldo, Uhrada As tSaldoPol, Suma As Decimal, HotovostnaUhrada As Boolean) As Guid
        Dim DetailPlatby As String = String.Empty
        Dim PD As tPokladnicnyDoklad
        Dim PDP As tPokladnicnyDokladPol
        PD = New tPokladnicnyDoklad(Saldo.Uow)
        PD.Pokladna = Pokladna
        PD.Datum = If(Not HotovostnaUhrada, Hlavicka.Datum, Now)
        PD.DruhDokladu = PD.Pokladna.PrijemDruhDokladu : PD.PV = ePoklPohyb.Príjem : PD.Zaradeny = False : PD.Zauct = True : PD.UctovaneInde = True
        ' The note lists every tender of the whole document, not only the cash amount, with the
        ' account name when the key has one, followed by the document total.
        For Each itemZol In ZoznamPlatby.OrderBy(Function(x) x.Key.Druh)
            If itemZol.Key.Ucet Is Nothing Then
                DetailPlatby &= $"{itemZol.Key.Druh} = {itemZol.Value.ToCurrency}{vbCrLf}"
            Else
                DetailPlatby &= $"{itemZol.Key.Druh} (účet: {itemZol.Key.Ucet.Nazov}) = {itemZol.Value.ToCurrency}{vbCrLf}"
            End If
        Next
        If Not DetailPlatby.IsEmpty Then
            DetailPlatby = $"OASIS doklad celkom: {Hlavicka.Celkom.ToCurrency}{vbCrLf}Rozpis platidiel:{vbCrLf}{DetailPlatby}"
            PD.Poznamka = Retazce.Text2Rtf(DetailPlatby)
        End If
        PDP = New tPokladnicnyDokladPol(Pokladna.Uow) : PDP.Oid = Guid.NewGuid : PDP.PovolNulovePolozky = True : PDP.PokladnaDoklad = PD
        PDP.DphSadzba = Pokladna.Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = 0"))
        PDP.Prijem = Suma : PDP.PrijemZaklad = PDP.Prijem : PDP.PrijemDPH = 0
        ' VS is read from the line's CisloDokladu right after creation, and the same number
        ' becomes Hlavicka.CisloFa below.
        PDP.Saldo = Saldo : PDP.VS = PDP.CisloDokladu.ToString : PDP.Uhrada = Uhrada
        PDP.Poznamka = $"FiskalPRO offline - Uzávierka č. {Hlavicka.Cislo}"
        If Hlavicka.Organizacia IsNot Nothing Then PDP.Organizacia = VratXPObjectFromUnit(Of tOrganizacia)(Hlavicka.Organizacia, PDP.Uow)
        ' The organization name is cut to the maximum stored size of Komu.
        If Not String.IsNullOrEmpty(Hlavicka.Organizacia?.Nazov) Then PDP.Komu = Left(Hlavicka.Organizacia.Nazov, ADE.GetMaxPropertySize(GetType(tPokladnicnyDokladPol), "Komu", False))
        Uhrada.DruhDokladu = PD.DruhDokladu
        ' Kedze hlavicka je FS tak dam info o spusobe platby
        If TypeOf Hlavicka Is tDokladVE AndAlso Not HotovostnaUhrada Then
            ' Propagujem uctovanie v hlavicke do OASISovej hlavicky
            Hlavicka.DruhUctDokladu = VratXPObjectFromUnit(Of tDruhUctDokladu)(PD.DruhDokladu, Hlavicka.Uow)
            Hlavicka.CisloFa = PDP.CisloDokladu
            ' Propagujem cislo pokladnice do OASIS hlavicky a aj norritec
            Hlavicka.Ucet = VratXPObjectFromUnit(Of tUcetAnalytika)(Pokladna?.Ucet, Hlavicka.Uow)
            Saldo.Ucet = Hlavicka.Ucet
            ' The Predpis lines are moved to the cash desk account so they match the header and
            ' saldo account set above.
            For Each itemSal In Saldo.Predpisy
                itemSal.Ucet = Hlavicka.Ucet
            Next
        End If
        Return PDP.Oid
    End Function


    ''' <summary>
    ''' Creates a money-journal document and entry for one tender in the JU path. Cash gives a
    ''' positive receipt written to the journal. Any other tender gives a negated amount with VAT
    ''' application set, and the movement type comes from the key or the inter-desk transfer type.
    ''' </summary>
    Private Function VratFakturaSaldoPridatPokladnicnyDokladJU(Hlavicka As tDokladVE, Pokladna As tAgendaPenaznyDennik, ZoznamPlatby As Dictionary(Of PlatidloDruhUcet, Decimal),
    Saldo As tSaldo, Uhrada As tSaldoPol, Suma As Decimal, HotovostnaUhrada As Boolean, Platidlo As PlatidloDruhUcet) As Guid
        Dim DetailPlatby As String = String.Empty
        Dim PD As tPenaznyDennikDoklad
        Dim PDP As tPenaznyDennik
        PD = New tPenaznyDennikDoklad(Saldo.Uow)
        PD.Nezaradeny = True
        PD.AgendaDennik = Pokladna
        PD.Datum = If(Not HotovostnaUhrada, Hlavicka.Datum, Now)
        PD.DruhDokladu = PD.AgendaDennik.PrijemDruhDokladu
        PD.PV = ePoklPohyb.Príjem
        ' The note lists every tender of the document, with the movement kind when the key has
        ' one.
        For Each itemZol In ZoznamPlatby.OrderBy(Function(x) x.Key.Druh)
            If itemZol.Key.PohybClenenie Is Nothing Then
                DetailPlatby &= $"{itemZol.Key.Druh} = {itemZol.Value.ToCurrency}{vbCrLf}"
            Else
                DetailPlatby &= $"{itemZol.Key.Druh} (účet: {itemZol.Key.PohybClenenie.DruhPohybu}) = {itemZol.Value.ToCurrency}{vbCrLf}"
            End If

        Next
        If Not DetailPlatby.IsEmpty Then
            DetailPlatby = $"OASIS doklad celkom: {Hlavicka.Celkom.ToCurrency}{vbCrLf}Rozpis platidiel:{vbCrLf}{DetailPlatby}"
            PD.Poznamka = Retazce.Text2Rtf(DetailPlatby)
        End If

        PDP = New tPenaznyDennik(Pokladna.Uow)
        PDP.DennikDoklad = PD
        PDP.Oid = Guid.NewGuid
        PDP.Datum = PD.Datum
        ' A movement type stored on the tender key is loaded into the journal's session; without
        ' one, non-cash entries fall back to the first transfer movement type below.
        If Platidlo?.PohybClenenie IsNot Nothing Then
            PDP.PohybClenenie = Pokladna.Uow.FindObjectByOid(Of tPohybCleneniePenaznyDennik)(Platidlo.PohybClenenie.Oid, False)
        End If
        If Platidlo.PohybClenenie Is Nothing And Not HotovostnaUhrada Then
            PDP.PohybClenenie = New XPQuery(Of tPohybCleneniePenaznyDennik)(Pokladna.Uow).
                FirstOrDefault(Function(p) CType(p.PrijemVydaj, Integer) = eJUprijmyVydavky.PrevodymMedzipokladn)
        End If

        ' Non-cash tenders are subtracted. Example: a card total of 20 is stored as Prijem -20
        ' with the note ending " - odpočítanie platby cez PlatobnaKarta".
        If HotovostnaUhrada = False Then
            Suma = Decimal.Negate(Suma)
        End If
        PDP.PovolNulovePolozky = True : PDP.DphSadzbaNulova = Pokladna.Uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = 0"))
        PDP.Prijem = Suma : PDP.ZakladNulova = Suma : PDP.Zaklad = Suma : PDP.Dph = 0
        PDP.Saldo = Saldo : PDP.VS = PDP.CisloDokladu.ToString : PDP.Uhrada = Uhrada
        PDP.Poznamka = $"FiskalPRO offline - Uzávierka č. {Hlavicka.Cislo}"
        If HotovostnaUhrada Then
            PDP.Poznamka &= " - tržba"
        Else
            PDP.Poznamka &= " - odpočítanie platby cez " & Platidlo.Druh.ToString
        End If
        If Hlavicka.Organizacia IsNot Nothing Then PDP.Organizacia = VratXPObjectFromUnit(Of tOrganizacia)(Hlavicka.Organizacia, PDP.Uow)
        If Not String.IsNullOrEmpty(Hlavicka.Organizacia?.Nazov) Then PDP.Komu = Left(Hlavicka.Organizacia.Nazov, ADE.GetMaxPropertySize(GetType(tPenaznyDennik), "Komu", False))
        If HotovostnaUhrada = False Then
            PDP.UplatnenieDPH = eJuUplatnenieDPH.Uplatniť
        End If

        ' Only cash entries set the saldo source and are written to the journal here.
        If HotovostnaUhrada Then ' Pokladna sa ratala do FA lebo zaplatilo to hotovostou pri prevzati tovaru
            Saldo.SetZdroj(Hlavicka)
            PDP.Zapis202_3_4_DoDennika(Saldo)
        End If
        Uhrada.DruhDokladu = PD.DruhDokladu ' Dam spravny druh dokladu do norritec
        ' The header takes the number of the last journal entry created. With several tenders, the
        ' last one in the tender-kind order of the Úhrada loop decides CisloFa.
        If TypeOf Hlavicka Is tDokladVE Then
            ' Propagujem uctovanie v hlavicke do OASISovej hlavicky
            Hlavicka.DruhUctDokladu = VratXPObjectFromUnit(Of tDruhUctDokladu)(PD.DruhDokladu, Hlavicka.Uow)
            Hlavicka.CisloFa = PDP.CisloDokladu
        End If
        Return PDP.Oid
    End Function

    ''' <summary>
    ''' Adds a separate saldo for each of five tender kinds whose total is not zero, as far as the
    ''' settings allow. Other kinds, such as VoucherKarta, get no separate saldo here.
    ''' </summary>
    Private Sub FakturaSaldoPridatPlatidla(Hlavicka As tDoklad, ZoznamPlatby As Dictionary(Of PlatidloDruhUcet, Decimal))
        If ZoznamPlatby.Where(Function(x) x.Key.Druh = eDruhPlatidla.PlatobnaKarta).Sum(Function(x) x.Value) <> 0 Then FakturaSaldoPridatPlatidloTerminal(Hlavicka, ZoznamPlatby)
        If ZoznamPlatby.Where(Function(x) x.Key.Druh = eDruhPlatidla.Hotovost).Sum(Function(x) x.Value) <> 0 Then FakturaSaldoPridatPlatidloHotovost(Hlavicka, ZoznamPlatby)
        If ZoznamPlatby.Where(Function(x) x.Key.Druh = eDruhPlatidla.Poukazka).Sum(Function(x) x.Value) <> 0 Then FakturaSaldoPridatPlatidloPoukazka(Hlavicka, ZoznamPlatby)
        If ZoznamPlatby.Where(Function(x) x.Key.Druh = eDruhPlatidla.Kupon).Sum(Function(x) x.Value) <> 0 Then FakturaSaldoPridatPlatidloKupon(Hlavicka, ZoznamPlatby)
        If ZoznamPlatby.Where(Function(x) x.Key.Druh = eDruhPlatidla.Gastrolistok).Sum(Function(x) x.Value) <> 0 Then FakturaSaldoPridatPlatidloGastroListok(Hlavicka, ZoznamPlatby)
    End Sub
    ''' <summary>
    ''' Card totals are skipped when the setting says no receivable is made for the payment
    ''' terminal; the other kinds below run only when their own setting is on.
    ''' </summary>
    Private Sub FakturaSaldoPridatPlatidloTerminal(Hlavicka As tDoklad, ZoznamPlatby As Dictionary(Of PlatidloDruhUcet, Decimal))
        'Ak mam zadanu konfiguraciu na platobny terminal a nevytvaram pohladavky
        If Hlavicka.AplikaciaDataEcoSun.Nastavenia.PocitacShop.VSaldeNevytvaratPohladavkuNaPlatobnyTerminal = True Then
            Exit Sub
        End If
        Dim platidlo As eDruhPlatidla = eDruhPlatidla.PlatobnaKarta
        FakturaSaldoPridatPlatidlo(Hlavicka, ZoznamPlatby, platidlo)
    End Sub
    Private Sub FakturaSaldoPridatPlatidloHotovost(Hlavicka As tDoklad, ZoznamPlatby As Dictionary(Of PlatidloDruhUcet, Decimal))
        If Hlavicka.AplikaciaDataEcoSun.Nastavenia.PocitacShop.VSaldeVytvaratPohladavkuNaHotovost Then
            Dim platidlo As eDruhPlatidla = eDruhPlatidla.Hotovost
            FakturaSaldoPridatPlatidlo(Hlavicka, ZoznamPlatby, platidlo)
        End If

    End Sub
    Private Sub FakturaSaldoPridatPlatidloPoukazka(Hlavicka As tDoklad, ZoznamPlatby As Dictionary(Of PlatidloDruhUcet, Decimal))
        If Hlavicka.AplikaciaDataEcoSun.Nastavenia.PocitacShop.VSaldeVytvaratPohladavkuNaPoukazku = True Then
            Dim platidlo As eDruhPlatidla = eDruhPlatidla.Poukazka
            FakturaSaldoPridatPlatidlo(Hlavicka, ZoznamPlatby, platidlo)
        End If
    End Sub
    Private Sub FakturaSaldoPridatPlatidloKupon(Hlavicka As tDoklad, ZoznamPlatby As Dictionary(Of PlatidloDruhUcet, Decimal))
        If Hlavicka.AplikaciaDataEcoSun.Nastavenia.PocitacShop.VSaldeVytvaratPohladavkuNaKupon = True Then
            Dim platidlo As eDruhPlatidla = eDruhPlatidla.Kupon
            FakturaSaldoPridatPlatidlo(Hlavicka, ZoznamPlatby, platidlo)
        End If
    End Sub
    Private Sub FakturaSaldoPridatPlatidloGastroListok(Hlavicka As tDoklad, ZoznamPlatby As Dictionary(Of PlatidloDruhUcet, Decimal))
        If Hlavicka.AplikaciaDataEcoSun.Nastavenia.PocitacShop.VSaldeVytvaratPohladavkuNaGastroListok = True Then
            Dim platidlo As eDruhPlatidla = eDruhPlatidla.Gastrolistok
            FakturaSaldoPridatPlatidlo(Hlavicka, ZoznamPlatby, platidlo)
        End If
    End Sub

    ''' <summary>
    ''' Creates one saldo for a single tender kind, with one Predpis line per account of that kind.
    ''' The number and due date come from CisloFa for tDokladVE and CisloPF for tDokladODPFV; any
    ''' other header type leaves 0 and the default date.
    ''' </summary>
    Private Sub FakturaSaldoPridatPlatidlo(Hlavicka As tDoklad, ZoznamPlatby As Dictionary(Of PlatidloDruhUcet, Decimal), platidlo As eDruhPlatidla)
        Dim CisloDokladu As Long
        Dim datumsplatnosti As DateTime

        ' Select Case compares Type objects, so only those exact types match; a subclass takes
        ' neither branch.
        Select Case Hlavicka.GetType
            Case GetType(tDokladVE)
                CisloDokladu = DirectCast(Hlavicka, tDokladVE).CisloFa
                datumsplatnosti = DirectCast(Hlavicka, tDokladVE).DatumSplatnosti
            Case GetType(tDokladODPFV)
                CisloDokladu = DirectCast(Hlavicka, tDokladODPFV).CisloPF
                datumsplatnosti = DirectCast(Hlavicka, tDokladODPFV).DatumSplatnosti
        End Select

        Dim saldo As New tSaldo(Hlavicka.Uow)
        saldo.PovolNulovePolozky = True
        saldo.OidZdroj = Hlavicka.Oid
        saldo.Tabulka = Hlavicka.GetType().ToString
        saldo.RokZdroja = CType(Hlavicka.AplikaciaDataEcoSun, AplikaciaDataEcosun).ROT.AppRok.Rok
        saldo.Datum = Hlavicka.Datum
        ' The organization is found from the tender kind, not from the document's customer.
        saldo.Organizacia = DataSpolfunEcoSun.VratOrganizaciuPodlaPlatidla(Hlavicka.Uow, platidlo, True)
        saldo.DatumSplatnosti = datumsplatnosti
        saldo.CisloDokladu = CisloDokladu
        saldo.VarSymbol = ""
        saldo.Agenda = eSaldoAgenda.eKasaZalohovyListOPF
        ' Reads Hlavicka.Saldo, so the document's own saldo must already exist.
        saldo.Typ = Hlavicka.Saldo.Typ
        saldo.HS = Hlavicka.HS

        ' Lines join the saldo through SaldoUhrada.Saldo. saldo.Ucet ends as the last line's
        ' account; for example, two card accounts give two lines and the saldo takes the second
        ' account.
        For Each itemPlatby In ZoznamPlatby.Where(Function(x) x.Key.Druh = platidlo)
            Dim SaldoUhrada As New tSaldoPol(Hlavicka.Uow)
            SaldoUhrada.Saldo = saldo
            SaldoUhrada.OidZdroj = Hlavicka.Oid
            SaldoUhrada.Tabulka = Hlavicka.GetType().ToString
            SaldoUhrada.RokZdroja = CType(Hlavicka.AplikaciaDataEcoSun, AplikaciaDataEcosun).ROT.AppRok.Rok
            SaldoUhrada.Typ = eSaldoPolTyp.Predpis
            SaldoUhrada.Datum = Hlavicka.Datum
            SaldoUhrada.CisloDokladu = CisloDokladu
            SaldoUhrada.Poznamka = platidlo.ToString
            SaldoUhrada.Predpis = itemPlatby.Value
            SaldoUhrada.FormaUhrady = eFormaUhrady.Nedefinovane
            SaldoUhrada.Ucet = VratXPObjectFromUnit(Of tUcetAnalytika)(itemPlatby.Key.Ucet, SaldoUhrada.Uow)
            SaldoUhrada.DruhPlatidla = platidlo
            saldo.Ucet = SaldoUhrada.Ucet
            SaldoUhrada.HS = Hlavicka.HS
        Next

    End Sub

    ''' <summary>
    ''' Removes from the collection only those given paragons that it contains; Nothing or an empty
    ''' list does nothing.
    ''' </summary>
    Public Sub OdoberDokladyZKolekcie(paragonyNaOdobratie As List(Of tParagon), xPCollectionSunDoklady As XPCollectionSun(Of tParagon))
        If paragonyNaOdobratie Is Nothing OrElse paragonyNaOdobratie.Count = 0 Then
            Exit Sub
        End If
        For Each item In paragonyNaOdobratie
            If xPCollectionSunDoklady.Contains(item) Then
                xPCollectionSunDoklady.Remove(item)
            End If
        Next
    End Sub

End Class
End Namespace
