' Serves customer loyalty cards: it reads a card by number with its holder, credit and group
' discounts, and it creates a new card linked to a customer organization. Each public method opens
' its own unit of work over application data. That data comes from a data environment resolved
' from the constructor's id, and both are cached after first use. Reading a card also refreshes
' the global shop settings field, so that field is empty until GetCustomerCard has run.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Pam
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Public Class CustomerCardHelper
    ''' <summary>
    ''' Passed to ApiHelper.DatoveProstredie the first time dp is read; the result is then cached in
    ''' _dp.
    ''' </summary>
    Private DpId As String

    Friend GlobalShop As tNastaveniaShopGlobal

    Sub New(id As String)
        DpId = id
    End Sub

    Dim _aplikaciaData As AplikaciaDataEcosun

    ''' <summary>
    ''' Fetched from dp on first use and cached, so every unit of work this helper opens shares the
    ''' same application data.
    ''' </summary>
    Private ReadOnly Property AplikaciaData As AplikaciaDataEcosun
        Get
            If (_aplikaciaData Is Nothing) Then
                _aplikaciaData = dp.GetAplikaciaData()
            End If

            Return _aplikaciaData
        End Get
    End Property

    Dim _dp As DatoveProstredie

    Public ReadOnly Property dp As DatoveProstredie
        Get
            If _dp Is Nothing Then _dp = ApiHelper.DatoveProstredie(DpId)
            Return _dp
        End Get
    End Property

    Public Function GetCustomerCard(Cislo As String) As CustomerCard
        Dim res As CustomerCard = Nothing
        Using uow = New UnitOfWorkEcoSun(AplikaciaData)
            ' Kept in a Friend field so other code in the assembly can read the settings used for
            ' the last card read.
            GlobalShop = uow.AplikaciaData.Nastavenia.GlobalShop
            Try
                ' If the reload fails, the error is ignored and the settings values already loaded
                ' are used.
                GlobalShop.DeepReload()
            Catch ex As Exception
            End Try
            ' Card numbers must match exactly; if nothing matches, res stays Nothing and is
            ' returned as such.
            Dim ZakaznickaKarta = uow.Query(Of tZakaznickaKarta).Where(Function(x) x.Cislo = Cislo).FirstOrDefault

            If ZakaznickaKarta IsNot Nothing Then
                res = New CustomerCard With
                {
                    .CustomerCardNumber = ZakaznickaKarta.Cislo,
                    .Valid = Not ZakaznickaKarta.Neplatna,
                    .Credit = ZakaznickaKarta.Kredit,
                    .MaxPaymentRatio = GlobalShop.ZlavaZakaznickeKartyMaxPercUhrady,
                    .CustomerFirstName = OsobaOrganizaciaMeno(ZakaznickaKarta.Osoba, ZakaznickaKarta.Organizacia),
                    .CustomerLastName = OsobaOrganizaciaPriezvisko(ZakaznickaKarta.Osoba, ZakaznickaKarta.Organizacia),
                    .CreditBase = ZakaznickaKarta.KreditBezDPH,
                    .Name = ZakaznickaKarta.Popis
                }
                ' A missing type or group list gives Nothing, which the If treats as False, the
                ' same as a count of 0.
                If ZakaznickaKarta.Typ?.Skupiny?.Count Then
                    Dim dic = ZakaznickaKarta.Typ.Skupiny.Cast(Of tZakaznickaKartaTypSkupina).Select(
                        Function(x) New CustomerCardDiscount() With {
                            .Discount = x.Percento,
                            .DiscountType = x.Typ,
                            .ProductGroup = DajProductGroupe(uow, x.SkupinaOid)
                        }).ToList
                    ' Discounts stays unset rather than holding an empty list.
                    If dic.Count > 0 Then res.Discounts = dic
                End If
            End If
        End Using
        Return res
    End Function

    ''' <summary>
    ''' When both a person and an organization are given, the organization name wins.
    ''' </summary>
    Private Function OsobaOrganizaciaMeno(Osoba As tOsoba, Organizacia As tOrganizacia) As String
        Dim r As String = String.Empty
        If Osoba IsNot Nothing Then r = Osoba.Meno
        If Organizacia IsNot Nothing Then r = Organizacia.Nazov
        Return r
    End Function

    ''' <summary>
    ''' A person gives the surname and an organization gives its ICO; when both are set, the
    ''' organization wins.
    ''' </summary>
    Private Function OsobaOrganizaciaPriezvisko(Osoba As tOsoba, Organizacia As tOrganizacia) As String
        Dim r As String = String.Empty
        If Osoba IsNot Nothing Then r = Osoba.Priezvisko
        If Organizacia IsNot Nothing Then r = Organizacia.ICO
        Return r
    End Function

    ''' <summary>
    ''' Runs inside the caller's unit of work; an unknown Oid leaves that discount's ProductGroup as
    ''' Nothing.
    ''' </summary>
    Private Function DajProductGroupe(uow As UnitOfWorkEcoSun, Oid As Guid) As ProductGroup
        Dim res As ProductGroup = Nothing
        res = uow.Query(Of tKartaSkupina).Where(Function(x) x.Oid = Oid).Select(Function(x) New ProductGroup With
                                                {
                                                    .Code = x.Skupina,
                                                    .Name = x.Nazov,
                                                    .ProductGroupId = x.Oid
                                                }).FirstOrDefault
        Return res
    End Function

    ''' <summary>
    ''' Callers read ErrorCode on Item2 to tell the outcome; Item1 holds the card Oid on success and
    ''' also when the number already exists.
    ''' </summary>
    Public Function PostCustomerCard(c As CustomerCard) As Tuple(Of CustomerCardWriteResult, ErrorResult)
        Dim errorResult As ErrorResult = New ErrorResult()
        Dim customerCardWriteResult As CustomerCardWriteResult = New CustomerCardWriteResult()
        Dim tuple = New Tuple(Of CustomerCardWriteResult, ErrorResult)(customerCardWriteResult, errorResult)

        Using uow As New UnitOfWorkEcoSun(AplikaciaData)


            ' Checks run in order: number, then company, then duplicate. An early Return leaves
            ' Using without CommitChanges, so nothing is saved.
            If c.CustomerCardNumber.IsEmpty Then
                tuple.Item2.ErrorCode = eErrorCode.CustomerCardNumber
                tuple.Item2.ErrorMessage = "Číslo zákazníckej karty musí byť zadané!"
                Return tuple
            End If

            If c.Company Is Nothing Then
                tuple.Item2.ErrorCode = eErrorCode.CustomerCardCompany
                tuple.Item2.ErrorMessage = "Organizácia nie je vyplnená, alebo je nesprávne zapísaná!"
                Return tuple
            End If

            Dim Zak = uow.FindObject(Of tZakaznickaKarta)(CriteriaOperator.Parse("Cislo = ?", c.CustomerCardNumber))
            If Zak IsNot Nothing Then
                tuple.Item1.OasisCustomerCardId = Zak.Oid
                tuple.Item2.ErrorCode = eErrorCode.CustomerCardExists
                tuple.Item2.ErrorMessage = String.Format("Zákaznícka karta {0}, Oid={1} nebola zapísaná, pretože už existuje", c.CustomerCardNumber, Zak.Oid)
                Return tuple
            End If


            Dim Organizacia = CustomerHelper.VytvorAktualizujZakaznika(c.Company, uow, dp, Nothing, Nothing, tuple, Nothing, Nothing)
            If Organizacia Is Nothing Then
                tuple.Item2.ErrorCode = eErrorCode.CustomerCardCompany
                tuple.Item2.ErrorMessage = "Organizácia nie je vyplnená, alebo je nesprávne zapísaná!"
            End If

            Zak = New tZakaznickaKarta(uow)
            Zak.Oid = Guid.NewGuid
            Zak.Cislo = c.CustomerCardNumber
            Zak.Popis = c.Name
            ' A posted card starts flagged invalid, so reading it reports Valid = False.
            Zak.Neplatna = True
            Zak.Organizacia = Organizacia
            Zak.DatumVystavenia = Now
            ' With no filter or ordering, the card gets whichever type row comes first, or Nothing
            ' if none exist.
            Dim Typ As tZakaznickaKartaTyp = uow.Query(Of tZakaznickaKartaTyp)().Select(Function(x) x).FirstOrDefault()
            Zak.Typ = Typ

            tuple.Item1.OasisCustomerCardId = Zak.Oid

            ' The customer changes and the new card are saved together in this one commit.
            uow.CommitChanges()
        End Using

        Return tuple

    End Function

End Class
