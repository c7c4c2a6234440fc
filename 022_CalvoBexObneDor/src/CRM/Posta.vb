' Persistent XPO business objects for a register of numbered records (Posta), their type and state
' lookups, a history of activities, and a mailing with its list of recipients. A new Posta gets
' the type and the state whose TypID is 1, the current time, and an evidence number one above the
' highest already stored for its type; for new records that number is computed again at save time.
' Saving a PostaAktivita calls its parent's DajMaxAktivituPosty, which copies the state,
' responsible user and date of the newest activity back onto the parent. That copy is committed
' with the UpravujemRodica flag raised, so the parent's OnSaving does not renumber it. The
' MazemRodica flag, raised while a Posta is being deleted, is what lets its aggregated activities
' be deleted. Lookup rows marked Pevne, and mailings that still have recipients, refuse deletion.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider

Namespace CRM
Public Partial Class Posta
    Inherits XPObjectObneDor

    Sub New()

    End Sub

    ''' <summary>
    ''' Session-bound constructor; the session given here is the Session that DajTypPosty and
    ''' DajStavPosty later query.
    ''' </summary>
    Sub New(ByVal session As Session)
        MyBase.New(session)

    End Sub


    Private _Oid As Guid
    <Key(True)> _
    Property Oid As Guid
        Get
            Return _Oid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("Oid", _Oid, value)
        End Set
    End Property

    Private _Organizacia As Organizacia
    Property Organizacia As Organizacia
        Get
            Return _Organizacia
        End Get
        Set(ByVal value As Organizacia)
            SetPropertyValue(Of Organizacia)("Organizacia", _Organizacia, value)
        End Set
    End Property

    Private _Poznamka As String
    <DisplayName("Poznámka"), ShowInGrid(GlobalData.InGrid.Hidden)> _
    Property Poznamka As String
        Get
            Return _Poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Poznamka", _Poznamka, value)
        End Set
    End Property

    ''' <summary>
    ''' Scopes the evidence numbering: DajMaxEvidencneCislo considers only records whose Typ has the
    ''' same Oid.
    ''' </summary>
    Private _Typ As TypPosty
    <DisplayName("Typ")> _
    Property Typ As TypPosty
        Get
            Return _Typ
        End Get
        Set(ByVal value As TypPosty)
            SetPropertyValue(Of TypPosty)("Typ", _Typ, value)
        End Set
    End Property

    ''' <summary>
    ''' Raised in OnDeleting before the base deletion; PostaAktivita.OnDeleting lets an activity be
    ''' deleted only while its parent carries this flag. NonPersistent keeps it out of the database.
    ''' </summary>
    <NonPersistent()> Public MazemRodica As Boolean = False
    ''' <summary>
    ''' Raised only around the Save and CommitChanges in DajMaxAktivituPosty, so OnSaving leaves
    ''' EvidencneCislo untouched while activity data is copied onto the record.
    ''' </summary>
    <NonPersistent()> Private UpravujemRodica As Boolean = False

    ''' <summary>
    ''' Returns the next free evidence number for a type, not the maximum itself. It loads the
    ''' records of that type sorted by EvidencneCislo descending and adds 1 to the first one.
    ''' Example: stored numbers 3, 7 and 5 give 8; no records of the type give 1; a Nothing type
    ''' gives 0 without any query. It reads through its own UnitOfWorkSun rather than this object's
    ''' Session, so objects still pending in Session take no part in the result.
    ''' </summary>
    Public Function DajMaxEvidencneCislo(ByVal lTyp As TypPosty) As Integer
        Dim MaxEvidencneCislo As Integer = 0

        If lTyp Is Nothing Then
            Return 0
        Else
            Using session As New UnitOfWorkSun
                Using Posty As New XPCollectionSun(session, GetType(Posta))
                    Posty.Criteria = CriteriaOperator.Parse("[Typ.Oid]=?", lTyp.Oid)
                    Dim sorting As New SortingCollection()
                    sorting.Add(New SortProperty("EvidencneCislo", DevExpress.Xpo.DB.SortingDirection.Descending))
                    Posty.Sorting = sorting
                    ' An empty result means this is the first record of the type, so numbering
                    ' starts at 1.
                    If Posty.Count = 0 Then
                        MaxEvidencneCislo = 1
                    Else
                        ' Because of the descending sort, the first element holds the highest
                        ' number.
                        MaxEvidencneCislo = Posty(0).EvidencneCislo + 1
                    End If
                End Using
            End Using
            Return MaxEvidencneCislo
        End If
    End Function

    ''' <summary>
    ''' Finds the activity of lPosta with the latest Datum and returns Nothing when there is none,
    ''' in which case nothing is written. When Zapisuj is true, it copies that activity's Stav,
    ''' Zodpovedny and Datum onto its Posta and commits. The lookup and the write use a separate
    ''' UnitOfWorkSun, so the Posta that is changed is the instance loaded through the activity, not
    ''' lPosta or Me. The returned activity also belongs to that unit of work, which is disposed
    ''' before return.
    ''' </summary>
    Public Function DajMaxAktivituPosty(ByVal lPosta As Posta, ByVal Zapisuj As Boolean) As PostaAktivita
        Dim MaxAktivita As PostaAktivita = Nothing
        Using session As New UnitOfWorkSun
            Using PostyAktivity As New XPCollectionSun(session, GetType(PostaAktivita))
                PostyAktivity.Criteria = CriteriaOperator.Parse("[Posta.Oid]=?", lPosta.Oid)
                Dim sorting As New SortingCollection()
                ' The activity's Datum, not the order in which activities were saved, decides
                ' which activity is mirrored onto the parent.
                sorting.Add(New SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Descending))
                PostyAktivity.Sorting = sorting
                If PostyAktivity.Count = 0 Then
                    MaxAktivita = Nothing
                Else
                    MaxAktivita = PostyAktivity(0)
                End If

            End Using
            If Zapisuj Then
                If Not MaxAktivita Is Nothing Then
                    MaxAktivita.Posta.Stav = MaxAktivita.Stav
                    MaxAktivita.Posta.Zodpovedny = MaxAktivita.Zodpovedny
                    MaxAktivita.Posta.DatumAktivity = MaxAktivita.Datum
                    ' Kept raised until after CommitChanges, so that OnSaving sees the flag
                    ' whichever of the two calls triggers it. The flag is set on the instance
                    ' actually being saved, not on Me.
                    MaxAktivita.Posta.UpravujemRodica = True
                    MaxAktivita.Posta.Save()
                    session.CommitChanges()
                    MaxAktivita.Posta.UpravujemRodica = False
                End If

            End If
        End Using
        Return MaxAktivita
    End Function

    ''' <summary>
    ''' Starts as the StavPosty whose TypID is 1. Afterwards it follows the newest activity each
    ''' time DajMaxAktivituPosty writes.
    ''' </summary>
    Private _Stav As StavPosty
    <DisplayName("Stav")> _
    Property Stav As StavPosty
        Get
            Return _Stav
        End Get
        Set(ByVal value As StavPosty)
            SetPropertyValue(Of StavPosty)("Stav", _Stav, value)
        End Set
    End Property

    Private _Datum As Date
    <ShowInGrid, DisplayName("Dátum")> Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("Datum", _Datum, value)
        End Set
    End Property

    ''' <summary>
    ''' Date of the newest activity, written by DajMaxAktivituPosty. Unlike Datum, it gets no value
    ''' in AfterConstruction.
    ''' </summary>
    Private _DatumAktivity As Date
    <ShowInGrid, DisplayName("Dátum akt.")> Property DatumAktivity As Date
        Get
            Return _DatumAktivity
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumAktivity", _DatumAktivity, value)
        End Set
    End Property

    ''' <summary>
    ''' Running number per Typ, assigned in AfterConstruction and assigned again in OnSaving while
    ''' the record is new. DajMaxEvidencneCislo computes the value.
    ''' </summary>
    Private _EvidencneCislo As Integer
    <ShowInGrid, DisplayName("Evid.číslo")> _
    Property EvidencneCislo As Integer
        Get
            Return _EvidencneCislo
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("EvidencneCislo", _EvidencneCislo, value)
        End Set
    End Property

    Private _Vytvoril As System.Uzivatel
    Property Vytvoril As System.Uzivatel
        Get
            Return _Vytvoril
        End Get
        Set(ByVal value As System.Uzivatel)
            SetPropertyValue(Of System.Uzivatel)("Vytvoril", _Vytvoril, value)
        End Set
    End Property

    Private _Predmet As String
    <ShowInGrid> Property Predmet As String
        Get
            Return _Predmet
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Predmet", _Predmet, value)
        End Set
    End Property

    Private _Znacka As String
    <ShowInGrid, DisplayName("Značka")> Property Znacka As String
        Get
            Return _Znacka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Znacka", _Znacka, value)
        End Set
    End Property

    Private _zalozena As String
    <ShowInGrid(GlobalData.InGrid.Hidden), DisplayName("Založená")> Property Zalozena As String
        Get
            Return _zalozena
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Zalozena", _zalozena, value)
        End Set
    End Property

    ''' <summary>
    ''' Required by GetPropertyError, and overwritten from the newest activity by
    ''' DajMaxAktivituPosty.
    ''' </summary>
    Private _Zodpovedny As System.Uzivatel
    <DisplayName("Zodpovedny")> Property Zodpovedny As System.Uzivatel
        Get
            Return _Zodpovedny
        End Get
        Set(ByVal value As System.Uzivatel)
            SetPropertyValue(Of System.Uzivatel)("Zodpovedny", _Zodpovedny, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated, so XPO deletes the Priloha children together with their Posta.
    ''' </summary>
    <Association("Posta-Prilohy", GetType(Priloha)), Aggregated()> ReadOnly Property Prilohy As XPCollectionSun
        Get
            Return CType(GetCollection("Prilohy"), XPCollectionSun)
        End Get
    End Property

    ''' <summary>
    ''' Aggregated, so deleting a Posta also deletes its activities. Each of those deletions passes
    ''' PostaAktivita.OnDeleting only because MazemRodica is raised first.
    ''' </summary>
    <Association("Posta-Aktivita", GetType(PostaAktivita)), Aggregated()> ReadOnly Property PostaAktivity As XPCollectionSun
        Get
            Return CType(GetCollection("PostaAktivity"), XPCollectionSun)
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Predmet
        End Get
    End Property

    ''' <summary>
    ''' Default state lookup: returns the first StavPosty with TypID 1 in this object's Session, or
    ''' Nothing if none exists.
    ''' </summary>
    Function DajStavPosty() As StavPosty
        Return Session.FindObject(Of StavPosty)(CriteriaOperator.Parse("[TypID]=?", 1))
    End Function

    ''' <summary>
    ''' Default type lookup, using the same rule on TypPosty. A Nothing result makes
    ''' DajMaxEvidencneCislo return 0.
    ''' </summary>
    Function DajTypPosty() As TypPosty
        Return Session.FindObject(Of TypPosty)(CriteriaOperator.Parse("[TypID]=?", 1))
    End Function

    ''' <summary>
    ''' Runs for newly created objects. Defaults are applied only while Datum still holds the
    ''' default Date value, so a Datum set by the caller skips all four defaults. Typ must be
    ''' assigned before EvidencneCislo, because the number is counted per type.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        If Datum = Nothing Then
            Datum = Now
            Typ = DajTypPosty()
            Stav = DajStavPosty()
            EvidencneCislo = DajMaxEvidencneCislo(Typ)
        End If

    End Sub

    Protected Overrides Sub OnDeleting()
        ' Raised before anything else, so the aggregated PostaAktivity children deleted with this
        ' record find the flag set in their own OnDeleting.
        MazemRodica = True
        MyBase.OnDeleting()
    End Sub

    ''' <summary>
    ''' For a new record (NovyZaznam), the number is taken again after the base step. Records of the
    ''' same type saved since construction are then counted, and a Typ changed after construction
    ''' gets its own sequence. A save made from DajMaxAktivituPosty, marked by UpravujemRodica, is
    ''' skipped. And does not short-circuit, so both operands are evaluated.
    ''' </summary>
    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()
        If Not UpravujemRodica And NovyZaznam Then
            EvidencneCislo = DajMaxEvidencneCislo(Typ)
        End If
    End Sub

    ''' <summary>
    ''' Per-property validation hook: a Nothing or empty Predmet and a missing Zodpovedny are each
    ''' reported as critical errors through info. Other properties get no error here.
    ''' </summary>
    Protected Overrides Sub GetPropertyError(ByVal propertyName As String, ByVal info As ErrorInfo)
        Select Case propertyName
            Case "Predmet"
                If String.IsNullOrEmpty(Predmet) Then
                    SetErrorInfo(info, "Predmet musí byť zadaný", ErrorType.Critical)
                End If
            Case "Zodpovedny"
                If Zodpovedny Is Nothing Then
                    SetErrorInfo(info, "Zodpovedný musí byť zadaný", ErrorType.Critical)
                End If
        End Select
    End Sub


