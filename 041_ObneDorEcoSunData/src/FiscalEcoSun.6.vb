' Forwards cash-register operations to the backend object that TypDLL selects. The operations
' cover listing today's documents and daily closures, looking up one document, reporting and
' reading GPS location, asking whether the register is mobile, uploading AU data, and setting
' receipt header and footer text. They also cover building up tenders for a receipt or a
' multi-invoice payment. Every member except MozemNahratAU first checks OKObjekt and returns an
' empty or default result when it is false. Backend records are copied into this class's own item
' types, so callers never receive the backend's types.
Imports ObneDor.Fw.Data

Imports SFM = ObneDor.FiscalModul


Partial Public Class FiscalEcoSun
    Implements IDisposable


#Region "Funkcie pre dnesne doklady"
    ''' <summary>
    ''' Vráti zoznam dnešných dokladov (pokladnica)
    ''' </summary>
    Public Function VratDnesneDoklady() As List(Of DokladItem)

        ' The list is created before the OKObjekt check, so every path that returns gives the
        ' caller a list and never Nothing, even when the object is not ready or the backend has no
        ' documents.
        Dim ZoznamDokaldov As New List(Of DokladItem)

        ' Filled by KasoTaxIS.VratDnesneDoklady through its argument. It is read only after that
        ' call reports success, so staying Nothing on failure is never dereferenced.
        Dim ZoznamDokladovKasoTaxIS As List(Of SFM.KasoTaxIS.DokladItem) = Nothing

        If Not OKObjekt Then
            Return ZoznamDokaldov
        End If

        ' EFoxTcp, EFoxComm, BowaComm, EFoxEKasa, FiskalPro and Emulator have empty branches, so
        ' for them the method quietly returns the empty list. Only a TypDLL value outside every
        ' listed case reaches Case Else, which means a newly added backend type without its own
        ' Case line goes there.
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                ' When the backend reports failure, nothing is copied and the caller gets an empty
                ' list, which looks the same as a day with no documents.
                If KasoTaxIS.VratDnesneDoklady(ZoznamDokladovKasoTaxIS) Then
                    For Each Doklad In ZoznamDokladovKasoTaxIS
                        ' Oid is a new Guid on every call, so the same document gets a different
                        ' Oid each time this list is rebuilt and cannot be matched across calls by
                        ' Oid. Cislo, Datum, Suma, Typ, ID and Total are copied unchanged from the
                        ' backend record.
                        ZoznamDokaldov.Add(New DokladItem With
                            {
                                .Oid = Guid.NewGuid,
                                .Cislo = Doklad.Cislo,
                                .Datum = Doklad.Datum,
                                .Suma = Doklad.Suma,
                                .Typ = Doklad.Typ,
                                .ID = Doklad.ID,
                                .Total = Doklad.Total
                            })
                    Next
                End If
            Case eTypDLL.EFoxEKasa
            Case eTypDLL.FiskalPro
            Case eTypDLL.Emulator
            Case Else
                ThrowNewExceptionPreTentoTypPokladneNieJeTatoFunkciaPodporovana()
        End Select

        Return ZoznamDokaldov

    End Function

    ''' <summary>
    ''' Vráti info o určitom doklade (pokladnica)
    ''' </summary>
    Public Function VratDokladInfo(pDatum As Date, pCislo As Integer) As DokladItem

        ' Stays Nothing when the object is not ready or the backend returns nothing for pDatum and
        ' pCislo, so callers must test for Nothing before reading fields.
        Dim Doklad As DokladItem = Nothing

        If Not OKObjekt Then
            Return Doklad
        End If

        ' Unlike VratDnesneDoklady, only KasoTaxIS is listed here. Every other type, including
        ' those that get an empty list there, goes to Case Else.
        Select Case TypDLL
            Case eTypDLL.KasoTaxIS
                Dim DokladKasoTaxIS = KasoTaxIS.VratDokladInfo(pDatum, pCislo)
                ' A Nothing from the backend is passed on as Nothing rather than turned into an
                ' empty item.
                If Not DokladKasoTaxIS Is Nothing Then
                    ' Copied field by field exactly as in VratDnesneDoklady, again with a fresh
                    ' Oid. A single lookup and the matching list entry therefore carry different
                    ' Oids for the same document.
                    Doklad = New DokladItem With
                        {
                            .Oid = Guid.NewGuid,
                            .Cislo = DokladKasoTaxIS.Cislo,
                            .Datum = DokladKasoTaxIS.Datum,
                            .Suma = DokladKasoTaxIS.Suma,
                            .Typ = DokladKasoTaxIS.Typ,
                            .ID = DokladKasoTaxIS.ID,
                            .Total = DokladKasoTaxIS.Total
                        }
                End If
            Case Else
                ThrowNewExceptionPreTentoTypPokladneNieJeTatoFunkciaPodporovana()
        End Select

        Return Doklad

    End Function

