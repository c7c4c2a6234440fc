' Tracks mail records (Posta) together with their type, status, per-type registry number and a
' history of activity records, plus the type and status lookups and a mailing list with its
' recipients. A new Posta receives default values and a number when it is constructed, and it is
' renumbered on save. Saving a PostaAktivita copies the newest activity's status, responsible user
' and date back onto its Posta. Two non-persistent flags coordinate these steps: MazemRodica lets
' child activities be deleted only while their Posta is being deleted, and UpravujemRodica
' suppresses renumbering during the copy-back.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports BelreZo.ObneDor.System

Namespace BelreZo.ObneDor.VTZ
Public Class Posta
    Inherits XPObjectObneDor
    Public Sub New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(AutoGenerate:=True)> _
    Public Oid As Guid

    Public Organizacia As Organizacia
    Private _Typ As TypPosty
    ''' <summary>
    ''' Set only in OnDeleting; PostaAktivita.OnDeleting refuses to delete unless its parent carries
    ''' this flag.
    ''' </summary>
    <NonPersistent()> _
    Public MazemRodica As Boolean = False
    ''' <summary>
    ''' True only while DajMaxAktivituPosty saves the parent, so that OnSaving keeps the existing
    ''' EvidencneCislo.
    ''' </summary>
    <NonPersistent()> _
    Private UpravujemRodica As Boolean = False

    <DisplayName("Stav")> _
    Public Stav As StavPosty
    <ShowInGrid(), DisplayName("Dátum")> _
    Public Datum As Date
    <ShowInGrid(), DisplayName("Dátum akt.")> _
    Public DatumAktivity As Date
    <ShowInGrid(), DisplayName("Evid.číslo")> _
    Public EvidencneCislo As Integer

    Public Vytvoril As Uzivatel

    <ShowInGrid()> _
    Public Predmet As String
    <ShowInGrid(), DisplayName("Značka")> _
    Public Znacka As String
    <DisplayName("Zodpovedny")> _
    Public Zodpovedny As Uzivatel

    ''' <summary>
    ''' Goes through SetPropertyValue so XPO raises its change notification, unlike the plain public
    ''' fields.
    ''' </summary>
    <DisplayName("Typ")> _
    Public Property Typ() As TypPosty
        Get
            Return _Typ
        End Get
        Set(ByVal value As TypPosty)
            SetPropertyValue(Of TypPosty)("Typ", _Typ, value)
        End Set
    End Property


    ''' <summary>
    ''' Despite its name, returns the next number for the type: the highest EvidencneCislo among
    ''' Posta rows of that type plus one, 1 when there are none, and 0 when lTyp is Nothing. For
    ''' existing numbers 3, 7 and 5, the descending sort puts 7 first and 8 is returned.
    ''' </summary>
    Public Function DajMaxEvidencneCislo(ByVal lTyp As TypPosty) As Integer
        If lTyp Is Nothing Then
            Return 0
        End If
        Dim evcislo As Integer = 0
        ' Queries through its own new UnitOfWorkSun rather than this object's Session, so it
        ' counts what that separate session loads, not pending changes held here.
        Dim thissession As New UnitOfWorkSun
        Using thissession
            Dim vpc As New XPCollectionSun(thissession, GetType(Posta))
            Using vpc
                vpc.Criteria = CriteriaOperator.Parse("[Typ.Oid]=?", lTyp.Oid)
                Dim sorting As New SortingCollection
                Dim asort As New SortProperty("EvidencneCislo", DevExpress.Xpo.DB.SortingDirection.Descending)
                sorting.Add(asort)
                vpc.Sorting = sorting
                If vpc.Count = 0 Then
                    evcislo = 1
                Else
                    evcislo = vpc.Object(0).EvidencneCislo + 1
                End If
            End Using
            Return evcislo

        End Using
    End Function

    ''' <summary>
    ''' Finds lPosta's activity with the latest Datum in a separate unit of work. When Zapisuj is
    ''' True, it copies that activity's Stav, Zodpovedny and Datum onto the Posta loaded in that
    ''' unit of work and commits. It returns Nothing when the mail has no activities, and lPosta
    ''' must not be Nothing because its Oid is read.
    ''' </summary>
    Public Function DajMaxAktivituPosty(ByVal lPosta As Posta, ByVal Zapisuj As Boolean) As PostaAktivita
        Dim lAktivita As PostaAktivita = Nothing
        Dim thissession As New UnitOfWorkSun
        Using thissession

     
            Dim vpc As New XPCollectionSun(thissession, GetType(PostaAktivita))

            Using vpc
                vpc.Criteria = CriteriaOperator.Parse("[Posta.Oid]=?", lPosta.Oid)
                Dim sorting As New SortingCollection
                Dim asort As New SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Descending)
                sorting.Add(asort)
                vpc.Sorting = sorting
                If vpc.Count = 0 Then
                    lAktivita = Nothing


                Else
                    lAktivita = vpc.Object(0)
                End If

            End Using
            If Zapisuj = True Then
                If Not lAktivita Is Nothing Then
                    lAktivita.Posta.Stav = lAktivita.Stav
                    lAktivita.Posta.Zodpovedny = lAktivita.Zodpovedny
                    lAktivita.Posta.DatumAktivity = lAktivita.Datum
                    ' Raised before Save and CommitChanges so that OnSaving keeps the current
                    ' EvidencneCislo during this save; cleared afterwards.
                    lAktivita.Posta.UpravujemRodica = True

                    lAktivita.Posta.Save()
                    thissession.CommitChanges()
                    lAktivita.Posta.UpravujemRodica = False
                End If
            End If

        End Using
        Return lAktivita
    End Function


    <Association("Posta-Prilohy", GetType(Priloha)), Aggregated> _
   Public ReadOnly Property Prilohy() As XPCollectionSun
        Get
            Return GetCollection("Prilohy")
        End Get
    End Property

    <Association("Posta-Aktivita", GetType(PostaAktivita)), Aggregated> _
     Public ReadOnly Property PostaAktivity() As XPCollectionSun
        Get
            Return GetCollection("PostaAktivity")
        End Get
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Predmet
        End Get
    End Property

    Public Function DajStavPosty() As StavPosty
        ' Looks up the status whose TypID is 1 in this object's Session and returns Nothing if
        ' there is none; AfterConstruction uses it as the starting status.
        Return CType(Session.FindObject(GetType(StavPosty), CriteriaOperator.Parse("[TypID]=?", 1)), StavPosty)
    End Function

    Public Function DajTypPosty() As TypPosty
        Return CType(Session.FindObject(GetType(TypPosty), CriteriaOperator.Parse("[TypID]=?", 1)), TypPosty)
    End Function


    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        ' A Datum still at the Date default marks a fresh object. Typ is assigned before the
        ' number because numbering is per type, and DajMaxEvidencneCislo returns 0 for a Nothing
        ' type.
        If Datum = Nothing Then
            Datum = Now()
            Typ = DajTypPosty()
            Stav = DajStavPosty()
            EvidencneCislo = DajMaxEvidencneCislo(Typ)
        End If
    End Sub

    Protected Overrides Sub OnDeleting()
        ' The flag is raised before the base call so that the aggregated PostaAktivita children
        ' accept their own deletion.
        Me.MazemRodica = True
        MyBase.OnDeleting()
    End Sub

    Protected Overrides Sub OnSaving()
        MyBase.OnSaving()
        ' Every ordinary save recomputes the number from the type's current maximum; only the
        ' copy-back in DajMaxAktivituPosty skips this.
        If UpravujemRodica = False Then
            EvidencneCislo = DajMaxEvidencneCislo(Typ)
        End If
    End Sub
 
    ''' <summary>
    ''' Only Predmet and Zodpovedny are checked. An empty subject or a missing responsible user is
    ''' reported as a critical error, and no other property gets an error.
    ''' </summary>
    Protected Overrides Sub GetPropertyError(ByVal propertyName As String, ByVal info As DXErrorProvider.ErrorInfo)
        Select Case propertyName
            Case "Predmet"
                If String.IsNullOrEmpty(Predmet) Then
                    SetErrorInfo(info, "Predmet musí byť zadaný", DXErrorProvider.ErrorType.Critical)
                End If
            Case "Zodpovedny"
                If Zodpovedny Is Nothing Then
                    SetErrorInfo(info, "Zodpovedný musí byť zadaný", DXErrorProvider.ErrorType.Critical)
                End If

        End Select


    End Sub

End Class

Public Class TypPosty
    Inherits XPObjectObneDor

    Public Sub New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(AutoGenerate:=True)> _
    Public Oid As Guid
    <ShowInGrid(), DisplayName("Názov"), Size(20)> _
    Public Nazov As String

    ''' <summary>
    ''' TypID is the value DajTypPosty searches for, with 1 giving the default type for new mail; it
    ''' is hidden in grids.
    ''' </summary>
    <ShowInGrid(InGrid.Hidden), DisplayName("TypID")> _
    Public TypID As Integer

    <EditCiselnik(False)> _
    Public Pevne As Boolean = False

    'zabranim zmazaniu objektu ak sa jedna o pevny typ
    Protected Overrides Sub OnDeleting()
        'tu testujem ci moze byt ulozeny alebo zmazaný
        If Pevne Then
            Throw New RecordDeletionForbidden("Tento typ pošty nie je možné zmazať!")
        Else
            MyBase.OnDeleting()
        End If

    End Sub

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Nazov
        End Get
    End Property

End Class

Public Class StavPosty
    Inherits XPObjectObneDor

    Public Sub New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(AutoGenerate:=True)> _
    Public Oid As Guid
    <Size(20), DisplayName("Názov"), ShowInGrid()> _
    Public Nazov As String
    ''' <summary>
    ''' DajStavPosty matches on TypID; when Pevne is True, OnDeleting below blocks deletion.
    ''' </summary>
    Public TypID As Integer
    Public Pevne As Boolean = False

    Protected Overrides Sub OnDeleting()
        'tu testujem ci moze byt ulozeny alebo zmazaný
        If Pevne Then
            Throw New RecordDeletionForbidden("Tento stav pošty nie je možné zmazať!")
        Else
            MyBase.OnDeleting()
        End If
    End Sub
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Nazov
        End Get
    End Property

