Imports DevExpress.Xpo

Partial Public Class OpravaVarianty

    ''' <summary>
    ''' s13g021c: the catalogue repair Spust names. Deletes the catalogue variants whose parent
    ''' (VariantRodic) is missing or deleted, and counts them in PocetKatalogVariantyBezRodicov, which
    ''' Vysledok reports as "počet vymazaných variantov bez rodičov". Built like Spust_Karta_VariantRodic:
    ''' Oids first, then one catalogue at a time with a commit each; the first failed commit stops the loop.
    ''' </summary>
    Private Sub Spust_Katalog_VariantyBezRodicov(ByRef pChyba As String)
        Dim UnitOfWork As New UnitOfWorkEcoSun(ADE)
        Dim Aktualny As Integer

        Me.PocetKatalogVariantyBezRodicov = 0

        Dim OIDKatalogy As List(Of Guid) = (From k In New XPQuery(Of tKatalog)(UnitOfWork)
                                            Where k.VariantTyp = tKatalog.eVariantTyp.Variant AndAlso
                                                  (k.VariantRodic Is Nothing OrElse k.VariantRodic.IsDeleted)
                                            Select k.Oid).ToList

        Dim PocetVsetkychVeci As Integer = OIDKatalogy.Count
        RaiseEvent Zaciatok("Katalóg, varianty bez rodičov", PocetVsetkychVeci)

        For Each pkItemOidKatalog As Guid In OIDKatalogy
            Aktualny += 1
            Dim Katalog As tKatalog = UnitOfWork.FindObjectByOid(Of tKatalog)(pkItemOidKatalog, False)
            If Katalog Is Nothing Then Continue For

            RaiseEvent Priebeh($"{Aktualny}/{PocetVsetkychVeci}: {Katalog.CisloNazov}", Aktualny)
            Katalog.Delete()
            Try
                UnitOfWork.CommitChanges()
                Me.PocetKatalogVariantyBezRodicov += 1
            Catch ex As Exception
                pChyba.WriteLine(ex.Message) : Exit For
            End Try
        Next

        RaiseEvent Koniec()
    End Sub

End Class
