' Validates the catalogue number of a tOrganizaciaRelacia record. Init registers a single rule,
' ValidaciaKatalogoveCislo. That rule's Validacia fails with a critical error and a message in
' Sprava when a duplicate catalogue number is found for the same Organizacia. It first checks
' records in the object's unit of work, when the Toth setting is on. It then runs the shared
' cross-catalogue check in tKatalogValidator.
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class tOrganizaciaRelaciaValidator
    Inherits ValidatorBase

#Region "Methods"
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaKatalogoveCislo, Me)
    End Sub
#End Region

#Region "Classes"
    Public Class ValidaciaKatalogoveCislo
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = NameOf(tOrganizaciaRelacia.KatalogoveCislo)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resets the error type on every run, so the rule always reports as Critical.
            NastavDefaultChybu()

            ' Implicit narrowing conversion; a business object of another type raises
            ' InvalidCastException here.
            Dim lOrganizacia As tOrganizaciaRelacia = BussinessObjekt

            '19.8.2024 (kontrola update na katalógové číslo) - v tomto projekte tam toto musí byť, inak to generuje duplicitné skladové karty
            If lOrganizacia.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Toth Then
                ' Matches records with the same catalogue number and Organizacia on a different
                ' Katalog, excluding the object itself by Oid.
                Dim lKartasRovnakymKOD As tOrganizaciaRelacia = lOrganizacia.Uow.FindObject(Of tOrganizaciaRelacia)(CriteriaOperator.Parse($"{NameOf(tOrganizaciaRelacia.Katalog)} <> ? and {NameOf(tOrganizaciaRelacia.KatalogoveCislo)} = ? and {NameOf(tOrganizaciaRelacia.Organizacia)} = ? and Oid <> ?",
                                                                                                                                                  lOrganizacia.Katalog, lOrganizacia.KatalogoveCislo, lOrganizacia.Organizacia, lOrganizacia))
                If lKartasRovnakymKOD IsNot Nothing Then
                    Sprava = String.Format("Na dodávateľa ""{0}"" už existuje katalógové číslo ""{1}"" (nájdené na katalógu: ""{2}"")",
                                           lOrganizacia.Organizacia.Nazov,
                                           lOrganizacia.KatalogoveCislo,
                                           lKartasRovnakymKOD.Katalog.CisloNazov)
                    Return False
                End If
            End If

            'overíme aj v ostatných katalógoch na rovnakého dodávateľa
            Dim lValue = tKatalogValidator.DuplicitaKatalogovehoCislaNapriecVsetkymiKatalogmi(lOrganizacia.AplikaciaDataEcoSun, lOrganizacia, Nothing)
            ' Item2 False marks a failed check and Item1 carries the message; a True result falls
            ' through to success.
            If lValue.Item2 = False Then
                Sprava = lValue.Item1
                Return lValue.Item2
            End If

            Return True
        End Function
    End Class
#End Region
End Class
