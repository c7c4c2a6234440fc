' Repairs variant data on catalog records and counts the changes. Spust runs the repairs selected
' by eTypOpravy and collects error messages in its ByRef text. It returns True only when that text
' is empty after trimming. The Vysledok indexer then formats the counters the repairs left in the
' fields. The card repair walks the matching catalogs in its own unit of work, commits after each
' one and raises Zaciatok, Priebeh and Koniec in that order.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class OpravaVarianty
    Private ReadOnly ADE As AplikaciaDataEcosun
    ''' <summary>
    ''' Filled by the repair runs and read by Vysledok, so read Vysledok after Spust.
    ''' </summary>
    Private PocetKatalogVariantyBezRodicov As Integer
    Private PocetKartaVariantRodicPriradene As Integer
    Private PocetKartaVariantRodicNove As Integer

    Public Enum eTypOpravy
        Nedefinovana = 0
        Vsetko = 1
        Katalog_VariantyBezRodicov = 2
        Karta_VariantyBezPlatnychRodicov = 3
    End Enum

    Public Event Zaciatok(pNadpis As String, pCelkom As Integer)
    Public Event Koniec()
    Public Event Priebeh(pText As String, pAktualny As Integer)

    Public Sub New(pADE As AplikaciaDataEcosun)
        Me.ADE = pADE
    End Sub

    ''' <summary>
    ''' Nedefinovana matches no case, so nothing runs and the result is True. With Vsetko, the
    ''' second repair runs even if the first one wrote an error.
    ''' </summary>
    Public Function Spust(ByVal pTypOpravy As eTypOpravy, ByRef pChyba As String) As Boolean

        pChyba = String.Empty
        Select Case pTypOpravy
            Case eTypOpravy.Vsetko
                Spust_Katalog_VariantyBezRodicov(pChyba)
                Spust_Karta_VariantRodic(pChyba)

            Case eTypOpravy.Katalog_VariantyBezRodicov
                Spust_Katalog_VariantyBezRodicov(pChyba)

            Case eTypOpravy.Karta_VariantyBezPlatnychRodicov
                Spust_Karta_VariantRodic(pChyba)
        End Select
        ' WriteLine leaves CR/LF characters around the messages, and trimming them keeps a run
        ' without messages counted as a success.
        pChyba = pChyba.Trim(vbCrLf.ToCharArray)
        Return pChyba.IsEmpty
    End Function

    ''' <summary>
    ''' The literal zeros are passed as temporaries, so any counts reported back are dropped, and
    ''' nothing is committed here.
    ''' </summary>
    Public Sub SpustKatalog(pKatalog As tKatalog)
        pKatalog.Spust_Karta_VariantRodic_Core(0, 0)
    End Sub

    ''' <summary>
    ''' For Nedefinovana no line is written, so the result is an empty string.
    ''' </summary>
    Default Public ReadOnly Property Vysledok(pTypOpravy As eTypOpravy) As String
        Get
            Dim vysledokText As String = String.Empty

            Select Case pTypOpravy
                Case eTypOpravy.Vsetko
                    vysledokText.WriteLine($"Katalóg, počet vymazaných variantov bez rodičov: {PocetKatalogVariantyBezRodicov}.")
                    vysledokText.WriteLine($"Karty, počet priradených variant rodičov: {PocetKartaVariantRodicPriradene}.")
                    vysledokText.WriteLine($"Karty, počet nových variant rodičov: {PocetKartaVariantRodicNove}.")

                Case eTypOpravy.Katalog_VariantyBezRodicov
                    vysledokText.WriteLine($"Katalóg, počet vymazaných variantov bez rodičov: {PocetKatalogVariantyBezRodicov}.")

                Case eTypOpravy.Karta_VariantyBezPlatnychRodicov
                    vysledokText.WriteLine($"Karty, počet priradených variant rodičov: {PocetKartaVariantRodicPriradene}.")
                    vysledokText.WriteLine($"Karty, počet nových variant rodičov: {PocetKartaVariantRodicNove}.")

            End Select

            Return vysledokText
        End Get
    End Property

    Private Sub Spust_Karta_VariantRodic(ByRef pChyba As String)
        Dim UnitOfWork As New UnitOfWorkEcoSun(ADE)
        Dim Katalog As tKatalog
        Dim PocetVsetkychVeci As Integer
        Dim Aktualny As Integer

        Me.PocetKartaVariantRodicNove = 0
        Me.PocetKartaVariantRodicPriradene = 0

        ' OIDs are collected first, and each catalog is loaded separately inside the loop.
        Dim OIDKatalogy As List(Of Guid) = (From k In New XPQuery(Of tKatalog)(UnitOfWork)
                                            Where k.VariantTyp = 20
                                            Select k.Oid).ToList

        PocetVsetkychVeci = OIDKatalogy.Count
        RaiseEvent Zaciatok("Karty s chybnými variant rodičmi", PocetVsetkychVeci)

        For Each pkItemOidKatalog As Guid In OIDKatalogy
            Aktualny += 1

            Katalog = UnitOfWork.FindObjectByOid(Of tKatalog)(pkItemOidKatalog, False)
            ' A catalog that can no longer be found is skipped without a progress event, but it
            ' still advances Aktualny.
            If Katalog Is Nothing Then
                Continue For
            End If

            RaiseEvent Priebeh($"{Aktualny}/{PocetVsetkychVeci}: {Katalog.CisloNazov}", Aktualny)
            With Katalog
                Dim PocetNove As Integer
                Dim PocetPriradene As Integer

                .Spust_Karta_VariantRodic_Core(PocetPriradene, PocetNove)

                ' The values are assigned, not added, so after the loop the fields hold what the
                ' last processed catalog reported.
                Me.PocetKartaVariantRodicNove = PocetNove
                Me.PocetKartaVariantRodicPriradene = PocetPriradene

                ' Committing per catalog keeps earlier repairs saved. The first failed commit
                ' records its message and ends the loop, and Koniec is still raised.
                Try : UnitOfWork.CommitChanges()
                Catch ex As Exception : pChyba.WriteLine(ex.Message) : Exit For : End Try
            End With
        Next

        RaiseEvent Koniec()
    End Sub

End Class
