' Extends the XPO-based UnitOfWorkSun with checks that run when the unit commits and with agenda
' permission lookup for the current user. CommitTransaction drives the save. It prepares manual
' posting and JU allocation, which may switch the unit to optimistic locking with conflict merging
' refused. It then asks for confirmation of customer warnings, limits how many stock documents and
' orders one commit may carry, and synchronises AZ storage positions. Finally it commits through
' CommitSPaletami and undoes the position changes if anything throws. DajOpravnenieAgenda and
' DajOpravnenieAgendaN turn a type, object or filter into an agenda code through
' GetOpravneniaAgendaPodlaTypu and ask the current user for access, while DajCriteriaPreTyp builds
' row filters that widen what a user may see. The ManualnaKontacia collections and the
' customer-warning caches hold state shared across these steps and are cleared in the Finally of
' CommitTransaction, the caches only when no batch is open.
Option Strict On

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.GlobalData

Public Class UnitOfWorkEcoSun
    Inherits UnitOfWorkSun

    ''' <summary>
    ''' CommitTransaction clears this set only after a successful commit, so its entries outlive a
    ''' commit that throws and are still present on the next attempt.
    ''' </summary>
    Friend ReadOnly ManualnaKontaciaPovoleneZapisy As New HashSet(Of XPObjectObneDor)
    ''' <summary>
    ''' Cleared by CommitTransaction together with ManualnaKontaciaPovoleneZapisy, only after a
    ''' successful commit.
    ''' </summary>
    Friend ReadOnly ManualnaKontaciaZmenaRezimu As New HashSet(Of tDokladFS)
    ''' <summary>
    ''' Cleared in the Finally of every CommitTransaction call, whether the commit succeeded or not,
    ''' so its entries never reach the next commit.
    ''' </summary>
    Friend ReadOnly ManualnaKontaciaOvereneDoklady As New HashSet(Of tDokladFS)
    ''' <summary>
    ''' Holds one number per stock document and is cleared only when a commit succeeds, like
    ''' ManualnaKontaciaPovoleneZapisy.
    ''' </summary>
    Friend ReadOnly ManualnaKontaciaPouziteRevizie As New Dictionary(Of tDokladFS, Int64)
    ''' <summary>
    ''' Cleared after every commit attempt, like ManualnaKontaciaOvereneDoklady.
    ''' </summary>
    Friend ReadOnly ManualnaKontaciaStavy As New Dictionary(Of tDokladFS, Object())

    ''' <summary>
    ''' Set to True at the start of CommitTransaction and reset in its Finally, so it is True only
    ''' while a commit of this unit is running, including when that commit throws.
    ''' </summary>
    Friend ManualnaKontaciaPrebiehaCommit As Boolean

    Friend KontaciaLenCitanie As Integer

    Friend ChybaZapisuRozuctovaniaJU As String

    ''' <summary>
    ''' Cache of the warning text found for each organisation key, the trimmed ICO or a "bez-ico:"
    ''' key. An empty value means the check found nothing to confirm, so each organisation is
    ''' evaluated once until the caches are cleared.
    ''' </summary>
    Private ReadOnly finstatOvereneOrganizacie As New Dictionary(Of String, String)
    ''' <summary>
    ''' Keys of the organisations whose warning the user already accepted, so the same organisation
    ''' is not asked about twice in one commit or batch.
    ''' </summary>
    Private ReadOnly finstatPotvrdeneOrganizacie As New HashSet(Of String)
    ''' <summary>
    ''' While True, CommitTransaction leaves both caches in place, so a series of commits asks about
    ''' each organisation only once. ZacniDavkuFinstat and UkonciDavkuFinstat switch it.
    ''' </summary>
    Private finstatDavka As Boolean

    ''' <summary>
    ''' Optional replacement for the confirmation dialog. It receives the warning text and returns
    ''' True to go on with the documents. When it is Nothing, PotvrdUpozornenieFinstat shows an
    ''' XtraMessageBox instead.
    ''' </summary>
    Public PotvrdenieFinstat As Func(Of String, Boolean)

    ''' <summary>
    ''' Under AldeRix, a TypNosica stored here overrides the agenda code for tPripad. It keeps
    ''' doing so until the field is changed.
    ''' </summary>
    Public PomocnyObjekt As Object = Nothing

    Public IgnorovatZamknuteObdobie As Boolean = False

    ''' <summary>
    ''' Clears the caches before opening the batch, so answers from earlier commits are not carried
    ''' into it.
    ''' </summary>
    Public Sub ZacniDavkuFinstat()
        ZrusPotvrdeniaFinstat()
        finstatDavka = True
    End Sub

    ''' <summary>
    ''' Turns the flag off first and then clears, so the next commit outside a batch asks again from
    ''' scratch.
    ''' </summary>
    Public Sub UkonciDavkuFinstat()
        finstatDavka = False
        ZrusPotvrdeniaFinstat()
    End Sub

    ''' <summary>
    ''' Empties both caches. It is also called when the user refuses a warning, so a refusal never
    ''' leaves partial answers behind.
    ''' </summary>
    Public Sub ZrusPotvrdeniaFinstat()
        finstatOvereneOrganizacie.Clear()
        finstatPotvrdeneOrganizacie.Clear()
    End Sub

    ''' <summary>
    ''' Returns False at the first refused warning and True otherwise. When doklady is Nothing, the
    ''' documents pending save in this unit are checked. planovaneVystavenie is passed on to each
    ''' document's own check and warning methods.
    ''' </summary>
    Public Function PotvrdVystavenieDokladovFinstat(Optional doklady As IEnumerable(Of tDoklad) = Nothing, Optional planovaneVystavenie As Boolean = False) As Boolean
        ' With the Drarolin flag off or no app data, every document passes without a check.
        If Not If(AplikaciaDataEcoSun?.SpolocneAppData?.Drarolin, False) Then Return True

        ' ToList takes a snapshot, so the loop runs over a fixed list even if confirmation code
        ' touches the unit.
        Dim zoznam = If(doklady, GetObjectsToSave.OfType(Of tDoklad)).ToList

        For Each dok In zoznam
            ' Documents that report no need for the check are skipped before any key or cache
            ' lookup.
            If Not dok.JePotrebneOveritFinstatOdberatela(planovaneVystavenie) Then Continue For

            Dim ico As String = If(dok.Organizacia?.ICO, String.Empty)
            ico = ico.Trim
            ' Key example: ICO " 12345678 " is trimmed to "12345678". An organisation without ICO
            ' gets "bez-ico:" plus its Oid, or plus the document's Oid when the document has no
            ' organisation. Such documents therefore never share one empty key.
            Dim klucIco = If(ico.IsNotEmpty, ico, "bez-ico:" & If(dok.Organizacia?.Oid, dok.Oid).ToString)
            Dim sprava As String = Nothing
            ' The first document of an organisation computes the warning and caches it, even when
            ' it is empty; later documents of the same organisation reuse the cached text.
            If Not finstatOvereneOrganizacie.TryGetValue(klucIco, sprava) Then
                sprava = dok.VratUpozornenieFinstatOdberatela(planovaneVystavenie)
                finstatOvereneOrganizacie.Add(klucIco, sprava)
            End If
            If sprava.IsEmpty Then Continue For

            ' Already accepted earlier in this commit or in the open batch, so no second question
            ' is asked.
            If finstatPotvrdeneOrganizacie.Contains(klucIco) Then Continue For

            ' A set callback takes precedence over the built-in dialog.
            Dim potvrdene As Boolean = If(PotvrdenieFinstat Is Nothing,
                                          PotvrdUpozornenieFinstat(sprava),
                                          PotvrdenieFinstat(sprava))

            ' A refusal clears all answers, including ones given earlier in this loop. The next
            ' attempt therefore asks again about every organisation.
            If Not potvrdene Then
                ZrusPotvrdeniaFinstat()
                Return False
            End If
            finstatPotvrdeneOrganizacie.Add(klucIco)
        Next

        Return True
    End Function

    ''' <summary>
    ''' Outside an interactive process or without a running Windows Forms message loop it returns
    ''' False without showing anything. With no callback set, such a commit of documents that carry
    ''' a warning is refused.
    ''' </summary>
    Private Shared Function PotvrdUpozornenieFinstat(sprava As String) As Boolean
        If Not Environment.UserInteractive OrElse Not Windows.Forms.Application.MessageLoop Then Return False

        Dim messageBoxArgs = VytvorPotvrdenieFinstat(sprava)
        ' The active form may be Nothing when no form of this application has focus; the dialog is
        ' then shown without an owner.
        messageBoxArgs.Owner = Windows.Forms.Form.ActiveForm
        Return DevExpress.XtraEditors.XtraMessageBox.Show(messageBoxArgs) = Windows.Forms.DialogResult.Yes
    End Function

    ''' <summary>
    ''' Builds the dialog with a Yes and a Cancel button. DefaultButtonIndex 1 points at Cancel, the
    ''' second entry, so pressing Enter refuses the documents.
    ''' </summary>
    Private Shared Function VytvorPotvrdenieFinstat(sprava As String) As DevExpress.XtraEditors.XtraMessageBoxArgs
        Dim args = New DevExpress.XtraEditors.XtraMessageBoxArgs With {
            .Caption = "Overenie odberateľa vo Finstate",
            .Text = sprava & vbCrLf & vbCrLf &
                "Chcete doklad vystaviť aj napriek tomuto upozorneniu?",
            .Buttons = {
                Windows.Forms.DialogResult.Yes,
                Windows.Forms.DialogResult.Cancel
            },
            .DefaultButtonIndex = 1,
            .Icon = Drawing.SystemIcons.Warning
        }

        ' The Showing handler is Shared and captures no instance. It replaces the default button
        ' captions just before display.
        AddHandler args.Showing, AddressOf PotvrdenieFinstat_Showing

        Return args
    End Function

    ''' <summary>
    ''' The Buttons lookup is keyed by DialogResult, so both keys must match the values listed in
    ''' the Buttons array built in VytvorPotvrdenieFinstat.
    ''' </summary>
    Private Shared Sub PotvrdenieFinstat_Showing(sender As Object, e As DevExpress.XtraEditors.XtraMessageShowingArgs)
        e.Buttons(Windows.Forms.DialogResult.Yes).Text = "Vystaviť aj napriek upozorneniu"
        e.Buttons(Windows.Forms.DialogResult.Cancel).Text = "Zrušiť"
    End Sub

    ''' <summary>Synchronný prepočet všetkých kariet a dokladov počas jedného UnitOfWork-u. Pre prenos dát medzi databázami</summary>
    Public Property SynchronnyPrepocetKarietPoUlozeniDokladu As Boolean

    Public ReadOnly KatalogyPrepoctenePoUlozeniDokladu As New HashSet(Of Guid)

    ''' <summary>
    ''' After the base check, reads the current optimistic-lock value of each protected purchase
    ''' record from the database and compares it with the value held on the object. It passes only
    ''' when the stored value is lower. Example: stored 7, object 8 passes; stored 8, object 8
    ''' throws; a row that no longer exists also throws.
    ''' </summary>
    Protected Overrides Sub OverZlucenieKonfliktov()
        MyBase.OverZlucenieKonfliktov()
        Dim vsetkyCommitovane = GetObjectsToSave.OfType(Of XpoEcoSun)

        Dim lenVsetkyNakupoveZaznamyCommitovane = (From obj In vsetkyCommitovane
                                                   Where JeChranenyNakupnyZapis(obj))

        ' New objects have no stored row to compare against, so they are skipped.
        For Each obj In lenVsetkyNakupoveZaznamyCommitovane.Where(Function(o) Not IsNewObject(o))

            Using view = New XPView(Me, obj.GetType)

                Dim classInfo = obj.ClassInfo
                ' The lock field name comes from the class info, so the same view works for every
                ' protected type; the column is read back as "Verzia".
                view.Properties.Add(New ViewProperty("Verzia", SortDirection.None,
                                                     New OperandProperty(classInfo.OptimisticLockFieldName), False, True))
                ' Filters the view to this object's own row by its key value.
                view.Criteria = New BinaryOperator(classInfo.KeyProperty.Name, classInfo.KeyProperty.GetValue(obj))

                If view.Count > 0 AndAlso CInt(view(0)("Verzia")) < CInt(classInfo.OptimisticLockField.GetValue(obj)) Then Continue For

                Throw New ExceptionValidaciaCommit _
                    ("Nákup alebo rezerváciu zmenil iný používateľ. Zrušte rozpracované zmeny a načítajte doklad znova.")
            End Using
        Next
    End Sub

    ''' <summary>
    ''' tKartaStavNakup, tPolFsNakup, tRezervaciaNakupu and tParagon are protected whenever they are
    ''' saved. A tKarta is protected only when one of its three purchase-tracking members changed,
    ''' or when purchases are initialised and Stav00 changed. Example: a card whose only change is
    ''' Stav00 while NakupyInicializovane is False is not protected.
    ''' </summary>
    Private Shared Function JeChranenyNakupnyZapis(obj As XpoEcoSun) As Boolean
        If TypeOf obj Is tKartaStavNakup OrElse TypeOf obj Is tPolFsNakup OrElse
               TypeOf obj Is tRezervaciaNakupu OrElse TypeOf obj Is tParagon Then Return True

        Dim karta = TryCast(obj, tKarta)
        If karta Is Nothing Then Return False

        If {"NakupyInicializovane", "NakupyPociatocnyNakupOid", "NakupyPrenosRozpracovany"} _
            .Any(Function(p) obj.ClassInfo.GetMember(p).GetModified(obj)) Then Return True

        Return karta.NakupyInicializovane AndAlso obj.ClassInfo.GetMember("Stav00").GetModified(obj)
    End Function

    ''' <summary>
    ''' Without a change to the pallet breakdown it commits with the unit's current locking
    ''' settings. With such a change it forces optimistic locking with Mixed reads and refused
    ''' conflict merging, and the Finally restores the three settings whatever happens.
    ''' </summary>
    Private Sub CommitSPaletami()
        If Not PaletySsccSluzba.JeZmenaRozpisu(Me) Then
            MyBase.CommitTransaction()
            Return
        End If

        ' The previous settings are kept so the Finally can put them back even after a locking
        ' failure.
        Dim locking = LockingOption, lockingReadBehavior = OptimisticLockingReadBehavior,
            odmietnutZlucenie = OdmietnutZlucenieKonfliktov

        Try
            LockingOption = LockingOption.Optimistic
            OptimisticLockingReadBehavior = OptimisticLockingReadBehavior.Mixed
            OdmietnutZlucenieKonfliktov = True
            MyBase.CommitTransaction()
        Catch ex As DevExpress.Xpo.DB.Exceptions.LockingException
            Throw New ExceptionValidaciaCommit("Rozpis paliet alebo doklad zmenil iný používateľ. Zrušte rozpracované zmeny a načítajte doklad znova.")
        Finally
            LockingOption = locking
            OptimisticLockingReadBehavior = lockingReadBehavior
            OdmietnutZlucenieKonfliktov = odmietnutZlucenie
        End Try
    End Sub

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    ''' <summary>
    ''' Only drops this unit's reference to the application data.
    ''' </summary>
    Public Sub Dispose()
        Me.AplikaciaData = Nothing
    End Sub

    Public Sub New(ByVal layer As IDataLayerSun, ByVal ParamArray disposeOnDisconnect As IDisposable())
        MyBase.New(layer, disposeOnDisconnect)

    End Sub

    Public Overrides Sub ClearParamEcoSun()

    End Sub


    ''' <summary>
    ''' CType returns Nothing when AplikaciaData is Nothing and throws InvalidCastException when it
    ''' holds another type.
    ''' </summary>
    Public ReadOnly Property AplikaciaDataEcoSun() As AplikaciaDataEcosun
        Get
            Return CType(Me.AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Public ReadOnly Property VlastnaOrganizacia As tOrganizacia
        Get
            ' While objects are loading it returns Nothing instead of looking the organisation up
            ' through this unit.
            If Me.IsObjectsLoading Then Return Nothing
            Return AplikaciaDataEcoSun.Nastavenia.VlastnaOrganizaciaFromUnit(Me)
        End Get
    End Property


    ''' <summary>
    ''' The base result is kept only when there is no current user or the user has
    ''' IgnorovatOpravnenie set to 1. Otherwise it is replaced by the user's PristupAgendyNovy
    ''' answer for the resolved agenda code.
    ''' </summary>
    Public Overrides Function DajOpravnenieAgendaN(ObjDat As XPObjectObneDor, TypDat As Type) As eOpravnenieAgendaUzivatelPZ
        DajOpravnenieAgendaN = MyBase.DajOpravnenieAgendaN(ObjDat, TypDat)
        If AplikaciaData.AktualnyUzivatel IsNot Nothing Then
            If AplikaciaData.AktualnyUzivatel.IgnorovatOpravnenie = 1 Then Return DajOpravnenieAgendaN
            ' Criteria are passed as Nothing, so types that depend on criteria are resolved from
            ' ObjDat alone here.
            Dim kodOpravneniaAgenda As String = GetOpravneniaAgendaPodlaTypu(ObjDat, TypDat, Nothing)
            Return AplikaciaData.AktualnyUzivatel.PristupAgendyNovy(kodOpravneniaAgenda)
        End If
    End Function

    ''' <summary>
    ''' Same flow as DajOpravnenieAgendaN, but the criteria go to GetOpravneniaAgendaPodlaTypu by
    ''' reference, so a PAM attachment filter or a borrowed collection filter added there reaches
    ''' the caller through lCriteria.
    ''' </summary>
    Public Overrides Function DajOpravnenieAgenda(ObjDat As XPObjectObneDor, TypDat As Type, coChces As eOpravnenieAgendaCo, ByRef lCriteria As DevExpress.Data.Filtering.CriteriaOperator, Optional ByVal xc As IXpoCollectionSun = Nothing) As eOpravnenieAgendaUzivatel
        DajOpravnenieAgenda = MyBase.DajOpravnenieAgenda(ObjDat, TypDat, coChces, lCriteria)
        If AplikaciaData.AktualnyUzivatel IsNot Nothing Then
            If AplikaciaData.AktualnyUzivatel.IgnorovatOpravnenie = 1 Then Return DajOpravnenieAgenda
            Dim kodOpravneniaAgenda As String = GetOpravneniaAgendaPodlaTypu(ObjDat, TypDat, lCriteria, xc)
            ' With no agenda code and coChces equal to 0, it returns -1 cast to
            ' eOpravnenieAgendaUzivatel instead of asking the user. And evaluates both operands,
            ' which is harmless here.
            If String.IsNullOrEmpty(kodOpravneniaAgenda) And coChces = 0 Then Return CType(-1, eOpravnenieAgendaUzivatel)
            Return AplikaciaData.AktualnyUzivatel.PristupAgendyCZV(kodOpravneniaAgenda, coChces, False)
        End If
    End Function

    ''' <summary>
    ''' Returns "tpripad" for a tPripad collection whose filter is missing or whose text has no
    ''' "[Typ] = " part. Example: a filter on Zodpovedny only gives "tpripad", a filter containing
    ''' "[Typ] = " gives an empty string, and any other class also gives an empty string.
    ''' </summary>
    Public Overrides Function JeToTypPripadu(colDat As IXpoCollectionSun) As String
        If colDat?.iObjectClassInfo?.ClassType Is GetType(tPripad) Then
            If colDat.iCriteria IsNot Nothing AndAlso Not colDat.iCriteria.ToString.Contains("[Typ] = ") Then Return "tpripad"
            If colDat.iCriteria Is Nothing Then Return "tpripad"
        End If
        Return String.Empty
    End Function

    ''' <summary>
    ''' Types are compared exactly with Is, so a subclass matches only when it is listed itself, and
    ''' the first matching branch wins. Some branches read the criteria or the object to choose
    ''' between codes. When nothing matches, the fallback after the chain may still return
    ''' "Ciselniky".
    ''' </summary>
    Public Overridable Function GetOpravneniaAgendaPodlaTypu(ByVal ObjDat As XPObjectObneDor, ByVal TypDat As Type,
                                                             ByRef lCriteria As DevExpress.Data.Filtering.CriteriaOperator,
                                                             Optional ByVal xc As IXpoCollectionSun = Nothing) As String
        GetOpravneniaAgendaPodlaTypu = String.Empty
        If TypDat Is GetType(tOrganizacia) Then
            GetOpravneniaAgendaPodlaTypu = "Organizacie"
        ElseIf TypDat Is GetType(tOsoba) Then
            GetOpravneniaAgendaPodlaTypu = "Osoby"
        ElseIf TypDat Is GetType(tPrikazHlavicka) Or TypDat Is GetType(tCisHomeBank) Then
            ' For application types other than Oasis and PAM the code stays empty, and only the
            ' fallback can still set it.
            If AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.Oasis Then
                GetOpravneniaAgendaPodlaTypu = "OasisPrikazyAParamUhr"
            ElseIf AplikaciaData.ROT.Aplikacia = eAplikaciaTyp.PAM Then
                GetOpravneniaAgendaPodlaTypu = "PrikazyUhrPAM"
            End If
        ElseIf TypDat Is GetType(tPrevadzka) Then
            GetOpravneniaAgendaPodlaTypu = "Prevadzky"
        ElseIf TypDat Is GetType(tPripad) Then
            ' -1 means the case type is unknown, which leaves the code empty unless AldeRix
            ' supplies one.
            Dim typPripadu As Integer = -1
            If ObjDat IsNot Nothing Then
                ' An object takes precedence over criteria; the enum's integer value goes into the
                ' Select Case below, and values outside 0 to 5 leave the code empty.
                typPripadu = CType(CType(ObjDat, tPripad).Typ, Integer)
            Else
                If lCriteria IsNot Nothing Then
                    ' The checks run in a fixed order and the first hit wins. For example, a
                    ' filter that mentions both Projekt and Obchod resolves to Projekt.
                    If CriteriaObsahujeTypPripadu(lCriteria, eTypPripadu.Projekt) Then
                        typPripadu = 0
                    ElseIf CriteriaObsahujeTypPripadu(lCriteria, eTypPripadu.Obchod) Then
                        typPripadu = 1
                    ElseIf CriteriaObsahujeTypPripadu(lCriteria, eTypPripadu.Servis) Then
                        typPripadu = 2
                    ElseIf CriteriaObsahujeTypPripadu(lCriteria, eTypPripadu.Schvaľovanie) Then
                        typPripadu = 3
                    ElseIf CriteriaObsahujeTypPripadu(lCriteria, eTypPripadu.Zákazka) Then
                        typPripadu = 4
                    ElseIf CriteriaObsahujeTypPripadu(lCriteria, eTypPripadu.Reklamácia) Then
                        typPripadu = 5
                    End If
                End If
            End If
            GetOpravneniaAgendaPodlaTypu = String.Empty
            If typPripadu <> -1 Then
                Select Case typPripadu
                    Case 0
                        GetOpravneniaAgendaPodlaTypu = "Projekty"
                    Case 1
                        GetOpravneniaAgendaPodlaTypu = "ObchodnePripady"
                    Case 2
                        GetOpravneniaAgendaPodlaTypu = "ServisnePripady"
                    Case 3
                        GetOpravneniaAgendaPodlaTypu = "Schvalovanie"
                    Case 4
                        GetOpravneniaAgendaPodlaTypu = "Zákazky"
                    Case 5
                        GetOpravneniaAgendaPodlaTypu = "Reklamácie"
                End Select
            End If
            ' The AldeRix rule runs after the mapping above, so it wins over both the object and
            ' the criteria.
            If AplikaciaData.SpolocneAppData.AldeRix Then
                If TypeOf PomocnyObjekt Is TypNosica Then
                    GetOpravneniaAgendaPodlaTypu = CType(PomocnyObjekt, TypNosica).KodOpravneniaAgenda
                End If
            End If

        ElseIf TypDat Is GetType(tUloha) Then
            Dim lPlanovana As Boolean = False
            Dim lNeplanovana As Boolean = False
            Dim lCmms As Boolean = False
            If ObjDat IsNot Nothing Then
                ' A task counts as planned or unplanned maintenance only when it is also a Cmms
                ' task.
                lPlanovana = CType(ObjDat, tUloha).Cmms And CType(ObjDat, tUloha).TypUdrzby = eTypUdrzby.Plánovaná
                lNeplanovana = CType(ObjDat, tUloha).Cmms And CType(ObjDat, tUloha).TypUdrzby = eTypUdrzby.Neplánovaná
                lCmms = CType(ObjDat, tUloha).Cmms
            Else
                If lCriteria IsNot Nothing Then
                    ' Matching is by text: the string of a freshly parsed fragment must appear in
                    ' the string of lCriteria. A filter that expresses the same condition in
                    ' another form is not recognised.
                    If lCriteria.ToString.Contains(DevExpress.Data.Filtering.CriteriaOperator.Parse("Cmms=?", True).ToString) _
                        And lCriteria.ToString.Contains(CType(DevExpress.Data.Filtering.CriteriaOperator.Parse("TypUdrzby=?", eTypUdrzby.Plánovaná), DevExpress.Data.Filtering.CriteriaOperator).ToString) Then
                        lPlanovana = True
                    ElseIf lCriteria.ToString.Contains(CType(DevExpress.Data.Filtering.CriteriaOperator.Parse("Cmms=?", True), DevExpress.Data.Filtering.CriteriaOperator).ToString) _
                        And lCriteria.ToString.Contains(CType(DevExpress.Data.Filtering.CriteriaOperator.Parse("TypUdrzby=?", eTypUdrzby.Neplánovaná), DevExpress.Data.Filtering.CriteriaOperator).ToString) Then
                        lNeplanovana = True
                    ElseIf lCriteria.ToString.Contains(CType(DevExpress.Data.Filtering.CriteriaOperator.Parse("Cmms=?", True), DevExpress.Data.Filtering.CriteriaOperator).ToString) Then
                        lCmms = True
                    End If
                End If
            End If
            ' Priority is planned, then unplanned, then any Cmms task. A task outside Cmms, or a
            ' call without object and criteria, gives "Ulohy".
            If lPlanovana Then
                GetOpravneniaAgendaPodlaTypu = "CmmsPlanovanaUdrzba"
            ElseIf lNeplanovana Then
                GetOpravneniaAgendaPodlaTypu = "CmmsPoruchyPoziadavky"
            ElseIf lCmms Then
                GetOpravneniaAgendaPodlaTypu = "CmmsVykony"
            Else
                GetOpravneniaAgendaPodlaTypu = "Ulohy"
            End If

        ElseIf TypDat Is GetType(tZariadenie) Then
            Dim lCmms As Boolean = False
            If ObjDat IsNot Nothing Then
                ' For an object, SledovatUdrzbu alone decides between the two codes; without an
                ' object only a SledovatUdrzbu=True fragment in the filter selects
                ' "CmmStrojeZariadenia".
                lCmms = CType(ObjDat, tZariadenie).SledovatUdrzbu
            Else
                If lCriteria IsNot Nothing Then
                    If lCriteria.ToString.Contains(DevExpress.Data.Filtering.CriteriaOperator.Parse("SledovatUdrzbu=?", True).ToString) Then
                        lCmms = True
                    End If
                End If
            End If

            If lCmms Then
                GetOpravneniaAgendaPodlaTypu = "CmmStrojeZariadenia"
            Else
                GetOpravneniaAgendaPodlaTypu = "Zariadenia"
            End If

        ElseIf TypDat Is GetType(tDefinicaPlanuUdrzby) Then
            GetOpravneniaAgendaPodlaTypu = "CmmsDefiniciaPlanuUdrzby"
        ElseIf TypDat Is GetType(tZmluva) OrElse TypDat Is GetType(tZmluvaNavrh) Then
            GetOpravneniaAgendaPodlaTypu = "Zmluvy"
        ElseIf TypDat Is GetType(tSprava) Then
            GetOpravneniaAgendaPodlaTypu = "Spravy"
        ElseIf TypDat Is GetType(tMailing) Then
            GetOpravneniaAgendaPodlaTypu = "Mailingy"
        ElseIf TypDat Is GetType(tDistribucnyZoznam) Then
            GetOpravneniaAgendaPodlaTypu = "DistZoznamy"
        ElseIf TypDat Is GetType(tKomunikacneCislo) Then
            GetOpravneniaAgendaPodlaTypu = "KontaktneCisla"
        ElseIf TypDat Is GetType(tKomoditaBurza) Then
            GetOpravneniaAgendaPodlaTypu = "Komodity"
        ElseIf TypDat Is GetType(tPosta) Then
            GetOpravneniaAgendaPodlaTypu = "Posta"
        ElseIf TypDat Is GetType(tPriloha) Or TypDat Is GetType(tPrilohaRocna) Then
            GetOpravneniaAgendaPodlaTypu = "Dokumenty"
            ' For users with access Nikdy to PristupAgendaPAM, the caller's criteria are narrowed
            ' with And so that only attachments whose Agenda is null or not PAM remain. lCriteria
            ' is ByRef, so the narrowed filter is what the caller continues with.
            If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("PristupAgendaPAM") = ePristup.Nikdy Then
                'toto podmienene vynimanie je nutne (v opravambppypom) robit aj v samotnej query pre listbox lebo v opak vznikne problem v deleganote TryGetValue v GetJedinecnyXPOObject (XpoUowSun.vb)
                Dim lCriteriaPAM As DevExpress.Data.Filtering.CriteriaOperator = CriteriaOperator.Parse($"isnull({NameOf(tPriloha.Agenda)}) or {NameOf(tPriloha.Agenda)}<>?", eAplikaciaTyp.PAM)
                ' With no incoming filter, the PAM exclusion becomes the whole filter.
                If lCriteria Is Nothing Then
                    lCriteria = lCriteriaPAM
                Else
                    lCriteria = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, lCriteria, lCriteriaPAM)
                End If

            End If
        ElseIf TypDat Is GetType(tVtzZariadenieElektricke) Then
            GetOpravneniaAgendaPodlaTypu = "VTZZariadeniaElektricke"
        ElseIf TypDat Is GetType(tVtzZariadenieDraha) Then
            GetOpravneniaAgendaPodlaTypu = "VTZZariadeniaDraha"
        ElseIf TypDat Is GetType(tVtzZariadeniePlynove) Then
            GetOpravneniaAgendaPodlaTypu = "VTZZariadeniaPlynove"
        ElseIf TypDat Is GetType(tVtzZariadenieTlakove) Then
            GetOpravneniaAgendaPodlaTypu = "VTZZariadeniaTlakove"
        ElseIf TypDat Is GetType(tVtzZariadenieZdvihacie) Then
            GetOpravneniaAgendaPodlaTypu = "VTZZariadeniaZdvihacie"
        ElseIf TypDat Is GetType(tVtzZariadenieNezaradene) Then
            GetOpravneniaAgendaPodlaTypu = "VTZZariadeniaNezaradene"
        ElseIf TypDat Is GetType(tVtzZariadeniePHP) Then
            GetOpravneniaAgendaPodlaTypu = "VTZZariadeniaPHP"
        ElseIf TypDat Is GetType(tVtzPoziarnyUzaver) Then
            GetOpravneniaAgendaPodlaTypu = "VTZZariadeniaPoziarneUzavery"
        ElseIf TypDat Is GetType(tVtzZariadenieHydrant) Then
            GetOpravneniaAgendaPodlaTypu = "VTZZariadeniaHydranty"
        ElseIf TypDat Is GetType(tPraca) Then
            GetOpravneniaAgendaPodlaTypu = "VykazPrace"
        ElseIf TypDat Is GetType(tDochadzka) Then
            GetOpravneniaAgendaPodlaTypu = "Dochadzka"
        ElseIf TypDat Is GetType(tPrehliadka) Then
            GetOpravneniaAgendaPodlaTypu = "Prehliadky"
        ElseIf TypDat Is GetType(tPorucha) Then
            GetOpravneniaAgendaPodlaTypu = "Poruchy zariadení"
        ElseIf TypDat Is GetType(tOsvedcenieOsoba) Then
            GetOpravneniaAgendaPodlaTypu = "VTZOsvedceniaOsob"
        ElseIf TypDat Is GetType(tOsoba) Or TypDat Is GetType(tSkolenia) Or
            TypDat Is GetType(tSkolenieOpakovane) Then
            GetOpravneniaAgendaPodlaTypu = "VTZSkolenia"
        ElseIf TypDat Is GetType(tUtzZariadenieDopravne) Then
            GetOpravneniaAgendaPodlaTypu = "UTZZariadeniaDopravne"
        ElseIf TypDat Is GetType(tUtzZariadeniePlynove) Then
            GetOpravneniaAgendaPodlaTypu = "UTZZariadeniaPlynove"
        ElseIf TypDat Is GetType(tUtzZariadenieTlakove) Then
            GetOpravneniaAgendaPodlaTypu = "UTZZariadeniaTlakove"
        ElseIf TypDat Is GetType(tUtzZariadenieZdvihacie) Then
            GetOpravneniaAgendaPodlaTypu = "UTZZariadeniaZdvihacie"
        ElseIf TypDat Is GetType(tUtzKontajner) Then
            GetOpravneniaAgendaPodlaTypu = "UTZKontajnery"
        ElseIf TypDat Is GetType(tUtzPrehliadka) Then
            GetOpravneniaAgendaPodlaTypu = "UTZPrehliadky"
        ElseIf TypDat Is GetType(tSkolenieNove) Then
            GetOpravneniaAgendaPodlaTypu = "Skolenia"
        ElseIf TypDat Is GetType(tWfs) Then
            GetOpravneniaAgendaPodlaTypu = "Schvalovanie"
        ElseIf TypDat Is GetType(tWfsDefinicia) OrElse TypDat Is GetType(tWfsDefiniciaKrok) Then
            GetOpravneniaAgendaPodlaTypu = "SchvalovanieDefinicie"
        ElseIf TypDat Is GetType(tWfsSablonyMailov) Then
            GetOpravneniaAgendaPodlaTypu = "SchvalovanieSablonyMailov"
        ElseIf TypDat Is GetType(tParagon) Then
            Dim lUzavierky As Boolean = False
            If ObjDat IsNot Nothing Then
                lUzavierky = CType(ObjDat, tParagon).DokladDennejUzavierkyExistuje
            Else
                ' Without an object or criteria, the collection's own filter is borrowed. Because
                ' lCriteria is ByRef, the caller also receives that filter.
                If IsNothing(lCriteria) And xc IsNot Nothing Then lCriteria = xc.iCriteria
                If lCriteria IsNot Nothing Then
                    If lCriteria.ToString.Contains(DevExpress.Data.Filtering.CriteriaOperator.Parse("DokladDennejUzavierkyExistuje=?", True).ToString) Then
                        lUzavierky = True
                    End If
                End If
            End If

            ' A receipt or filter tied to an existing daily closing maps to the overview agenda;
            ' any other receipt maps to sales.
            If lUzavierky Then
                GetOpravneniaAgendaPodlaTypu = "ShopPrehlad"
            Else
                GetOpravneniaAgendaPodlaTypu = "ShopPredaj"
            End If
        ElseIf TypDat Is GetType(tDennaUzavierka) Then
            GetOpravneniaAgendaPodlaTypu = "ShopDennaUzavierka"
        ElseIf TypDat Is GetType(tParagonPol) Then
            GetOpravneniaAgendaPodlaTypu = "ShopPrehladPolozky"
        ElseIf TypDat Is GetType(tZasuvka) Then
            GetOpravneniaAgendaPodlaTypu = "ShopZasuvka"
        ElseIf TypDat Is GetType(tDruhPlatidla) Then
            GetOpravneniaAgendaPodlaTypu = "ShopPlatidla"
        ElseIf TypDat Is GetType(tFiskalPokladna) Then
            GetOpravneniaAgendaPodlaTypu = "ShopPokladne"
        ElseIf TypDat Is GetType(tPocitac) Then
            GetOpravneniaAgendaPodlaTypu = "ShopPocitace"
        ElseIf TypDat Is GetType(tZakaznickaKarta) Then
            GetOpravneniaAgendaPodlaTypu = "ShopZakaznickeKarty"
        ElseIf TypDat Is GetType(tKatalog) Then
            GetOpravneniaAgendaPodlaTypu = "OasisKatalog"
        ElseIf TypDat Is GetType(tKartaSkladova) Then
            GetOpravneniaAgendaPodlaTypu = "OasisKarty"
        ElseIf TypDat Is GetType(tKartaNeskladova) Then
            GetOpravneniaAgendaPodlaTypu = "OasisKartyNeskladove"
        ElseIf TypDat Is GetType(tKartaObal) Then
            GetOpravneniaAgendaPodlaTypu = "OasisKartyObaly"
        ElseIf TypDat Is GetType(tKartaKomis) Then
            GetOpravneniaAgendaPodlaTypu = "OasisKartyKomis"
        ElseIf TypDat Is GetType(tBiPrehlad) Then
            GetOpravneniaAgendaPodlaTypu = "BiPrehlady"
        ElseIf TypDat Is GetType(tDokladVE) Then
            GetOpravneniaAgendaPodlaTypu = "OasisFaDlVE"
        ElseIf TypDat Is GetType(tDokladPE) Then
            GetOpravneniaAgendaPodlaTypu = "OasisFaDlPE"
        ElseIf TypDat Is GetType(tDokladODPFV) Then
            GetOpravneniaAgendaPodlaTypu = "OasisPdfOD"
        ElseIf TypDat Is GetType(tDokladOVPFD) Then
            GetOpravneniaAgendaPodlaTypu = "OasisPdfOV"
        ElseIf TypDat Is GetType(tDokladPDFD) Then
            GetOpravneniaAgendaPodlaTypu = "OasisPredD"
        ElseIf TypDat Is GetType(tDokladPDFV) Then
            GetOpravneniaAgendaPodlaTypu = "OasisPredV"
        ElseIf TypDat Is GetType(tDokladCP) Then
            GetOpravneniaAgendaPodlaTypu = "OasisCenPon"
        ElseIf TypDat Is GetType(tDokladCD) Then
            GetOpravneniaAgendaPodlaTypu = "OasisCenDop"
        ElseIf TypDat Is GetType(tDokladVI) Then
            GetOpravneniaAgendaPodlaTypu = "OasisVI"
        ElseIf TypDat Is GetType(tDokladPI) Then
            GetOpravneniaAgendaPodlaTypu = "OasisPI"
        ElseIf TypDat Is GetType(tSklad) Then
            GetOpravneniaAgendaPodlaTypu = "OasisSklady"
        ElseIf TypDat Is GetType(tPredkontaciaOasis) Then
            GetOpravneniaAgendaPodlaTypu = "OasisPredkont"
        ElseIf TypDat Is GetType(tDruhUctDokladu) Then
            GetOpravneniaAgendaPodlaTypu = "OasisUctDoklady"
        ElseIf TypDat Is GetType(tVzajomnyZapocet) Or TypDat Is GetType(tJednostrannyZapocet) Then
            GetOpravneniaAgendaPodlaTypu = "OasisVzajAJednSmerZapocty"
        ElseIf TypDat Is GetType(tCennik) Then
            GetOpravneniaAgendaPodlaTypu = "OasisCenniky"
        ElseIf TypDat Is GetType(tCennikPolozka) Then
            GetOpravneniaAgendaPodlaTypu = "OasisPolozkyCennikov"
        ElseIf TypDat Is GetType(tPokladnicnyDoklad) Or TypDat Is GetType(tPokladnicnyDokladPol) Then
            GetOpravneniaAgendaPodlaTypu = "PuPokladnicneDoklady"
        ElseIf TypDat Is GetType(tBankovyDoklad) Or TypDat Is GetType(tBankovyDokladPol) Then
            GetOpravneniaAgendaPodlaTypu = "PuBankoveVypisy"
        ElseIf TypDat Is GetType(tDennik) Or TypDat Is GetType(tDennikDoklad) Then
            ' Starts as True, so a call without an object, or a tDennik without DennikDoklad,
            ' resolves to "PuDennik"; only an unposted journal document gives "PuUctovnaDavka".
            Dim lZauctovane As Boolean = True
            If ObjDat IsNot Nothing Then
                If TypDat Is GetType(tDennik) Then
                    If CType(ObjDat, tDennik)?.DennikDoklad IsNot Nothing Then lZauctovane = CType(ObjDat, tDennik).DennikDoklad.Zauctovane
                Else
                    lZauctovane = CType(ObjDat, tDennikDoklad).Zauctovane
                End If
            End If
            If lZauctovane Then
                GetOpravneniaAgendaPodlaTypu = "PuDennik"
            Else
                GetOpravneniaAgendaPodlaTypu = "PuUctovnaDavka"
            End If

        ElseIf TypDat Is GetType(tOdpisovanyMajetok) Then
            GetOpravneniaAgendaPodlaTypu = "PuOdpisovanyMajetok"
        ElseIf TypDat Is GetType(tOstatnyMajetok) Then
            GetOpravneniaAgendaPodlaTypu = "PuOstatnyMajetok"
        ElseIf TypDat Is GetType(tHS) Then
            GetOpravneniaAgendaPodlaTypu = "OasisCisHS"
        ElseIf TypDat Is GetType(tParameterSkupina) Then
            GetOpravneniaAgendaPodlaTypu = "OasisCisParameterSkupina"
        ElseIf TypDat Is GetType(tKartaSkupina) Then
            GetOpravneniaAgendaPodlaTypu = "OasisCisTS"
        ElseIf TypDat Is GetType(tMJ) Then
            GetOpravneniaAgendaPodlaTypu = "OasisCisMJ"
        ElseIf TypDat Is GetType(tDokladTyp) Then
            GetOpravneniaAgendaPodlaTypu = "OasisCisTypDokl"
        ElseIf TypDat Is GetType(tTypPohybu) Then
            GetOpravneniaAgendaPodlaTypu = "OasisCisTypPoh"
        ElseIf TypDat Is GetType(tCiselnyRad) Then
            GetOpravneniaAgendaPodlaTypu = "OasisCisCislRad"
        ElseIf TypDat Is GetType(tZlavaMnozstevna) Then
            GetOpravneniaAgendaPodlaTypu = "OasisCisMnozZlav"
        ElseIf TypDat Is GetType(tZlavaObratova) Then
            GetOpravneniaAgendaPodlaTypu = "OasisCisObratZlav"
        ElseIf TypDat Is GetType(tTovarOdberatelZlava) Then
            GetOpravneniaAgendaPodlaTypu = "OasisCisTovOdbZlav"
        ElseIf TypDat Is GetType(tKurzovyListok) Then
            GetOpravneniaAgendaPodlaTypu = "OasisCisKurzList"
        ElseIf TypDat Is GetType(tDphSadzba) Then
            GetOpravneniaAgendaPodlaTypu = "OasisCisDphSadz"
        ElseIf TypDat Is GetType(tDphPlnenie) Then
            GetOpravneniaAgendaPodlaTypu = "OasisCisDphPln"
        ElseIf TypDat Is GetType(tColnySadzobnik) Then
            GetOpravneniaAgendaPodlaTypu = "OasisCisColSadz"
        ElseIf TypDat Is GetType(tKartaStavSarza) Then
            GetOpravneniaAgendaPodlaTypu = "OasisCisKartaStavSarza"
        End If

        ' Ak sa nenasiel konkretny typ:
        If String.IsNullOrEmpty(GetOpravneniaAgendaPodlaTypu) Then
            ' The code-list fallback needs an object for its class info; calls that pass only a
            ' type keep the empty code.
            If ObjDat IsNot Nothing Then
                If AplikaciaData.JeCiselnikovaTabulka(ObjDat.ClassInfo) = TypTabulkyAttribute.Ciselnik.Ano Then
                    GetOpravneniaAgendaPodlaTypu = "Ciselniky"
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Tests the criteria text against the Typ comparison built once with an integer and once with
    ''' the enum value, so a filter created in either way is recognised. Or evaluates both sides.
    ''' </summary>
    Private Function CriteriaObsahujeTypPripadu(lCriteria As DevExpress.Data.Filtering.CriteriaOperator, typ As eTypPripadu) As Boolean
        Return lCriteria.ToString.Contains(DevExpress.Data.Filtering.CriteriaOperator.Parse("Typ=?", CType(typ, Integer)).ToString) Or
          lCriteria.ToString.Contains(DevExpress.Data.Filtering.CriteriaOperator.Parse("Typ=?", CType(typ, eTypPripadu)).ToString)
    End Function

    ''' <summary>
    ''' Only tUloha gets a filter. An Id such as "ABC" becomes "%ABC%", which matches any
    ''' UcastniciUzivatel value containing that text, longer Ids included. An empty Id returns
    ''' Nothing.
    ''' </summary>
    Public Overrides Function DajCriteriaUlohyUcastnici(TypDat As Type, luzivatel As tUzivatel) As DevExpress.Data.Filtering.CriteriaOperator
        If Not TypDat Is GetType(tUloha) Then Return Nothing
        Dim vratitCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim oid As String = luzivatel.Id
        If Not String.IsNullOrEmpty(oid) Then
            oid = "%" & oid & "%"
            vratitCriteria = CriteriaOperator.Parse("UcastniciUzivatel like ? ", oid)
        End If
        Return vratitCriteria
    End Function

    ''' <summary>
    ''' Starts from SecurityCriteria and builds an ownership filter for tUloha, tPripad, tPriloha or
    ''' tSprava. That filter is Or-ed in only for the two own-records modes, so it widens what the
    ''' security filter lets through and never narrows it.
    ''' </summary>
    Public Overrides Function DajCriteriaPreTyp(TypDat As Type, SecurityCriteria As DevExpress.Data.Filtering.CriteriaOperator, lVidietLenVlastne As eOpravnenieAgendaUzivatel) As DevExpress.Data.Filtering.CriteriaOperator
        Dim lCriteria As DevExpress.Data.Filtering.CriteriaOperator
        DajCriteriaPreTyp = SecurityCriteria
        If TypDat Is GetType(tPriloha) Or TypDat Is GetType(tPrilohaRocna) Then
            If AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("PristupAgendaPAM") = ePristup.Nikdy Then
                'toto podmienene vynimanie je nutne (v opravambppypom) robit aj v samotnej query pre listbox lebo v opak vznikne problem v deleganote TryGetValue v GetJedinecnyXPOObject (XpoUowSun.vb)
                Dim lCriteria2 As DevExpress.Data.Filtering.CriteriaOperator = CriteriaOperator.Parse($"isnull({NameOf(tPriloha.Agenda)}) or {NameOf(tPriloha.Agenda)}<>?", eAplikaciaTyp.PAM)
                DajCriteriaPreTyp = DevExpress.Data.Filtering.GroupOperator.Combine(DevExpress.Data.Filtering.GroupOperatorType.And, SecurityCriteria, lCriteria2)
            End If
        End If

        ' With collection security off, the incoming filter is returned as is, before any
        ' ownership filter is built.
        If GlobalCollectionSecurity = CollectionSecurity.Nic Then
            Return SecurityCriteria
        End If

        lCriteria = Nothing
        ' The current user is read through this unit; with no user no ownership filter is built
        ' and the result stays as set above.
        Dim luzivatel As tUzivatel = AplikaciaData.AktualnyUzivatelFromUnit(Me)
        If TypDat Is GetType(tUloha) Then
            'tu sa oklamu uzivatel ktroy nie je odchovatel alebo dalsi zodpovedny stoji o pripade a ich ulohach
            If luzivatel IsNot Nothing Then
                ' Tasks where the user is responsible for the task or its case, or owns the case,
                ' plus tasks whose responsible person or case owner belongs to the user's group
                ' through the tUzivatel subquery. luzivatel.Skupina is dereferenced, so the user
                ' must have a group.
                lCriteria = CriteriaOperator.Parse("(Zodpovedny.Oid = ? or Pripad.Zodpovedny.Oid = ? or Pripad.VlastnikZaznamu = ? or " &
                                                                      "[<tUzivatel>][([^.Zodpovedny.Oid]=Oid or [^.Pripad.Zodpovedny.Oid]=Oid or [^.Pripad.VlastnikZaznamu]=Oid)" &
                                                                           " and Skupina=?])",
                                                   luzivatel.Oid, luzivatel.Oid, luzivatel.Oid, luzivatel.Skupina.Oid)
                'ak v DalsiZodpovedni je oid pouzivatela moe mu ukazat tento doklad
                Dim lCriteria1 As DevExpress.Data.Filtering.CriteriaOperator = CriteriaOperator.Parse("DalsiZodpovedni like ? or Pripad.DalsiZodpovedni like ? ",
                                                                                                                                          "%" & luzivatel.Oid.ToString & "%", "%" & luzivatel.Oid.ToString & "%")
                'ak lVidietLenVlastne je 4 a pouzivatel je v skupine zamestnanci a v nej boli vyznacene priradenie osoby v struk, tak prida zmenu aj o podriadenych
                Dim lCriteria23 As DevExpress.Data.Filtering.CriteriaOperator = Nothing
                ' In the mode that includes superiors and categories, each group member's Oid adds
                ' a pair of like-matches on the additional responsible persons of the task and of
                ' its case.
                If lVidietLenVlastne = eOpravnenieAgendaUzivatel.VidietLenVlastneaNadriadeneFirmaKategorie Then
                    Dim apz As PristupovePrava = AplikaciaData.SpolocneAppData.PristupovePravaPouzivatela
                    If apz IsNot Nothing Then
                        For Each lOid As Guid In apz.ClenoviaSkupinyOid
                            lCriteria23 = CriteriaOperator.Or(lCriteria23, CriteriaOperator.Parse("DalsiZodpovedni like ? or Pripad.DalsiZodpovedni like ? ", "%" & lOid.ToString & "%", "%" & lOid.ToString & "%"))
                        Next
                    End If
                End If
                ' GroupOperator.Combine skips operands that are Nothing, so an empty lCriteria23
                ' leaves the Or of the other two.
                lCriteria = GroupOperator.Combine(GroupOperatorType.Or, lCriteria, lCriteria1, lCriteria23)
                If AplikaciaData.SpolocneAppData.Welnedor Then
                    Dim lCriteria11 As DevExpress.Data.Filtering.CriteriaOperator
                    ' Under Welnedor, tasks of cases whose last approver is the user are also
                    ' visible.
                    lCriteria11 = CriteriaOperator.Parse("( Pripad.PoslednySchvalovatel.Oid = ?)", luzivatel.Oid)
                    lCriteria = GroupOperator.Combine(GroupOperatorType.Or, lCriteria, lCriteria11)
                End If
                If AplikaciaData.SpolocneAppData.AldeRix Then
                End If
            End If
        ElseIf TypDat Is GetType(tPripad) Then
            If luzivatel IsNot Nothing Then
                ' Cases the user is responsible for, or whose responsible person is in the user's
                ' group.
                lCriteria = CriteriaOperator.Parse("( Zodpovedny.Oid = ? or [<tUzivatel>][[^.Zodpovedny.Oid]=Oid and Skupina=?])",
                                                   luzivatel.Oid, luzivatel.Skupina.Oid)
                Dim apz As PristupovePrava = AplikaciaData.SpolocneAppData.PristupovePravaPouzivatela
                Dim lCriteria1 As DevExpress.Data.Filtering.CriteriaOperator = Nothing
                ' Matching on additional responsible persons applies only under AldeRix or AVM.
                If AplikaciaData.SpolocneAppData.AldeRix OrElse AplikaciaData.SpolocneAppData.AVM Then
                    lCriteria1 = CriteriaOperator.Parse("DalsiZodpovedni like ? ", "%" & luzivatel.Oid.ToString & "%")
                    Dim lCriteria12 As DevExpress.Data.Filtering.CriteriaOperator = Nothing
                    ' Group members are added only in the category mode and only when access
                    ' rights data exists.
                    If lVidietLenVlastne = eOpravnenieAgendaUzivatel.VidietLenVlastneaNadriadeneFirmaKategorie AndAlso apz IsNot Nothing Then
                        For Each lOid As Guid In apz.ClenoviaSkupinyOid
                            lCriteria12 = CriteriaOperator.Or(lCriteria12, CriteriaOperator.Parse("DalsiZodpovedni like ? ", "%" & lOid.ToString & "%"))
                        Next
                    End If
                    lCriteria = GroupOperator.Combine(GroupOperatorType.Or, lCriteria, lCriteria1, lCriteria12)
                End If

                If AplikaciaData.SpolocneAppData.AldeRix Then
                    If GlobalPravaOrganStrukt Then
                        If apz IsNot Nothing Then
                            ' With organisational-structure rights, each subordinate adds cases
                            ' they are responsible for or are listed in as an additional
                            ' responsible person. Each subordinate group adds a subquery built
                            ' with the Oid of AplikaciaData.AktualnyUzivatel.
                            For Each lOid As Guid In apz.PodriadeniOid
                                lCriteria = CriteriaOperator.Or(lCriteria, CriteriaOperator.Parse("Zodpovedny = ?", lOid))
                                lCriteria1 = CriteriaOperator.Parse("DalsiZodpovedni like ? ", "%" & lOid.ToString & "%")
                                lCriteria = GroupOperator.Combine(GroupOperatorType.Or, lCriteria, lCriteria1)
                            Next
                            For Each lOid As Guid In apz.PodriadeneSkupinyOid
                                lCriteria = CriteriaOperator.Or(lCriteria, CriteriaOperator.Parse("Zodpovedny = ? Or [<tUzivatel>][[^.Zodpovedny]=Oid and Skupina=?]", AplikaciaData.AktualnyUzivatel.Oid, lOid))
                            Next
                        End If
                    End If
                    ' Cases of the user's deputy, as responsible or additional responsible person,
                    ' are added as well.
                    If luzivatel.Zastupujuci IsNot Nothing Then
                        lCriteria = CriteriaOperator.Or(lCriteria, CriteriaOperator.Parse("Zodpovedny = ?", luzivatel.Zastupujuci.Oid))
                        lCriteria1 = CriteriaOperator.Parse("DalsiZodpovedni like ? ", "%" & luzivatel.Zastupujuci.Oid.ToString & "%")
                        lCriteria = GroupOperator.Combine(GroupOperatorType.Or, lCriteria, lCriteria1)
                    End If
                End If

                ' Under CC the filter built so far is replaced; the Welnedor rule below is still
                ' Or-ed on.
                If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.CC Then
                    ' The new filter keeps cases the user is responsible for and cases with at
                    ' least one task assigned to the user.
                    lCriteria = CriteriaOperator.Parse("( Zodpovedny.Oid = ? Or Ulohy[Zodpovedny.Oid = ?].Count()>0 )", luzivatel.Oid, luzivatel.Oid)
                End If
                If AplikaciaData.SpolocneAppData.Welnedor Then
                    Dim lCriteria2 As DevExpress.Data.Filtering.CriteriaOperator
                    lCriteria2 = CriteriaOperator.Parse("( PoslednySchvalovatel.Oid = ?)", luzivatel.Oid)
                    lCriteria = GroupOperator.Combine(GroupOperatorType.Or, lCriteria, lCriteria2)
                End If
            End If
        ElseIf TypDat Is GetType(tPriloha) Then
            If luzivatel IsNot Nothing Then
                ' Outside Welnedor no ownership filter is built for attachments, so the result
                ' stays as set above.
                If AplikaciaData.SpolocneAppData.Welnedor Then
                    'zodpovedny v Pripade alebo vlastnik zaznamu musia mat pravo vidiet
                    lCriteria = CriteriaOperator.Parse("( Pripad.Zodpovedny.Oid = ? or Pripad.VlastnikZaznamu = ? or Pripad.PoslednySchvalovatel.Oid = ? )", luzivatel.Oid, luzivatel.Oid, luzivatel.Oid)
                End If
                If AplikaciaData.SpolocneAppData.AldeRix Then
                End If
            End If
        ElseIf TypDat Is GetType(tSprava) Then
            If luzivatel IsNot Nothing Then
                ' Messages the user sent or received.
                lCriteria = CriteriaOperator.Parse("( Prijemca.Oid = ? or Odosielatel.Oid = ? )", luzivatel.Oid, luzivatel.Oid)
            End If
        End If

        If lCriteria IsNot Nothing Then
            ' In other visibility modes the ownership filter is dropped and the result stays as
            ' set earlier in this method.
            If lVidietLenVlastne = eOpravnenieAgendaUzivatel.VidietLenVlastne OrElse
                lVidietLenVlastne = eOpravnenieAgendaUzivatel.VidietLenVlastneaNadriadeneFirmaKategorie Then
                DajCriteriaPreTyp = GroupOperator.Combine(GroupOperatorType.Or, SecurityCriteria, lCriteria)
            End If
        End If
    End Function

#Region "DPH"

    ''' <summary>
    ''' Values cached per unit on first access. While no matching row exists the cache stays
    ''' Nothing, so each access queries again.
    ''' </summary>
    Private _DphSadzbaNeplatca As tDphSadzba
    Private _DphPlnenieVstupNeplatca As tDphPlnenie
    Private _DphPlnenieVystupNeplatca As tDphPlnenie

    Public ReadOnly Property DphSadzbaNeplatca As tDphSadzba
        Get
            If _DphSadzbaNeplatca Is Nothing Then
                ' If several rates have 0 percent, whichever the query yields first is used.
                _DphSadzbaNeplatca = Me.Query(Of tDphSadzba)().FirstOrDefault(Function(d) d.Percento = 0)
            End If
            Return _DphSadzbaNeplatca
        End Get
    End Property

    Public ReadOnly Property DphPlnenieVstupNeplatca As tDphPlnenie
        Get
            If _DphPlnenieVstupNeplatca Is Nothing Then
                ' Input supply looked up by the stored code "N02"; the output supply below uses
                ' "N01".
                _DphPlnenieVstupNeplatca = Me.Query(Of tDphPlnenie)().FirstOrDefault(Function(d) d.Kod = "N02")
            End If
            Return _DphPlnenieVstupNeplatca
        End Get
    End Property

    Public ReadOnly Property DphPlnenieVystupNeplatca As tDphPlnenie
        Get
            If _DphPlnenieVystupNeplatca Is Nothing Then
                _DphPlnenieVystupNeplatca = Me.Query(Of tDphPlnenie)().FirstOrDefault(Function(d) d.Kod = "N01")
            End If
            Return _DphPlnenieVystupNeplatca
        End Get
    End Property

#End Region

#Region "Synchronizacia skladovych pozicii AZ"

    ''' <summary>
    ''' For each card, the position this unit assigned during synchronisation. The second dictionary
    ''' keeps the position the card held before its first change, recorded once per card.
    ''' </summary>
    Private ReadOnly azSynchronizovanePozicie As New Dictionary(Of tKartaSkladova, tSkladovaPozicia)
    Private ReadOnly azPovodnePozicie As New Dictionary(Of tKartaSkladova, tSkladovaPozicia)

    ''' <summary>
    ''' Puts back the original position only where the card still holds the synchronised one, so a
    ''' position changed afterwards is left alone.
    ''' </summary>
    Private Sub ObnovSynchronizaciuPoziciiAZ()
        For Each povodna In azPovodnePozicie
            Dim synchronizovana As tSkladovaPozicia = Nothing
            If azSynchronizovanePozicie.TryGetValue(povodna.Key, synchronizovana) AndAlso povodna.Key.SkladovaPozicia Is synchronizovana Then
                povodna.Key.SkladovaPozicia = povodna.Value
            End If
        Next
    End Sub

    Private Sub VymazStavSynchronizaciePoziciiAZ()
        azSynchronizovanePozicie.Clear()
        azPovodnePozicie.Clear()
    End Sub

    ''' <summary>
    ''' When a storage card in one of the listed warehouses gets a new position, every card of the
    ''' same catalog item in those warehouses gets the same position. The original values are
    ''' recorded so a failed commit can restore them.
    ''' </summary>
    Friend Sub SynchronizujSkladovePozicieAZ()
        If AplikacnaLogikaVypnuta OrElse Not AplikaciaDataEcoSun.SpolocneAppDataEcoSun.AZ Then Return
        Dim nastavenia As tNastaveniaOasisGlobal = AplikaciaDataEcoSun.Nastavenia.GlobalOasis
        If Not nastavenia.AzSynchronizovatSkladovePozicie Then Return

        Dim sklady As New HashSet(Of Guid)
        ' The setting is a ";"-separated list of Guids; blank or invalid pieces are ignored. For
        ' example, two valid Guids and one broken piece give two warehouses.
        For Each oidSkladu In If(nastavenia.AzSkladySynchronizaciePozicii, String.Empty).Split(";"c)
            Dim oid As Guid
            If Guid.TryParse(oidSkladu.Trim, oid) Then sklady.Add(oid)
        Next
        ' With fewer than two warehouses there is nothing to keep in step.
        If sklady.Count < 2 Then Return

        Dim ukladaneKarty = GetObjectsToSave.OfType(Of tKartaSkladova).ToList
        Dim zmeneneKarty As New List(Of tKartaSkladova)

        For Each karta In ukladaneKarty
            If karta.IsDeleted OrElse karta.AplikacnaLogikaVypnuta OrElse karta.Katalog Is Nothing OrElse karta.Sklad Is Nothing OrElse
                Not sklady.Contains(karta.Sklad.Oid) Then Continue For

            ' Only cards whose SkladovaPozicia member was modified and now differs from its old
            ' value count as changed.
            If Not karta.ClassInfo.GetMember("SkladovaPozicia").GetModified(karta) OrElse
                Object.Equals(karta.GetOldValue("SkladovaPozicia", Nothing), karta.SkladovaPozicia) Then Continue For

            Dim synchronizovana As tSkladovaPozicia = Nothing
            ' A card still holding the position this synchronisation gave it in an earlier attempt
            ' is not treated as a new change.
            If azSynchronizovanePozicie.TryGetValue(karta, synchronizovana) AndAlso synchronizovana Is karta.SkladovaPozicia Then Continue For

            zmeneneKarty.Add(karta)
        Next

        ' Checked for all items before any card is touched. Example: cards of one item set to P1
        ' in one warehouse and P2 in another throw; both set to P1 pass.
        For Each skupina In zmeneneKarty.GroupBy(Function(k) k.Katalog)
            If skupina.Select(Function(k) k.SkladovaPozicia).Distinct.Count > 1 Then
                Throw New ExceptionValidaciaCommit(String.Format("Skladové karty tovaru '{0}' majú v jednej dávke rozdielne zmeny pozície. Priraďte im tú istú skladovú pozíciu alebo ich uložte samostatne.", skupina.First.Katalog.Cislo))
            End If
        Next

        For Each skupina In zmeneneKarty.GroupBy(Function(k) k.Katalog)
            Dim prvaKarta = skupina.First
            Dim pozicia = prvaKarta.SkladovaPozicia
            ' InTransaction evaluation also sees this unit's unsaved changes. The saved cards of
            ' the item are added, and Distinct by reference drops duplicates.
            Using kartyKatalogu As New XPCollection(Of tKartaSkladova)(PersistentCriteriaEvaluationBehavior.InTransaction, Me, CriteriaOperator.Parse("Katalog = ?", prvaKarta.Katalog))
                For Each karta In kartyKatalogu.Concat(ukladaneKarty.Where(Function(k) k.Katalog Is prvaKarta.Katalog)).Distinct.ToList
                    If karta.IsDeleted OrElse karta.AplikacnaLogikaVypnuta OrElse karta.Sklad Is Nothing OrElse
                        Not sklady.Contains(karta.Sklad.Oid) Then Continue For

                    ' The original position is recorded only on the first change and only when it
                    ' differs from the target.
                    If karta.SkladovaPozicia IsNot pozicia AndAlso Not azPovodnePozicie.ContainsKey(karta) Then azPovodnePozicie.Add(karta, karta.SkladovaPozicia)
                    karta.SkladovaPozicia = pozicia
                    azSynchronizovanePozicie(karta) = pozicia
                Next
            End Using
        Next
    End Sub

#End Region

    Public Overrides Sub CommitTransaction()
        ' Runs before any commit state is touched.
        OverStavPoDeadlocku()
        Dim locking = LockingOption, lockingReadBehavior = OptimisticLockingReadBehavior,
            odmietnutZlucenie = OdmietnutZlucenieKonfliktov
        Dim uspesne As Boolean = False

        Try
            ManualnaKontaciaPrebiehaCommit = True
            ' The JU preparation runs first and its result is kept, so both preparations always
            ' run even though OrElse stops at the first True.
            Dim pripravaRozuctovania As Boolean = RozuctovanieUhradyJU.PripravCommit(Me)
            ' If either preparation asks for it, the whole commit runs with optimistic locking,
            ' Mixed reads and conflict merging refused.
            If ManualnaKontaciaSluzba.PripravCommit(Me) OrElse pripravaRozuctovania Then
                LockingOption = LockingOption.Optimistic
                OptimisticLockingReadBehavior = OptimisticLockingReadBehavior.Mixed
                OdmietnutZlucenieKonfliktov = True
            End If

            ' Nothing means the pending tDoklad objects are checked. A refusal has already cleared
            ' the warning caches when this exception is thrown.
            If Not PotvrdVystavenieDokladovFinstat(Nothing, False) Then
                Throw New ExceptionValidaciaCommit("Vystavenie dokladu bolo zrušené pri overení odberateľa vo Finstate.")
            End If

            ' These run after the confirmation, so a refused confirmation leaves stock positions
            ' untouched.
            OverNepovoleneZapisy()
            SynchronizujSkladovePozicieAZ()

            Dim aktualnyLocking = LockingOption
            Dim aktualneCitanie = OptimisticLockingReadBehavior
            ' Receipts are raised to optimistic locking only when locking is still None, a receipt
            ' or receipt line is pending and NakupySluzba reports it is on. The previous values
            ' are put back right after CommitSPaletami.
            Dim zamknutPredaj As Boolean = aktualnyLocking = LockingOption.None AndAlso
                GetObjectsToSave.Cast(Of Object).Any(Function(o) TypeOf o Is tParagon OrElse TypeOf o Is tParagonPol) AndAlso
                NakupySluzba.Zapnute(Me)

            Try
                If zamknutPredaj Then LockingOption = LockingOption.Optimistic
                CommitSPaletami()
            Finally
                If zamknutPredaj Then
                    LockingOption = aktualnyLocking
                    OptimisticLockingReadBehavior = aktualneCitanie
                End If
            End Try

            ' Reached only if CommitSPaletami returned normally; the Finally reads this flag to
            ' decide which manual-posting collections to clear.
            uspesne = True
            VymazStavSynchronizaciePoziciiAZ()
        Catch ex As Exception
            Try
                ' The position restore runs before the original exception is rethrown. If the
                ' restore also fails, both exceptions are wrapped together so neither is lost.
                ObnovSynchronizaciuPoziciiAZ()
            Catch exObnova As Exception
                Throw New ExceptionValidaciaCommit("Obnova synchronizovaných pozícií zlyhala. Zavrite celé okno bez uloženia a otvorte ho znova.", New AggregateException(ex, exObnova))
            Finally
                VymazStavSynchronizaciePoziciiAZ()
            End Try
            ' Rethrows the original exception with its stack trace.
            Throw
        Finally
            ' Restores the settings from before the preparation step, undoing any switch made
            ' above.
            LockingOption = locking
            OptimisticLockingReadBehavior = lockingReadBehavior
            OdmietnutZlucenieKonfliktov = odmietnutZlucenie
            ManualnaKontaciaPrebiehaCommit = False
            ' Verified documents and states are cleared after every attempt; allowed writes, mode
            ' changes and used revisions only after success.
            ManualnaKontaciaOvereneDoklady.Clear()
            ManualnaKontaciaStavy.Clear()
            If uspesne Then
                ManualnaKontaciaPovoleneZapisy.Clear()
                ManualnaKontaciaZmenaRezimu.Clear()
                ManualnaKontaciaPouziteRevizie.Clear()
            End If
            ' Outside a batch, customer-warning answers never outlive a commit.
            If Not finstatDavka Then ZrusPotvrdeniaFinstat()
        End Try
    End Sub

    ''' <summary>
    ''' Active only with the OverNZ flag. Counts stock documents and orders among objects to save
    ''' and to delete, leaving out those with application logic off, and throws when either count
    ''' exceeds one. Example: one stock document saved and another deleted gives 2 and throws.
    ''' </summary>
    Private Sub OverNepovoleneZapisy()
        If Not AplikaciaDataEcoSun.SpolocneAppData.OverNZ Then Return
        Dim pocetObjednavok As Integer = 0
        Dim pocetSkladovychDokladov As Integer = 0

        For Each obj In GetObjectsToSave()
            pocetSkladovychDokladov += OverDokladFS(obj)
            pocetObjednavok += OverDokladOPF(obj)
        Next

        For Each obj In GetObjectsToDelete()
            pocetSkladovychDokladov += OverDokladFS(obj)
            pocetObjednavok += OverDokladOPF(obj)
        Next

        If pocetSkladovychDokladov > 1 Then Throw New Exception("Aplikácia sa pokúša uložiť súčasne viac skladových dokladov. Táto operácia nie je povolená.")
        If pocetObjednavok > 1 Then Throw New Exception("Aplikácia sa pokúša uložiť súčasne viac objednávok. Táto operácia nie je povolená.")
    End Sub

    ''' <summary>
    ''' Returns 1 for a tDokladFS with application logic on and 0 for anything else, so the caller
    ''' can add results.
    ''' </summary>
    Private Shared Function OverDokladFS(obj As Object) As Integer
        If TypeOf obj Is tDokladFS Then
            If Not CType(obj, XPObjectObneDor).AplikacnaLogikaVypnuta Then Return 1
        End If
        Return 0
    End Function

    Private Shared Function OverDokladOPF(obj As Object) As Integer
        If TypeOf obj Is tDokladOPF Then
            If Not CType(obj, XPObjectObneDor).AplikacnaLogikaVypnuta Then Return 1
        End If
        Return 0
    End Function

    'ci bol doklad ulozeny pomocou tortevan-u
    Friend Property TorteVanZapisVysledku As Boolean

    ''' <summary>
    ''' Delegates to DatoveFunkcieEcosun.DajUowRoka with this unit as the source; the Integer
    ''' overload only converts the year to text. The default period is "1".
    ''' </summary>
    Public Overloads Function DajUowRok(rok As String, Optional vytvorNovyUowAjAkJePomocnyVRovnakomRoku As Boolean = False, Optional obdobie As String = "1") As UnitOfWorkEcoSun
        Return DatoveFunkcieEcosun.DajUowRoka(rok, Me, vytvorNovyUowAjAkJePomocnyVRovnakomRoku, obdobie)
    End Function

    Public Overloads Function DajUowRok(rok As Integer, Optional vytvorNovyUowAjAkJePomocnyVRovnakomRoku As Boolean = False, Optional obdobie As String = "1") As UnitOfWorkEcoSun
        Return DatoveFunkcieEcosun.DajUowRoka(rok.ToString, Me, vytvorNovyUowAjAkJePomocnyVRovnakomRoku, obdobie)
    End Function

    ''' <summary>
    ''' The Shared overloads create a new unit on the given application data and use it as the
    ''' source unit.
    ''' </summary>
    Public Overloads Shared Function DajUowRok(rok As String, ADE As AplikaciaDataEcosun, Optional vytvorNovyUowAjAkJePomocnyVRovnakomRoku As Boolean = False, Optional obdobie As String = "1") As UnitOfWorkEcoSun
        Return (New UnitOfWorkEcoSun(ADE)).DajUowRok(rok, vytvorNovyUowAjAkJePomocnyVRovnakomRoku, obdobie)
    End Function

    Public Overloads Shared Function DajUowRok(rok As Integer, ADE As AplikaciaDataEcosun, Optional vytvorNovyUowAjAkJePomocnyVRovnakomRoku As Boolean = False, Optional obdobie As String = "1") As UnitOfWorkEcoSun
        Return (New UnitOfWorkEcoSun(ADE)).DajUowRok(rok, vytvorNovyUowAjAkJePomocnyVRovnakomRoku, obdobie)
    End Function

End Class
