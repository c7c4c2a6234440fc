' Tracks whether each persistent class's table structure has changed by keeping a fingerprint per
' "Class:Table" key in ZoznamHashTable. The constructor loads stored "key|hash;" pairs from a
' framework setting. ZhodnyHash compares each class's current fingerprint with the stored one and
' replaces mismatches in memory, and AktualizujStrukturuHash writes the dictionary back and
' commits. The shared classInfo field must be set by ZhodnyHash or VratHash before GetHash reads
' it.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base

Public Class XpoTableHash
    Public oAplikaciaDataZdroj As AplikaciaData
    Dim Uow As UnitOfWorkSun
    Public ZoznamHashTable As New Dictionary(Of String, String)
    ''' <summary>
    ''' Metadata of the type looked up last; GetObjectProperties fingerprints whatever this holds.
    ''' </summary>
    Dim classInfo As XPClassInfo

    Public Sub New(ByVal lUow As UnitOfWorkSun)
        Uow = lUow
        VytvorDictionary()
    End Sub


    Private Sub VytvorDictionary()
        Dim json As String = Uow.AplikaciaData.NastaveniaFw.Global.StrukturaHash
        ' The 64-bit setting is used only for a 64-bit process with Nove24 off;
        ' AktualizujStrukturuHash applies the same test, so reads and writes stay paired.
        If Environment.Is64BitProcess And Not Licencie.Nove24 Then json = Uow.AplikaciaData.NastaveniaFw.Global.StrukturaHash64
        If json Is Nothing Then Return
        ' During a full conversion the stored fingerprints are ignored: splitting an empty string
        ' gives one empty item, which is skipped.
        If Uow.AplikaciaData.SpolocneAppData.CelkovaKonverzia = 1 Then json = ""
        Dim polozka As String() = json.Split(";")
        ZoznamHashTable.Clear()
        Dim vlastnosti As String() = Nothing
        For Each item As String In polozka
            If item.IsEmpty Then Continue For
            vlastnosti = item.Split("|")
            ' Each entry must contain a "|" because index 1 is read directly, and keys must be
            ' unique because Dictionary.Add throws on a repeat.
            ZoznamHashTable.Add(vlastnosti(0), vlastnosti(1))
        Next
    End Sub

    Public Sub AktualizujStrukturuHash()
        Dim polozka As String = String.Empty
        For Each key As KeyValuePair(Of String, String) In ZoznamHashTable
            polozka += key.Key.ToString & "|" & key.Value.ToString & ";"
        Next
        ' Writes e.g. "Doklad:tDoklad|-12345;" per entry, the format VytvorDictionary parses.
        If Environment.Is64BitProcess And Not Licencie.Nove24 Then Uow.AplikaciaData.NastaveniaFw.Global.StrukturaHash64 = polozka Else Uow.AplikaciaData.NastaveniaFw.Global.StrukturaHash = polozka
        Uow.CommitChanges()
        ' After clearing, a later ZhodnyHash treats every table as new until the object is
        ' rebuilt.
        ZoznamHashTable.Clear()
    End Sub

    Public Function VratHash(ByVal objectType As Type, ByVal nuluj As Boolean, ByVal luow As UnitOfWorkSun) As String
        Dim result As Boolean = True
        ' Uses luow's dictionary rather than the constructor's unit of work, and overwrites the
        ' shared classInfo.
        classInfo = luow.AplikaciaData.DictionarySun.GetClassInfo(objectType)
        Dim klucHashTable As String = classInfo.ClassType.Name + ":" + classInfo.TableName

        If ZoznamHashTable.ContainsKey(klucHashTable) Then
            If nuluj = True Then
                ' Zeroing stays in memory until AktualizujStrukturuHash saves it; on the
                ' String.GetHashCode path an Integer's ToString never yields "-0", so the next
                ' ZhodnyHash for this table returns False.
                ZoznamHashTable(klucHashTable) = "-0"
                Return String.Format("key: {0} Hash:Vynulované", klucHashTable)

            Else
                Return String.Format("key: {0} Hash:{1}", klucHashTable, ZoznamHashTable(klucHashTable))
            End If
        Else

            Return "Nenajdene"
        End If

    End Function

    ''' <summary>
    ''' Testuje či objekt má rovnaku Hash strukturu tabuľky
    ''' ak nemá a alebo nie je nastavena pre danú tabuľku = j vrati false
    ''' ak sa nasla a nieje rovanaka, zmeni ju v pamäti podla aktuálnej struktury - iba v pamäti... až baza sa vytvori zapise
    ''' </summary>
    ''' <param name="objectType">Entitny objekt</param>
    ''' <returns>Ak "" nesedí hash, alebo sa tabuľka nenašla</returns>
    Public Function ZhodnyHash(ByVal objectType As Type) As Boolean
        Dim result As Boolean = True
        classInfo = Uow.AplikaciaData.DictionarySun.GetClassInfo(objectType)
        Dim klucHashTable As String = classInfo.ClassType.Name + ":" + classInfo.TableName
        ' Must follow the GetClassInfo call above, since GetHash reads classInfo.
        Dim hashBlokenehoObjektu As String = GetHash()
        'Vytvorenie prazdnechy zaznamu pre akukolvek novu tabuľku ktorá nieje nastavna a pride na rad sa generovat
        If Not ZoznamHashTable.ContainsKey(klucHashTable) Then
            ZoznamHashTable.Add(klucHashTable, String.Empty)
            result = False
        End If
        '8.2.2011 Ak je vo view nova položky, nieje vobec na liste 
        If ZoznamHashTable(klucHashTable) <> hashBlokenehoObjektu Then
            ZoznamHashTable(klucHashTable) = hashBlokenehoObjektu ' Urobenie globalne pre datube pripade nezhoda
            result = False
        End If

        ' ak bola nejaka konverzia 
        If Uow.AplikaciaData.SpolocneAppData.CelkovaKonverzia = 1 Then
            ' A full conversion forces False even when the fingerprints match.
            result = False
        End If
        Return result
    End Function

    Private Function GetHash() As String
        Dim properties() As String = GetObjectProperties(New ArrayList())
        Dim hashBlokenehoObjektu As String
        ' Members are joined in enumeration order, so reordering members also changes the hash.
        Dim hasKood As String = String.Join(";", properties)
        If Licencie.Nove24 Then
            hashBlokenehoObjektu = hasKood.GetHashCode2().ToString
        Else
            hashBlokenehoObjektu = hasKood.GetHashCode.ToString
        End If
        Return hashBlokenehoObjektu
    End Function


    Private Function GetObjectProperties(ByVal processed As ArrayList) As String()
        ' With the fresh list GetHash passes, this returns an empty array only if the same class
        ' is reached twice.
        If processed.Contains(classInfo) Then Return New String(-1) {}
        processed.Add(classInfo)
        Dim result As New ArrayList()

        For Each ci As XPMemberInfo In classInfo.PersistentProperties
            If TypeOf ci Is DevExpress.Xpo.Metadata.Helpers.ServiceField Then
                Continue For
            End If
            If (Not ci.IsPersistent) Then
                Continue For
            End If
            ' E.g. column Kod with a unique index named IX gives "Kod[Index_IX_Unique]"; an
            ' unnamed non-unique index gives "Kod[Index]".
            Dim item As String = ci.MappingField
            If ci.HasAttribute(GetType(IndexedAttribute)) Then
                Dim IndexInfo As IndexedAttribute = ci.GetAttributeInfo(GetType(IndexedAttribute))
                Dim indexMene As String = ""
                If Not IndexInfo.Name.IsEmpty Then indexMene = "_" & IndexInfo.Name
                If IndexInfo.Unique Then indexMene += "_Unique"
                item += String.Format("[Index{0}]", indexMene)

            End If
            result.Add(item)
        Next

        'Spojte kolekcie spolu s tymto typom
        For Each ci As XPMemberInfo In classInfo.CollectionProperties

            ' A collection adds its name and its association name, so renaming an association
            ' changes the fingerprint.
            Dim item As String = ci.Name
            If ci.HasAttribute(GetType(AssociationAttribute)) Then
                Dim AssociationInfo As AssociationAttribute = ci.GetAttributeInfo(GetType(AssociationAttribute))

                item += String.Format("[{0}]", AssociationInfo.Name)
            End If
            result.Add(item)
        Next

        Return TryCast(result.ToArray(GetType(String)), String())
    End Function

End Class