End Class


Public Class PostaAktivita
    Inherits XPObjectObneDor

    Public Sub New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(AutoGenerate:=True)> _
    Public Oid As Guid
    <ShowInGrid(), DisplayName("Dátum")> _
    Public Datum As Date

    <DisplayName("Vytvoril")> _
    Public Vytvoril As Uzivatel

    <DisplayName("Zodpovedný")> _
    Public Zodpovedny As Uzivatel

    <DisplayName("Stav")> _
    Public Stav As StavPosty

    <ShowInGrid(), DisplayName("Komentár")> _
    Public Komentar As String

    ''' <summary>
    ''' Back-reference for the aggregated Posta.PostaAktivity collection. OnDeleting and OnSaved
    ''' both dereference it, so an activity without a Posta throws NullReferenceException there.
    ''' </summary>
    <Association("Posta-Aktivita", GetType(Posta))> _
    Public Posta As Posta

     ''' <summary>
     ''' Deleting a single activity on its own always throws; it succeeds only while its Posta is
     ''' being deleted.
     ''' </summary>
     Protected Overrides Sub OnDeleting()
        'iba pri maze rodica
        If Me.Posta.MazemRodica = True Then
            MyBase.OnDeleting()
        Else
            Throw New RecordDeletionForbidden("Zmeny pošty nie je možné vymazať!")


        End If
        
    End Sub

    ''' <summary>
    ''' After each save, finds the parent's newest activity and writes its state back onto the
    ''' Posta; the returned activity is not used.
    ''' </summary>
    Protected Overrides Sub OnSaved()
        MyBase.OnSaved()
        'nastavujem udaje na parenta 
        Dim pAktivita As PostaAktivita = Posta.DajMaxAktivituPosty(Posta, True)
    End Sub

    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Komentar
        End Get
    End Property

    