#End Region


#Region "Funkcie pre denné uzávierky"
    ''' <summary>
    ''' Returns the backend's daily closures for the range pDatumOd to pDatumDo, mapped to
    ''' DennaUzavierkaItem. The dates are passed through unchecked, so how the range ends are
    ''' treated, and what a reversed range yields, depends on KasoTaxIS.VratDenneUzavierky. A
    ''' not-ready object or a type with an empty case gets an empty list.
    ''' </summary>
    Public Function VratDenneUzavierky(pDatumOd As Date, pDatumDo As Date) As List(Of DennaUzavierkaItem)

        Dim ZoznamDennychUzavierok As New List(Of DennaUzavierkaItem)

        ' Output of KasoTaxIS.VratDenneUzavierky, read only when that call returns True.
        Dim ZoznamDennychUzavierokKasoTaxIS As List(Of SFM.KasoTaxIS.DennaUzavierkaItem) = Nothing

        If Not OKObjekt Then
            Return ZoznamDennychUzavierok
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                ' The output list is the first argument, ahead of the dates. A False result leaves
                ' the wrapper's list empty, indistinguishable from a period with no closures.
                If KasoTaxIS.VratDenneUzavierky(ZoznamDennychUzavierokKasoTaxIS, pDatumOd, pDatumDo) Then
                    For Each Uzavierka In ZoznamDennychUzavierokKasoTaxIS
                        ' Counts (Pocet*), sums (Suma*), the opening and closing balances, and the
                        ' block and document ranges are all copied unchanged. Only Oid is new,
                        ' generated on each call.
                        ZoznamDennychUzavierok.Add(New DennaUzavierkaItem With
                            {
                                .Oid = Guid.NewGuid,
                                .Datum = Uzavierka.Datum,
                                .DatumVytvorenia = Uzavierka.DatumVytvorenia,
                                .BlokStart = Uzavierka.BlokStart,
                                .BlokKoniec = Uzavierka.BlokKoniec,
                                .ZostatokPociatocny = Uzavierka.ZostatokPociatocny,
                                .ZostatokKoncovy = Uzavierka.ZostatokKoncovy,
                                .PocetPD = Uzavierka.PocetPD,
                                .PocetUF = Uzavierka.PocetUF,
                                .PocetVK = Uzavierka.PocetVK,
                                .PocetVY = Uzavierka.PocetVY,
                                .SumaPD = Uzavierka.SumaPD,
                                .SumaUF = Uzavierka.SumaUF,
                                .SumaVK = Uzavierka.SumaVK,
                                .SumaVY = Uzavierka.SumaVY,
                                .DokladStart = Uzavierka.DokladStart,
                                .DokladKoniec = Uzavierka.DokladKoniec
                            })
                    Next
                End If
            Case eTypDLL.EFoxEKasa
            Case eTypDLL.FiskalPro
            Case eTypDLL.Emulator
            Case Else
                ThrowNewExceptionPreTentoTypPokladneNieJeTatoFunkciaPodporovana()
        End Select

        Return ZoznamDennychUzavierok

    End Function

#End Region


