' Validates tVtzZariadeniePlynove records. Init keeps the base rules, then registers a nested rule
' requiring Skupina, followed by ValidaciaDatumZaradenia. The nested rule casts to
' tVtzZariadeniePlynove, so it fits only that type.
Imports System
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Data.Filtering

Public Class tVtzZariadeniePlynoveValidator
    Inherits tZariadenieValidator

    Public Class ValidaciaSkupina
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Skupina!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Skupina musí byť zadaná"
            TypChyby = ErrorType.Critical

        End Sub


        ''' <summary>
        ''' Each call first restores the Critical default, so a None from an earlier pass is not
        ''' kept. A missing Skupina returns False as Critical, and a present one returns True with
        ''' None.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lZariadenie As tVtzZariadeniePlynove = CType(BussinessObjekt, tVtzZariadeniePlynove)
            If lZariadenie.Skupina Is Nothing Then
                Return False
            Else
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
                Return True
            End If
        End Function
    End Class

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
        oAplikaciaData = lAplikaciaData
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaSkupina, Me)
        PridajPravidlo(New ValidaciaDatumZaradenia, Me)
    End Sub

    Public Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function
End Class