End Class
'------------------------------------------------------------------------------------
Public Class TypPosty
    Inherits XPObjectObneDor

    Sub New()

    End Sub

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private _Oid As Guid
    <Key(True)> _
    Property Oid As Guid
        Get
            Return _Oid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("Oid", _Oid, value)
        End Set
    End Property

    Private _Nazov As String
    ''' <summary>
    ''' Size(20) limits the stored name to 20 characters.
    ''' </summary>
    <ShowInGrid, Size(20), DisplayName("Názov")> Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _Nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Lookup code; Posta.DajTypPosty takes the row with TypID 1 as the default type for new
    ''' records.
    ''' </summary>
    Private _TypID As Integer
    <ShowInGrid(GlobalData.InGrid.Hidden), DisplayName("TypID")> _
    Property TypID As Integer
        Get
            Return _TypID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("TypID", _TypID, value)
        End Set
    End Property

    ''' <summary>
    ''' Marks fixed rows; when True, OnDeleting refuses deletion.
    ''' </summary>
    Private _Pevne As Boolean = False
    <EditCiselnik(False)> _
    Property Pevne As Boolean
        Get
            Return _Pevne
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Pevne", _Pevne, value)
        End Set
    End Property

    ''' <summary>
    ''' Throws before the base deletion runs, so a Pevne type stays stored; other types are deleted
    ''' normally.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        If Me.Pevne = True Then
            Throw New RecordDeletionForbidden("Tento typ pošty nie je možné zmazať!")
        Else
            MyBase.OnDeleting()
        End If
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

End Class
'---------------------------------------------------------------------------
Public Class StavPosty
    Inherits XPObjectObneDor

    Sub New()

    End Sub

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private _Oid As Guid
    <Key(True)> _
    Property Oid As Guid
        Get
            Return _Oid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("Oid", _Oid, value)
        End Set
    End Property

    Private _Nazov As String
    <DisplayName("Názov"), ShowInGrid, Size(20)> Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _Nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Posta.DajStavPosty takes the row with TypID 1 as the initial state of new records.
    ''' </summary>
    Private _TypID As Integer
    Property TypID As Integer
        Get
            Return _TypID
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("TypID", _TypID, value)
        End Set
    End Property

    ''' <summary>
    ''' Marks fixed states; when True, OnDeleting refuses deletion.
    ''' </summary>
    Private _Pevne As Boolean = False
    Property Pevne As Boolean
        Get
            Return _Pevne
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Pevne", _Pevne, value)
        End Set
    End Property

    ''' <summary>
    ''' Same rule as TypPosty: a Pevne state throws RecordDeletionForbidden before the base deletion
    ''' runs.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        If Me.Pevne = True Then
            Throw New RecordDeletionForbidden("Tento stav pošty nie je možné zmazať!")
        Else
            MyBase.OnDeleting()
        End If
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

