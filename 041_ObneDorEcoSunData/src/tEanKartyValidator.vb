' Validates tEANKarty cards: Init registers an EAN rule and a delete rule. The EAN rule rejects an
' empty code and a code that repeats another card of the same catalog, the catalog's own main EAN,
' the main EAN of any catalog found through the unit of work, or another card found there. It also
' checks that the catalog's main EAN is filled in. The whole EAN rule is skipped when the global
' PovolitDuplicityEAN setting is on.
Imports DevExpress.Utils
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class tEanKartyValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()

        ' Validacie modulu EanKarty
        ' - začiatok
        PridajPravidlo(New ValidaciaEan(), Me)
        PridajPravidlo(New ValidaciaDeleteKarta(), Me)
        ' - koniec
    End Sub

    Public Class ValidaciaDeleteKarta
        Inherits ValidaciaDelete

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim result As Boolean

            ' Defers entirely to the base delete rule and returns its result unchanged.
            result = MyBase.Validacia(BussinessObjekt)
            If result = False Then
                Return False
            End If

            Return True


        End Function

    End Class

    Public Class ValidaciaEan
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = NameOf(Data.tEANKarty.Ean)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            ' Only the severity has a default, so every failure branch sets its own Sprava.
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim result As Boolean = True
            Dim EanKarta As tEANKarty = DirectCast(BussinessObjekt, tEANKarty)

            'test1
            'Kontrola, či nie je zadefinovanie duplieitného EANu v asociacii
            If DirectCast(EanKarta.oAplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PovolitDuplicityEAN Then Return True

            ' Reached only when duplicates are not allowed globally; with PovolitDuplicityEAN on,
            ' even an empty Ean passes.
            If EanKarta.Ean.IsEmpty Then
                Sprava = "Ean nesmie byť prázdny"
                Return False
            End If

            ' Compares against the other cards of the same catalog, skipping this card by Oid.
            For Each nEanKarta As tEANKarty In EanKarta.Katalog.EANy
                If nEanKarta.Oid <> EanKarta.Oid AndAlso nEanKarta.Ean = EanKarta.Ean Then
                    Sprava = $"Duplicitný ďalší EAN ""{EanKarta.Ean}"""
                    Return False
                End If
            Next

            ' Unless Pelmevex is set, additional codes require the item's main EAN to be filled
            ' in.
            If EanKarta.Katalog.EAN.IsEmpty AndAlso Not EanKarta.oAplikaciaData.SpolocneAppData.Pelmevex Then
                Sprava = $"Hlavný EAN nemôže byť prázdny, ak sa použijú ďalšie EAN kódy"
                Return False
            End If

            ' A card equal to its catalog's own main EAN fails unless the card is being deleted.
            If EanKarta.Ean.Equals(EanKarta.Katalog.EAN) AndAlso Not EanKarta.IsDeleted Then
                Sprava = $"Duplicitný EAN ""{EanKarta.Ean}"" v ďalších kódoch (s hlavným EAN tohto katalógu)"
                Return False
            End If

            Dim eanKatalog As tKatalog = Nothing
            ' Finds any catalog whose main EAN equals this code, including the card's own catalog,
            ' whose case the previous check already handles.
            eanKatalog = EanKarta.Uow.FindObject(Of tKatalog)(
                                  CriteriaOperator.Parse($"{NameOf(tKatalog.EAN)} = ?", EanKarta.Ean))

            If eanKatalog IsNot Nothing AndAlso Not EanKarta?.IsDeleted Then
                Sprava = $"Duplicitný ďalší EAN ""{EanKarta.Ean}"" (v hlavnom EAN nájdené, katalóg: {eanKatalog.CisloNazov})"
                Return False
            End If

            Dim eanKartyDuplicit As tEANKarty

            ' Looks for another card with the same code, excluding this one by Oid; a match that
            ' is marked deleted is ignored.
            eanKartyDuplicit = EanKarta.Uow.FindObject(Of tEANKarty)(
                                            CriteriaOperator.Parse($"({NameOf(tEANKarty.Ean)} = ?) And ({NameOf(XPObjectObneDor.Oid)} <> ?)",
                                                                   EanKarta.Ean, EanKarta.Oid), False)
            If eanKartyDuplicit IsNot Nothing AndAlso Not eanKartyDuplicit.IsDeleted Then
                Sprava = $"Duplicitný ďalší EAN ""{EanKarta.Ean}"" (v ďalších EAN nájdené, katalóg: {eanKartyDuplicit.Katalog.CisloNazov})"
                Return False

            End If

            Return result
        End Function

    End Class

End Class