#Region "Funkcie pre GPS"
''' <summary>
''' Passes the location report unchanged to KasoTaxIS and returns its result. There is no Case Else,
''' so every other type, listed or not, leaves the Select without a Return and the function yields
''' False, the Boolean default, exactly as for a not-ready object.
''' </summary>
Public Function HlaseniePolohy(pTyp As Integer,
                               pAdresaUlica As String, pAdresaSupisne As String, pAdresaOrientacne As String, pAdresaMesto As String, pAdresaPSC As String,
                               pGpsLatitude As Single, pGpsLongitude As Single,
                               pEc As String) As Boolean
    If Not OKObjekt Then
        Return False
    End If

    Select Case TypDLL
        Case eTypDLL.EFoxTcp
        Case eTypDLL.EFoxComm
        Case eTypDLL.BowaComm
        Case eTypDLL.KasoTaxIS
            Return KasoTaxIS.HlaseniePolohy(pTyp, pAdresaUlica, pAdresaSupisne, pAdresaOrientacne, pAdresaMesto, pAdresaPSC, pGpsLatitude, pGpsLongitude, pEc)
        Case eTypDLL.EFoxEKasa
        Case eTypDLL.FiskalPro
        Case eTypDLL.Emulator
    End Select

End Function

''' <summary>
''' Reads the last reported location into the ByRef arguments through KasoTaxIS. For a not-ready
''' object or any other type the arguments keep the values the caller passed in and the result is
''' False, so check the return value before using them.
''' </summary>
Public Function PoslednaPoloha(ByRef pTyp As Integer,
                               ByRef pAdresaUlica As String, ByRef pAdresaSupisne As String, ByRef pAdresaOrientacne As String, ByRef pAdresaMesto As String, ByRef pAdresaPSC As String,
                               ByRef pGpsLatitude As Single, ByRef pGpsLongitude As Single,
                               ByRef pEc As String) As Boolean
    If Not OKObjekt Then
        Return False
    End If

    Select Case TypDLL
        Case eTypDLL.EFoxTcp
        Case eTypDLL.EFoxComm
        Case eTypDLL.BowaComm
        Case eTypDLL.KasoTaxIS
            Return KasoTaxIS.PoslednaPoloha(pTyp, pAdresaUlica, pAdresaSupisne, pAdresaOrientacne, pAdresaMesto, pAdresaPSC, pGpsLatitude, pGpsLongitude, pEc)
        Case eTypDLL.EFoxEKasa
        Case eTypDLL.FiskalPro
        Case eTypDLL.Emulator
    End Select

End Function

''' <summary>
''' Same dispatch as PoslednaPoloha, but the backend fills a type string and a text instead of
''' separate fields. Other types leave both arguments untouched and return False.
''' </summary>
Public Function PoslednaPolohaString(ByRef pTyp As String, ByRef pText As String) As Boolean
    If Not OKObjekt Then
        Return False
    End If

    Select Case TypDLL
        Case eTypDLL.EFoxTcp
        Case eTypDLL.EFoxComm
        Case eTypDLL.BowaComm
        Case eTypDLL.KasoTaxIS
            Return KasoTaxIS.PoslednaPolohaString(pTyp, pText)
        Case eTypDLL.EFoxEKasa
        Case eTypDLL.FiskalPro
        Case eTypDLL.Emulator
    End Select
End Function

#End Region