End Class
'------------------------------------------------------------------------------------
Public Class PostaAktivita
    Inherits XPObjectObneDor
    Sub New()

    End Sub

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private _Oid As Guid
    <Key(True)> _
    Property Oid As Guid
        Get
            Return _Oid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("Oid", _Oid, value)
        End Set
    End Property

    ''' <summary>
    ''' Orders activities in DajMaxAktivituPosty; the one with the latest value is copied onto the
    ''' parent.
    ''' </summary>
    Private _Datum As Date
    <DisplayName("Dátum"), ShowInGrid> Property Datum As Date
        Get
            Return _Datum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("Datum", _Datum, value)
        End Set
    End Property

    Private _Vytvoril As System.Uzivatel
    <DisplayName("Vytvoril")> Property Vytvoril As System.Uzivatel
        Get
            Return _Vytvoril
        End Get
        Set(ByVal value As System.Uzivatel)
            SetPropertyValue(Of System.Uzivatel)("Vytvoril", _Vytvoril, value)
        End Set
    End Property

    Private _Zodpovedny As System.Uzivatel
    <DisplayName("Zodpovedný")> Property Zodpovedny As System.Uzivatel
        Get
            Return _Zodpovedny
        End Get
        Set(ByVal value As System.Uzivatel)
            SetPropertyValue(Of System.Uzivatel)("Zodpovedny", _Zodpovedny, value)
        End Set
    End Property

    ''' <summary>
    ''' Copied onto the parent's Stav whenever this activity is the newest one.
    ''' </summary>
    Private _Stav As StavPosty
    <DisplayName("Stav")> Property Stav As StavPosty
        Get
            Return _Stav
        End Get
        Set(ByVal value As StavPosty)
            SetPropertyValue(Of StavPosty)("Stav", _Stav, value)
        End Set
    End Property

    Private _Komentar As String
    <ShowInGrid, DisplayName("Komentár")> Property Komentar As String
        Get
            Return _Komentar
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Komentar", _Komentar, value)
        End Set
    End Property

    ''' <summary>
    ''' Child side of the Posta-Aktivita association. Both OnDeleting and OnSaved dereference it to
    ''' reach the parent.
    ''' </summary>
    Private _Posta As Posta
    <Association("Posta-Aktivita", GetType(Posta))> Property Posta As Posta
        Get
            Return _Posta
        End Get
        Set(ByVal value As Posta)
            SetPropertyValue(Of Posta)("Posta", _Posta, value)
        End Set
    End Property

    ''' <summary>
    ''' Allowed only while the parent Posta is itself being deleted (MazemRodica). A direct deletion
    ''' of a single activity throws RecordDeletionForbidden, so the activity history stays intact.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        If Me.Posta.MazemRodica = True Then
            MyBase.OnDeleting()
        Else
            Throw New RecordDeletionForbidden("Zmeny pošty nie je možné vymazať!")
        End If
    End Sub

    ''' <summary>
    ''' After every save, asks the parent to find its newest activity with Zapisuj set. The parent's
    ''' Stav, Zodpovedny and DatumAktivity then follow the latest-dated activity, which need not be
    ''' the one just saved.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        Dim Posledna As PostaAktivita = Me.Posta.DajMaxAktivituPosty(Me.Posta, True)
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Komentar
        End Get
    End Property


