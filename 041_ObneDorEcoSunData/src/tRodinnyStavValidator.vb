' Validates tRodinnyStav records with one rule on RodinnyStavKod: the code must be non-empty and
' must not be used by another record. The message and error type depend on which check fails.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Public Class tRodinnyStavValidator
    Inherits ValidatorBase


    Public Overrides Sub Init()
        'Nastavenie INI sekcie
        MyBase.Init()

        'Nastavenie pravidiel
        MyBase.PridajPravidlo(New ValidaciaKod, Me)

    End Sub


    Public Class ValidaciaKod
        Inherits ValidacnePravidlo


        Public Sub New()
            ' The property path comes from the Fields helper of tRodinnyStav, not a literal
            ' string.
            Me.PropertyName = tRodinnyStav.Fields.RodinnyStavKod.PropertyName
        End Sub

        ''' <summary>
        ''' Nastavenie Default hodnoty chyby
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            ' The default is the empty-code error, the first case Validacia checks.
            Sprava = My.Resources.Kód_nesmie_byť_prázdny
            TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            ' Resetting at the start of each call keeps a duplicate message from an earlier run
            ' from carrying over to an empty-code failure.
            NastavDefaultChybu()

            Dim oBj As tRodinnyStav
            oBj = CType(BussinessObjekt, tRodinnyStav)

            If String.IsNullOrEmpty(oBj.RodinnyStavKod) Then
                Return False
            End If

            'overenie duplicity zaznamov
            If BussinessObjekt.ValidaciaDuplicityStlpca(tRodinnyStav.Fields.RodinnyStavKod.PropertyName, Nothing, False, Nothing) = False Then

                ' Replaces the default message when ValidaciaDuplicityStlpca reports that another
                ' record already holds this code.
                Sprava = My.Resources.Duplicitný_kód
                TypChyby = DXErrorProvider.ErrorType.Critical

                Return False
            End If

            ' ErrorType.None marks the rule as passed, overwriting the critical type the reset put
            ' in place.
            TypChyby = DXErrorProvider.ErrorType.None
            Return True
        End Function

    End Class

End Class