End Class

Public Class PostMailing
    Inherits XPObjectObneDor
    Public Sub New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(AutoGenerate:=True)> _
    Public Oid As Guid
    <DisplayName("Číslo mailingu"), ShowInGrid(), Size(20)> _
    Public CisloMailingu As String
    <Size(50), ShowInGrid()> _
    Public Popis As String
    Public Predmet As String
    Public Vytvoril As Uzivatel
    <DisplayName("Dátum vytvorenia"), ShowInGrid()> _
    Public DatumVytvorenia As Date
   
    <DisplayName("Kategória")> _
    Public Kategoria As KategoriaMailingu

    <Association("PostMailing-Adresati", GetType(PostAdresat)), Aggregated()> _
         Public ReadOnly Property Adresati() As XPCollectionSun
        Get
            Return GetCollection("Adresati")
        End Get
    End Property

    Public Overrides ReadOnly Property LogString() As String
        Get
            ' Log text is the number and the description joined by a comma, so CisloMailingu "M1"
            ' and Popis "Jar" give "M1, Jar".
            Return CisloMailingu & ", " & Popis
        End Get
    End Property

    Protected Overrides Sub OnDeleting()
        ' Although Adresati is aggregated, a mailing that still has recipients cannot be deleted;
        ' the recipients must be removed first.
        If Adresati.Count > 0 Then Throw New ChangeForbidden(This, "Nemôžete rušiť mailing, ktorý obsahuje adresátov!")
        MyBase.OnDeleting()
    End Sub
End Class

Public Class PostAdresat
    Inherits XPObjectObneDor
    Public Sub New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    <Key(AutoGenerate:=True)> _
    Public Oid As Guid
    ''' <summary>
    ''' Owner side of the aggregated PostMailing.Adresati collection. Organizacia, Prevadzka, Osoba
    ''' and Adresa are plain references, and this class requires none of them.
    ''' </summary>
    <Association("PostMailing-Adresati")> _
    Public PostMailing As PostMailing
    Public Organizacia As Organizacia
    Public Prevadzka As Prevadzka
    Public Osoba As Osoba
    Public Adresa As Adresa
    <DisplayName("Poznámka"), ShowInGrid(), Size(50)> _
    Public Poznamka As String
End Class
End Namespace