End Class
'-----------------------------------------------------------------------------------------------
Public Class PostMailing
    Inherits XPObjectObneDor

    Sub New()

    End Sub

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private _Oid As Guid
    <Key(True)> _
    Property Oid As Guid
        Get
            Return _Oid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("Oid", _Oid, value)
        End Set
    End Property

    Private _CisloMailingu As String
    ''' <summary>
    ''' Size(20) limits the mailing number to 20 characters; Popis below is limited to 50.
    ''' </summary>
    <Size(20), ShowInGrid, DisplayName("Číslo mailingu")> _
    Property CisloMailingu As String
        Get
            Return _CisloMailingu
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("CisloMailingu", _CisloMailingu, value)
        End Set
    End Property

    Private _Popis As String
    <ShowInGrid, Size(50)> Property Popis As String
        Get
            Return _Popis
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Popis", _Popis, value)
        End Set
    End Property

    Private _Predmet As String
    Property Predmet As String
        Get
            Return _Predmet
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Predmet", _Predmet, value)
        End Set
    End Property

    Private _Vytvoril As System.Uzivatel
    Property Vytvoril As System.Uzivatel
        Get
            Return _Vytvoril
        End Get
        Set(ByVal value As System.Uzivatel)
            SetPropertyValue(Of System.Uzivatel)("Vytvoril", _Vytvoril, value)
        End Set
    End Property

    Private _DatumVytvorenia As Date
    <ShowInGrid, DisplayName("Dátum vytvorenia")> Property DatumVytvorenia As Date
        Get
            Return _DatumVytvorenia
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("DatumVytvorenia", _DatumVytvorenia, value)
        End Set
    End Property

    Private _Kategoria As KategoriaMailingu
    <DisplayName("Kategória")> _
    Property Kategoria As KategoriaMailingu
        Get
            Return _Kategoria
        End Get
        Set(ByVal value As KategoriaMailingu)
            SetPropertyValue(Of KategoriaMailingu)("Kategoria", _Kategoria, value)
        End Set
    End Property

    ''' <summary>
    ''' Aggregated association with PostAdresat.PostMailing; OnDeleting checks its count.
    ''' </summary>
    <Association("PostMailing-Adresati", GetType(PostAdresat)), Aggregated()> ReadOnly Property Adresati As XPCollectionSun
        Get
            Return CType(GetCollection("Adresati"), XPCollectionSun)
        End Get
    End Property


    ''' <summary>
    ''' Joins number and description with a comma and space; for example, "12" and "Jar" give "12,
    ''' Jar".
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Me.CisloMailingu + ", " + Me.Popis
        End Get
    End Property

    ''' <summary>
    ''' Refuses deletion with ChangeForbidden while any recipient remains, so recipients must be
    ''' removed before the mailing can be deleted.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        If Me.Adresati.Count > 0 Then
            Throw New ChangeForbidden(Me.This, "Nemôžete vymazať mailing, ktorý obsahuje adresátov!")
        Else
            MyBase.OnDeleting()
        End If
    End Sub