#Region "Funkcie pre rozlíšovanie stolovej a prenosnej pokladnice"
    ''' <summary>
    ''' Only KasoTaxIS, FiskalPro and Emulator are asked. The EFox and Bowa types, unlisted types
    ''' and a not-ready object all fall to the Boolean default False, so they are treated as desk
    ''' registers.
    ''' </summary>
    Public Function Mobilna() As Boolean
        If Not OKObjekt Then
            Return False
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.Mobilna
            Case eTypDLL.EFoxEKasa
            Case eTypDLL.FiskalPro
                Return FiskalPro.Mobilna
            Case eTypDLL.Emulator
                Return Emulator.Mobilna
        End Select
    End Function
#End Region


#Region "Funkcie pre Nahrávanie Autoodtlačkov"

    ''' <summary>
    ''' Lets a caller learn, before calling NahrajAU, whether AU upload is available, with a message
    ''' for the user when it is not. It checks only TypDLL and not OKObjekt, so it can answer True
    ''' while NahrajAU would still return False for a not-ready object.
    ''' </summary>
    Public Function MozemNahratAU() As (Povolene As Boolean, Hlaska As String)

        ' When allowed, Hlaska is String.Empty, so callers should decide on Povolene and not on
        ' whether a message is present.
        If TypDLL = eTypDLL.KasoTaxIS Then
            Return (True, String.Empty)
        End If

        ' The message describes TypFiscal through EnumHelper.GetDescription rather than TypDLL, so
        ' the text shows whatever description that enum value carries.
        Return (False, $"Pre typ pokladne {EnumHelper.GetDescription(TypFiscal)} nie je táto funkcia podporovaná")

    End Function

    ''' <summary>
    ''' Uploads the XML at pCestaXML with pHeslo through KasoTaxIS and returns its result. Any other
    ''' type goes to Case Else, which matches the rule MozemNahratAU reports in advance.
    ''' </summary>
    Public Function NahrajAU(pCestaXML As String, pHeslo As String) As Boolean
        If Not OKObjekt Then
            Return False
        End If

        Select Case TypDLL
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.NahrajAU(pCestaXML, pHeslo)
            Case Else
                ThrowNewExceptionPreTentoTypPokladneNieJeTatoFunkciaPodporovana()
        End Select

    End Function

    ''' <summary>
    ''' Asks KasoTaxIS to set its receipt header text. The Sub takes no arguments, so the text comes
    ''' from the backend's own state. Every other type does nothing and raises nothing.
    ''' </summary>
    Public Sub NastavParagonTextHlavicka()
        If Not OKObjekt Then
            Return
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                KasoTaxIS.NastavParagonTextHlavicka()
            Case eTypDLL.EFoxEKasa
            Case eTypDLL.FiskalPro
            Case eTypDLL.Emulator
        End Select
    End Sub

    ''' <summary>
    ''' Footer counterpart of NastavParagonTextHlavicka, with the same silent no-op for other types.
    ''' </summary>
    Public Sub NastavParagonTextPaticka()
        If Not OKObjekt Then
            Return
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                KasoTaxIS.NastavParagonTextPaticka()
            Case eTypDLL.EFoxEKasa
            Case eTypDLL.FiskalPro
            Case eTypDLL.Emulator
        End Select

    End Sub

#End Region


#Region "Funkcie pre Paragon Platidlá"
    ''' <summary>
    ''' Adds a cash tender of Ciastka to the receipt held by the backend. Ciastka is forwarded
    ''' without any check, so zero or negative amounts reach the backend as given. This class keeps
    ''' no tender state of its own: ParagonPlatidlaCelkom, Zostava, Vydat and Pouzite read the same
    ''' backend object. EFoxTcp, EFoxComm, BowaComm and a not-ready object return False.
    ''' </summary>
    Public Function ParagonPlatidlaPridatHotovost(Ciastka As Decimal) As Boolean

        If Not OKObjekt Then
            Return False
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.Paragon_PlatidlaPridatHotovost(Ciastka)

            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.Paragon_PlatidlaPridatHotovost(Ciastka)

            Case eTypDLL.FiskalPro
                Return FiskalPro.Paragon_PlatidlaPridatHotovost(Ciastka)

            Case eTypDLL.Emulator
                Return Emulator.Paragon_PlatidlaPridatHotovost(Ciastka)

        End Select

    End Function

    ''' <summary>
    ''' Card tender, with the same four backends and the same False cases as
    ''' ParagonPlatidlaPridatHotovost.
    ''' </summary>
    Public Function ParagonPlatidlaPridatKarta(Ciastka As Decimal) As Boolean

        If Not OKObjekt Then
            Return False
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.Paragon_PlatidlaPridatKarta(Ciastka)

            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.Paragon_PlatidlaPridatKarta(Ciastka)

            Case eTypDLL.FiskalPro
                Return FiskalPro.Paragon_PlatidlaPridatKarta(Ciastka)

            Case eTypDLL.Emulator
                Return Emulator.Paragon_PlatidlaPridatKarta(Ciastka)

        End Select

    End Function

    ''' <summary>
    ''' GastroListok tender, dispatched the same way as the cash and card tenders.
    ''' </summary>
    Public Function ParagonPlatidlaPridatGastroListok(Ciastka As Decimal) As Boolean

        If Not OKObjekt Then
            Return False
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.Paragon_PlatidlaPridatGastroListok(Ciastka)

            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.Paragon_PlatidlaPridatGastroListok(Ciastka)

            Case eTypDLL.FiskalPro
                Return FiskalPro.Paragon_PlatidlaPridatGastroListok(Ciastka)

            Case eTypDLL.Emulator
                Return Emulator.Paragon_PlatidlaPridatGastroListok(Ciastka)

        End Select

    End Function

    ''' <summary>
    ''' Poukazka tender, dispatched the same way as the other tenders.
    ''' </summary>
    Public Function ParagonPlatidlaPridatPoukazka(Ciastka As Decimal) As Boolean

        If Not OKObjekt Then
            Return False
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.Paragon_PlatidlaPridatPoukazka(Ciastka)

            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.Paragon_PlatidlaPridatPoukazka(Ciastka)

            Case eTypDLL.FiskalPro
                Return FiskalPro.Paragon_PlatidlaPridatPoukazka(Ciastka)

            Case eTypDLL.Emulator
                Return Emulator.Paragon_PlatidlaPridatPoukazka(Ciastka)

        End Select

    End Function

    ''' <summary>
    ''' Kupon tender, dispatched the same way as the other tenders.
    ''' </summary>
    Public Function ParagonPlatidlaPridatKupon(Ciastka As Decimal) As Boolean

        If Not OKObjekt Then
            Return False
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.Paragon_PlatidlaPridatKupon(Ciastka)

            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.Paragon_PlatidlaPridatKupon(Ciastka)

            Case eTypDLL.FiskalPro
                Return FiskalPro.Paragon_PlatidlaPridatKupon(Ciastka)

            Case eTypDLL.Emulator
                Return Emulator.Paragon_PlatidlaPridatKupon(Ciastka)

        End Select

    End Function

    ''' <summary>
    ''' Same dispatch as the other tenders, except that the FiskalPro method is named
    ''' Paragon_PlatidlaPridatQR rather than Paragon_PlatidlaPridatQrKod. That name must be kept
    ''' when this branch is edited.
    ''' </summary>
    Public Function ParagonPlatidlaPridatQrKod(Ciastka As Decimal) As Boolean

        If Not OKObjekt Then
            Return False
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.Paragon_PlatidlaPridatQrKod(Ciastka)

            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.Paragon_PlatidlaPridatQrKod(Ciastka)

            Case eTypDLL.FiskalPro
                Return FiskalPro.Paragon_PlatidlaPridatQR(Ciastka)

            Case eTypDLL.Emulator
                Return Emulator.Paragon_PlatidlaPridatQrKod(Ciastka)

        End Select

    End Function

    ''' <summary>
    ''' Vydavok is forwarded like the tenders above, with Ciastka passed through unchanged and no
    ''' sign or range check here.
    ''' </summary>
    Public Function ParagonPlatidlaPridatVydavok(Ciastka As Decimal) As Boolean

        If Not OKObjekt Then
            Return False
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.Paragon_PlatidlaPridatVydavok(Ciastka)

            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.Paragon_PlatidlaPridatVydavok(Ciastka)

            Case eTypDLL.FiskalPro
                Return FiskalPro.Paragon_PlatidlaPridatVydavok(Ciastka)

            Case eTypDLL.Emulator
                Return Emulator.Paragon_PlatidlaPridatVydavok(Ciastka)

        End Select

    End Function

    ''' <summary>
    ''' Reads the tender total from the backend. Return Nothing in a Decimal function yields 0, and
    ''' the EFox and Bowa types also fall out of the Select to 0. A 0 here therefore cannot be told
    ''' from a real zero total; check OKObjekt and TypDLL when the difference matters.
    ''' </summary>
    Public Function ParagonPlatidlaCelkom() As Decimal

        If Not OKObjekt Then
            Return Nothing
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.Paragon_PlatidlaCelkom

            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.Paragon_PlatidlaCelkom

            Case eTypDLL.FiskalPro
                Return FiskalPro.Paragon_PlatidlaCelkom

            Case eTypDLL.Emulator
                Return Emulator.Paragon_PlatidlaCelkom

        End Select

    End Function

    ''' <summary>
    ''' Rounding value from the backend, with the same 0 result for a not-ready object or an EFox or
    ''' Bowa type.
    ''' </summary>
    Public Function ParagonPlatidlaZaokruhlenie() As Decimal

        If Not OKObjekt Then
            Return Nothing
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.Paragon_PlatidlaZaokruhlenie

            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.Paragon_PlatidlaZaokruhlenie

            Case eTypDLL.FiskalPro
                Return FiskalPro.Paragon_PlatidlaZaokruhlenie

            Case eTypDLL.Emulator
                Return Emulator.Paragon_PlatidlaZaokruhlenie

        End Select

    End Function

    ''' <summary>
    ''' Zostava value from the backend. A 0 from a not-ready object or an unsupported type looks the
    ''' same as a genuine 0, so code that acts on 0 should first make sure the type is supported.
    ''' </summary>
    Public Function ParagonPlatidlaZostava() As Decimal

        If Not OKObjekt Then
            Return Nothing
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.Paragon_PlatidlaZostava

            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.Paragon_PlatidlaZostava

            Case eTypDLL.FiskalPro
                Return FiskalPro.Paragon_PlatidlaZostava

            Case eTypDLL.Emulator
                Return Emulator.Paragon_PlatidlaZostava

        End Select

    End Function

    ''' <summary>
    ''' Vydat value from the backend, with the same 0 default as the other readings.
    ''' </summary>
    Public Function ParagonPlatidlaVydat() As Decimal

        If Not OKObjekt Then
            Return Nothing
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.Paragon_PlatidlaVydat

            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.Paragon_PlatidlaVydat

            Case eTypDLL.FiskalPro
                Return FiskalPro.Paragon_PlatidlaVydat

            Case eTypDLL.Emulator
                Return Emulator.Paragon_PlatidlaVydat

        End Select

    End Function

    ''' <summary>
    ''' Passes Celkom to the backend's initialisation, and the Pridat calls and the Celkom, Zostava
    ''' and Vydat readings then work against that backend state. Not-ready objects and the EFox and
    ''' Bowa types skip it silently, so no error tells the caller that initialisation did not
    ''' happen.
    ''' </summary>
    Public Sub ParagonPlatidlaInicializacia(Celkom As Decimal)

        If Not OKObjekt Then
            Return
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                KasoTaxIS.Paragon_PlatidlaInicializacia(Celkom)

            Case eTypDLL.EFoxEKasa
                EFoxEKasa.Paragon_PlatidlaInicializacia(Celkom)

            Case eTypDLL.FiskalPro
                FiskalPro.Paragon_PlatidlaInicializacia(Celkom)

            Case eTypDLL.Emulator
                Emulator.Paragon_PlatidlaInicializacia(Celkom)

        End Select

    End Sub

    ''' <summary>
    ''' Clears the backend's tender state. Like ParagonPlatidlaInicializacia, it is a silent no-op
    ''' for not-ready objects and the EFox and Bowa types.
    ''' </summary>
    Public Sub ParagonPlatidlaReset()

        If Not OKObjekt Then
            Return
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                KasoTaxIS.Paragon_PlatidlaReset()

            Case eTypDLL.EFoxEKasa
                EFoxEKasa.Paragon_PlatidlaReset()

            Case eTypDLL.FiskalPro
                FiskalPro.Paragon_PlatidlaReset()

            Case eTypDLL.Emulator
                Emulator.Paragon_PlatidlaReset()

        End Select

    End Sub

    ''' <summary>
    ''' Returns the backend's Paragon_PlatidlaPouzite flag. False covers both a backend answer of
    ''' False and a not-ready or unsupported register, so the two cannot be told apart from the
    ''' result alone.
    ''' </summary>
    Public Function ParagonPlatidlaPouzite() As Boolean

        If Not OKObjekt Then
            Return False
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.Paragon_PlatidlaPouzite

            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.Paragon_PlatidlaPouzite

            Case eTypDLL.FiskalPro
                Return FiskalPro.Paragon_PlatidlaPouzite

            Case eTypDLL.Emulator
                Return Emulator.Paragon_PlatidlaPouzite

        End Select

    End Function
