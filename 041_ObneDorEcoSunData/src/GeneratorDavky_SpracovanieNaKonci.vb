' Finishes a batch by merging journal documents that share type and number, and holds the state
' that the other parts of the class use. ZlucitDoklady moves lines into one surviving document per
' run of matching documents. AktualizujZdrojoveDokladyGen then repoints the source records, whose
' link is the member named by DennikDokladMember, to that survivor.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Partial Public MustInherit Class GeneratorDavky

    ''' <summary>
    ''' Holds the document count as text for the i/Pocet progress message; i is the loop counter of
    ''' GenerovanieUctovnejDavky.
    ''' </summary>
    Private pocet As String
    Private i As Integer = 0

    Private ZoznamOid As IQueryable(Of Guid)
    Protected ZdrojoveDoklady As XPCollectionSun

    ''' <summary>
    ''' DennikDokladPropertyName zoznamu ZdrojoveDoklady.
    ''' </summary>
    Protected DennikDokladMember As String

    Protected DennikDoklady As XPCollectionSun(Of tDennikDoklad)
    ' The postings the generators gather from all documents of a batch (financial and stock ones).
    Protected kontaciaHromadna As XPCollectionSun(Of tKontacia)
    Protected kontaciaSklHromadna As XPCollectionSun(Of tKontacia)

    Public CisloDokladu As Long
    Public Datum As Date


    ''' <summary>
    ''' Merges only when VytvorDennikDoklad has registered at least one document.
    ''' </summary>
    Protected Overridable Sub SpracovanieNaKonci()
        If DennikDoklady Is Nothing OrElse DennikDoklady.Count = 0 Then
            Exit Sub
        End If

        ZlucitDoklady()
    End Sub

    ''' <summary>
    ''' Only neighbouring documents merge. Each one is compared with the current target and becomes
    ''' the new target when its DruhDokladu object or CisloDokladu differs, so A1, A1, B2, A1 yields
    ''' A1 (two merged), B2 and A1.
    ''' </summary>
    Private Sub ZlucitDoklady()

        Dim ZmazaneDoklady As New XPCollection(Of tDennikDoklad)(uow, False)

        Dim dendok As tDennikDoklad
        dendok = DennikDoklady(0)

        Dim dendok_zmazat As tDennikDoklad = Nothing

        For I = 0 To DennikDoklady.Count - 1
            dendok_zmazat = DennikDoklady(I)
            If Not dendok_zmazat Is dendok And dendok_zmazat.DruhDokladu Is dendok.DruhDokladu And dendok_zmazat.CisloDokladu = dendok.CisloDokladu Then

                Using polozky As New XPCollectionSun(dendok_zmazat.Polozky)
                    For Each den As tDennik In polozky
                        den.DennikDoklad = dendok
                        dendok.Polozky.Add(den)
                    Next
                End Using

                ZmazaneDoklady.Add(dendok_zmazat)

                AktualizujZdrojoveDokladyGen(dendok_zmazat, dendok)

            Else
                dendok = dendok_zmazat
            End If
        Next

        dendok.Prepocet()
        dendok.PrecislujPolozky()
        ' The emptied documents are deleted together after the loop.
        uow.Delete(ZmazaneDoklady)

    End Sub

    ''' <summary>
    ''' Points the source records that referenced stary to novy. For tSaldoPol, tPohybMajetok and
    ''' tOdpisMesacnyMajetok sources the member is matched by Oid, otherwise by object. The new
    ''' value is an Oid for GeneratorDavkyUhrad subclasses and the two asset generators, and the
    ''' object otherwise.
    ''' </summary>
    Private Sub AktualizujZdrojoveDokladyGen(ByVal stary As tDennikDoklad, ByVal novy As tDennikDoklad)

        Dim criteria As CriteriaOperator

        If ZdrojoveDoklady.ObjectClassInfo.ClassType Is GetType(tSaldoPol) Or
           ZdrojoveDoklady.ObjectClassInfo.ClassType Is GetType(tPohybMajetok) Or
           ZdrojoveDoklady.ObjectClassInfo.ClassType Is GetType(tOdpisMesacnyMajetok) Then
            criteria = CriteriaOperator.Parse($"{DennikDokladMember}=?", stary.Oid)
        Else
            criteria = CriteriaOperator.Parse($"{DennikDokladMember}=?", stary)
        End If

        Using Generovane As New XPCollectionSun(ZdrojoveDoklady, criteria)

            For Each x As XPObjectObneDor In Generovane
                If Me.GetType.IsSubclassOf(GetType(GeneratorDavkyUhrad)) Or TypeOf (Me) Is GeneratorDavkyPohybyMajetok Or TypeOf (Me) Is GeneratorDavkyOdpisyMajetok Then
                    x.SetMemberValue(DennikDokladMember, novy.Oid)
                Else
                    x.SetMemberValue(DennikDokladMember, novy)
                End If
            Next

        End Using

    End Sub

End Class