End Class
'-----------------------------------------------------------------------------------------------
Public Class PostAdresat
    Inherits XPObjectObneDor
    Sub New()

    End Sub

    Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Private _Oid As Guid
    <Key(True)> _
    Property Oid As Guid
        Get
            Return _Oid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue(Of Guid)("Oid", _Oid, value)
        End Set
    End Property

    Private _PostMailing As PostMailing
    ''' <summary>
    ''' The name must match the Adresati association on PostMailing; this property links each
    ''' recipient back to its mailing.
    ''' </summary>
    <Association("PostMailing-Adresati")> _
    Property PostMailing As PostMailing
        Get
            Return _PostMailing
        End Get
        Set(ByVal value As PostMailing)
            SetPropertyValue(Of PostMailing)("PostMailing", _PostMailing, value)
        End Set
    End Property

    Private _Organizacia As Organizacia
    Property Organizacia As Organizacia
        Get
            Return _Organizacia
        End Get
        Set(ByVal value As Organizacia)
            SetPropertyValue(Of Organizacia)("Organizacia", _Organizacia, value)
        End Set
    End Property

    Private _Prevadzka As Prevadzka
    Property Prevadzka As Prevadzka
        Get
            Return _Prevadzka
        End Get
        Set(ByVal value As Prevadzka)
            SetPropertyValue(Of Prevadzka)("Prevadzka", _Prevadzka, value)
        End Set
    End Property

    Private _Osoba As Osoba
    Property Osoba As Osoba
        Get
            Return _Osoba
        End Get
        Set(ByVal value As Osoba)
            SetPropertyValue(Of Osoba)("Osoba", _Osoba, value)
        End Set
    End Property

    Private _Adresa As Adresa
    Property Adresa As Adresa
        Get
            Return _Adresa
        End Get
        Set(ByVal value As Adresa)
            SetPropertyValue(Of Adresa)("Adresa", _Adresa, value)
        End Set
    End Property

    Private _Poznamka As String
    <Size(50), DisplayName("Poznámka"), ShowInGrid> Property Poznamka As String
        Get
            Return _Poznamka
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Poznamka", _Poznamka, value)
        End Set
    End Property

    ''' <summary>
    ''' Returns an empty string when no Adresa is set; otherwise returns that address's CelaAdresa.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            If Me.Adresa Is Nothing Then
                Return ""
            Else
                Return Me.Adresa.CelaAdresa
            End If

        End Get
    End Property
End Class
End Namespace