#End Region


#Region "Funkcie pre Paragon Platidlá Uhrada Faktury Multi"
    ''' <summary>
    ''' Multi-invoice payment counterpart of ParagonPlatidlaPridatHotovost. It forwards to each
    ''' backend's ParagonUhradaFaMulti_ method instead of the Paragon_ one, with the same four
    ''' backends and the same False cases.
    ''' </summary>
    Public Function ParagonUhradaFaMultiPlatidlaPridatHotovost(Ciastka As Decimal) As Boolean

        If Not OKObjekt Then
            Return False
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.ParagonUhradaFaMulti_PlatidlaPridatHotovost(Ciastka)

            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.ParagonUhradaFaMulti_PlatidlaPridatHotovost(Ciastka)

            Case eTypDLL.FiskalPro
                Return FiskalPro.ParagonUhradaFaMulti_PlatidlaPridatHotovost(Ciastka)

            Case eTypDLL.Emulator
                Return Emulator.ParagonUhradaFaMulti_PlatidlaPridatHotovost(Ciastka)

        End Select

    End Function

    ''' <summary>
    ''' Card tender for the multi-invoice payment, dispatched like
    ''' ParagonUhradaFaMultiPlatidlaPridatHotovost.
    ''' </summary>
    Public Function ParagonUhradaFaMultiPlatidlaPridatKarta(Ciastka As Decimal) As Boolean

        If Not OKObjekt Then
            Return False
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.ParagonUhradaFaMulti_PlatidlaPridatKarta(Ciastka)

            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.ParagonUhradaFaMulti_PlatidlaPridatKarta(Ciastka)

            Case eTypDLL.FiskalPro
                Return FiskalPro.ParagonUhradaFaMulti_PlatidlaPridatKarta(Ciastka)

            Case eTypDLL.Emulator
                Return Emulator.ParagonUhradaFaMulti_PlatidlaPridatKarta(Ciastka)

        End Select

    End Function

    ''' <summary>
    ''' GastroListok tender for the multi-invoice payment, with the same dispatch and False cases.
    ''' </summary>
    Public Function ParagonUhradaFaMultiPlatidlaPridatGastroListok(Ciastka As Decimal) As Boolean

        If Not OKObjekt Then
            Return False
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.ParagonUhradaFaMulti_PlatidlaPridatGastroListok(Ciastka)

            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.ParagonUhradaFaMulti_PlatidlaPridatGastroListok(Ciastka)

            Case eTypDLL.FiskalPro
                Return FiskalPro.ParagonUhradaFaMulti_PlatidlaPridatGastroListok(Ciastka)

            Case eTypDLL.Emulator
                Return Emulator.ParagonUhradaFaMulti_PlatidlaPridatGastroListok(Ciastka)

        End Select

    End Function

    ''' <summary>
    ''' Poukazka tender for the multi-invoice payment, with the same dispatch and False cases.
    ''' </summary>
    Public Function ParagonUhradaFaMultiPlatidlaPridatPoukazka(Ciastka As Decimal) As Boolean

        If Not OKObjekt Then
            Return False
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.ParagonUhradaFaMulti_PlatidlaPridatPoukazka(Ciastka)

            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.ParagonUhradaFaMulti_PlatidlaPridatPoukazka(Ciastka)

            Case eTypDLL.FiskalPro
                Return FiskalPro.ParagonUhradaFaMulti_PlatidlaPridatPoukazka(Ciastka)

            Case eTypDLL.Emulator
                Return Emulator.ParagonUhradaFaMulti_PlatidlaPridatPoukazka(Ciastka)

        End Select

    End Function

    ''' <summary>
    ''' Kupon tender for the multi-invoice payment. This region has no QR, Vydavok, total or reset
    ''' wrapper of its own.
    ''' </summary>
    Public Function ParagonUhradaFaMultiPlatidlaPridatKupon(Ciastka As Decimal) As Boolean

        If Not OKObjekt Then
            Return False
        End If

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
            Case eTypDLL.EFoxComm
            Case eTypDLL.BowaComm
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.ParagonUhradaFaMulti_PlatidlaPridatKupon(Ciastka)

            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.ParagonUhradaFaMulti_PlatidlaPridatKupon(Ciastka)

            Case eTypDLL.FiskalPro
                Return FiskalPro.ParagonUhradaFaMulti_PlatidlaPridatKupon(Ciastka)

            Case eTypDLL.Emulator
                Return Emulator.ParagonUhradaFaMulti_PlatidlaPridatKupon(Ciastka)

        End Select

    End Function
#End Region

End Class
