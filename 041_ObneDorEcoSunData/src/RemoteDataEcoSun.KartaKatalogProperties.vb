Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Data

' Written from its callers (RemoteDataEcoSun.5 AktualizaciaKarta / KatalogAktualizujProperties): the parts of the card and
' catalogue update from the head office that copy the card's own properties and bring the catalogue's EAN codes and
' units of measure (tMjPV) in line with the head office.
Partial Public Class RemoteDataEcoSun

    ''' <summary>
    ''' Skopíruje perzistentné vlastnosti centrálnej karty do lokálnej. Katalóg a sklad lokálnej karty zostávajú (sklad je
    ''' lokálny sklad, do ktorého sa karta aktualizuje). Referencie sa berú z kontextu V3, inak sa načítajú podľa Oid.
    ''' pPrepocitat (bez dávky) prepočíta katalóg a kartu hneď, ako to pri dávke robí AktualizaciaKarietDavkaUloz.
    ''' </summary>
    Private Sub KartaAktualizujProperties(pLokalnaKarta As tKarta, pRemoteKarta As tKarta, pPrepocitat As Boolean, Optional pKontextV3 As KontextAktualizacieKarietV3 = Nothing)
        Dim lKatalog As tKatalog = pLokalnaKarta.Katalog
        Dim lSklad As tSklad = pLokalnaKarta.Sklad

        If pKontextV3 Is Nothing Then
            pLokalnaKarta.ImportPropertyFrom(pRemoteKarta, True)
        Else
            For Each member As XPMemberInfo In pRemoteKarta.ClassInfo.PersistentProperties
                If member.Name = NameOf(tKarta.Oid) Then Continue For
                Dim lokalnyMember As XPMemberInfo = pLokalnaKarta.ClassInfo.FindMember(member.Name)
                If lokalnyMember Is Nothing OrElse lokalnyMember.MemberType IsNot member.MemberType Then Continue For

                If GetType(XPObjectObneDor).IsAssignableFrom(member.MemberType) Then
                    Dim remoteRef = TryCast(pRemoteKarta.GetMemberValue(member.Name), XPObjectObneDor)
                    Dim lokalnyRef = pKontextV3.VratLokalnyObjekt(Of XPObjectObneDor)(remoteRef)
                    If lokalnyRef Is Nothing AndAlso remoteRef IsNot Nothing Then lokalnyRef = pLokalnaKarta.Uow.GetObjectByOid(remoteRef)
                    pLokalnaKarta.SetMemberValue(member.Name, lokalnyRef)
                Else
                    pLokalnaKarta.SetMemberValue(member.Name, pRemoteKarta.GetMemberValue(member.Name))
                End If
            Next
        End If

        pLokalnaKarta.Katalog = lKatalog
        pLokalnaKarta.Sklad = lSklad

        If pPrepocitat Then
            Using prepocty As New PrepoctyOasis(CType(LokalneAppData, AplikaciaData), pLokalnaKarta.Uow)
                prepocty.PrepocetKatalogovDavka({lKatalog}, {pLokalnaKarta})
            End Using
        End If
    End Sub

    ''' <summary>
    ''' EAN kódy lokálneho katalógu podľa centrály: chýbajúce sa založia s Oid z centrály, existujúce sa aktualizujú,
    ''' lokálne, ktoré centrála nemá, sa zmažú.
    ''' </summary>
    Private Sub KatalogAktualizujPropertiesEAN(pLokalnyKatalog As tKatalog, pRemoteKatalog As tKatalog)
        Dim lLokalne As Dictionary(Of Guid, tEANKarty) = pLokalnyKatalog.EANy.Cast(Of tEANKarty).ToDictionary(Function(e) e.Oid)
        Dim lRemoteOids As New HashSet(Of Guid)

        For Each remoteEan As tEANKarty In pRemoteKatalog.EANy
            lRemoteOids.Add(remoteEan.Oid)
            Dim lokalnyEan As tEANKarty = Nothing
            If Not lLokalne.TryGetValue(remoteEan.Oid, lokalnyEan) Then
                lokalnyEan = New tEANKarty(pLokalnyKatalog.Uow)
                lokalnyEan.Oid = remoteEan.Oid
            End If
            lokalnyEan.Ean = remoteEan.Ean
            lokalnyEan.PopisEANu = remoteEan.PopisEANu
            lokalnyEan.Katalog = pLokalnyKatalog
        Next

        For Each lokalnyEan In lLokalne.Values
            If Not lRemoteOids.Contains(lokalnyEan.Oid) Then lokalnyEan.Delete()
        Next
    End Sub

    ''' <summary>
    ''' Merné jednotky (tMjPV) lokálneho katalógu, ktoré centrála pre katalóg už nemá, sa zmažú (záznamy jednotiek
    ''' aktualizuje AktualizaciaMJPV). S kontextom V3 sa použijú v ňom pripravené zoznamy, inak sa načítajú.
    ''' </summary>
    Private Sub KatalogAktualizujPropertiesMJPV(pLokalnyKatalog As tKatalog, pRemoteKatalog As tKatalog, Optional pKontextV3 As KontextAktualizacieKarietV3 = Nothing)
        Dim lLokalne As List(Of tMjPV) = Nothing
        Dim lRemoteOids As HashSet(Of Guid) = Nothing

        If pKontextV3 Is Nothing Then
            lLokalne = pLokalnyKatalog.VsetkyMJ.ToList()
            lRemoteOids = New HashSet(Of Guid)(pRemoteKatalog.VsetkyMJ.Select(Function(m) m.Oid))
        Else
            If Not pKontextV3.LokalneMJPV.TryGetValue(pLokalnyKatalog.Oid, lLokalne) Then Exit Sub
            If Not pKontextV3.RemoteMJPVOids.TryGetValue(pLokalnyKatalog.Oid, lRemoteOids) Then lRemoteOids = New HashSet(Of Guid)
        End If

        For Each lokalnaMJ In lLokalne
            If Not lokalnaMJ.IsDeleted AndAlso Not lRemoteOids.Contains(lokalnaMJ.Oid) Then lokalnaMJ.Delete()
        Next
    End Sub

End Class
