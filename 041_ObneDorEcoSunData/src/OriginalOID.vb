' Maps legacy import identifiers to Guids stored in tOidKatalog records, and caches each resolved
' identifier in a per-instance dictionary so later calls skip the database. The first
' GetOidOrginal only reads. The second builds a key of the form "value:group", and creates a
' catalog record when none exists, owned by the user found through PridelVlastnikaZaznamu. Both
' overloads share the same cache. GetObjectByKey loads an object by Guid and clears its GCRecord
' member when the object is marked deleted.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Public Class OriginalOID

    Public Enum HladaneSkupiny
        KATA = 1
        MATSKUP = 2
        SKKA = 3
        MERJED = 4
        SKLA = 5
        UZIV = 6
        PUPOKL = 7
        PUBANKA = 8
        KSDIM = 9
        KSORG = 10
        KSVP = 11
        KSarza = 12
        KSPozicia = 13

    End Enum


    ''' <summary>
    ''' Holds raw IDs from the first overload and "value:group" keys from the second. Only found or
    ''' created records are added, so an ID with no catalog record is queried again on every call.
    ''' </summary>
    Private ZoznamImpOid As New Dictionary(Of String, Guid)
    Public LAdministrator As tUzivatel


    ''' <summary>
    ''' Returns Guid.Empty when no tOidKatalog has IdVfp equal to lKatalogID.
    ''' </summary>
    Public Function GetOidOrginal(uow As UnitOfWorkSun, lKatalogID As String) As Guid

        Dim lOidOriginal As Guid = Guid.Empty
        Dim lOidKatalog As tOidKatalog

        If ZoznamImpOid.ContainsKey(lKatalogID) = False Then

            lOidKatalog = uow.FindObject(GetType(tOidKatalog), CriteriaOperator.Parse((String.Format("{0} = ? ", "IdVfp")), lKatalogID))
            If lOidKatalog IsNot Nothing Then
                lOidOriginal = lOidKatalog.OidOriginal
                ZoznamImpOid.Add(lKatalogID, lOidOriginal)
            End If
        Else
            lOidOriginal = ZoznamImpOid.Item(lKatalogID)
        End If

        Return lOidOriginal


    End Function

    ''' <summary>
    ''' Returns True only when this call created a new tOidKatalog. With MamNovyOid True, the
    ''' caller's OidKatalog becomes the Guid of a new record and also fills an existing record whose
    ''' OidOriginal is empty. Otherwise a new record gets a fresh Guid, and OidKatalog is
    ''' overwritten with the stored value.
    ''' </summary>
    Public Function GetOidOrginal(uow As UnitOfWorkSun, IDCoHladam As HladaneSkupiny, vezbaCoHladam As String,
                                  ByRef OidKatalog As Guid, Optional MamNovyOid As Boolean = False) As Boolean
        Dim lPrvyaKrat As Boolean = False
        Dim lOid As tOidKatalog
        Dim kluc As String
        Dim keyOidImportovany As Guid

        ' Enum ToString gives the member name, so value "42" with SKLA becomes the key "42:SKLA".
        kluc = String.Format("{0}:{1}", vezbaCoHladam, IDCoHladam.ToString)

        If Me.ZoznamImpOid.ContainsKey(kluc) = False Then

            lOid = uow.FindObject(GetType(tOidKatalog), CriteriaOperator.Parse((String.Format("{0} = ? ", "IdVfp")), kluc))

            If lOid Is Nothing Then
                If MamNovyOid = False Then
                    OidKatalog = Guid.NewGuid()
                End If
                lPrvyaKrat = True
                lOid = New tOidKatalog(uow)

                Me.PridelVlastnikaZaznamu(lOid)
                lOid.OidOriginal = OidKatalog
                lOid.TypID = IDCoHladam.ToString
                lOid.IdVfp = kluc
            Else
                keyOidImportovany = Guid.Empty
                ' An existing record with an empty OidOriginal keeps it empty unless MamNovyOid is
                ' True. In that case Guid.Empty is returned and cached.
                If keyOidImportovany.Equals(lOid.OidOriginal) Then
                    If MamNovyOid = True Then lOid.OidOriginal = OidKatalog
                End If
                OidKatalog = lOid.OidOriginal
            End If

            ' A record created here is cached right away, before the unit of work is committed.
            Me.ZoznamImpOid.Add(kluc, OidKatalog)

        Else
            OidKatalog = Me.ZoznamImpOid.Item(kluc)
        End If

        Return lPrvyaKrat

    End Function

    Public Sub PridelVlastnikaZaznamu(lxpobj As XPObjectObneDor)
        If lxpobj IsNot Nothing Then
            If LAdministrator Is Nothing Then
                ' The administrator (Id "900") is looked up once, in the session of the first
                ' object passed, and then reused for all later objects.
                LAdministrator = CType(lxpobj.Session, UnitOfWorkEcoSun).FindObject(Of tUzivatel)(CriteriaOperator.Parse(String.Format("{0} = ?", "Id"), "900"))
            End If

            If lxpobj IsNot Nothing And LAdministrator IsNot Nothing Then
                If CType(LAdministrator.Session, UnitOfWorkEcoSun).Equals(CType(lxpobj.Session, UnitOfWorkEcoSun)) = True Then
                    lxpobj.VlastnikZaznamu = LAdministrator.Oid
                Else
                    lxpobj.VlastnikZaznamu = LAdministrator.Oid
                End If


            End If
        End If
    End Sub


    Public Function GetObjectByKey(Of T As XPObjectObneDor)(uow As UnitOfWorkSun, OidPokladna As Guid) As T

        Dim lObjekt As T = uow.GetObjectByKey(Of T)(OidPokladna)
        If lObjekt IsNot Nothing Then
            ' A deleted object is still returned, but with GCRecord set to Nothing.
            If lObjekt.IsDeleted Then
                lObjekt.SetMemberValue("GCRecord", Nothing)
            End If
        End If

        Return lObjekt

    End Function

End Class
