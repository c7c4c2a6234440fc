' Validates tPredkontaciaOasis with two rules: one requires a non-empty, non-duplicate Kod and one
' is used on delete.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class tPredkontaciaOasisValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        ' Rules are added only while the list is empty, so a repeated Init does not register them
        ' twice.
        If Pravidla.Count = 0 Then
            PridajPravidlo(New ValidaciaKod(), Me)
            PridajPravidlo(New ValidaciaDeletNemenit, Me)
        End If
    End Sub

    Public Class ValidaciaDeletNemenit
        Inherits ValidaciaDelete

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            ' The cast fails if the rule is given any object other than tPredkontaciaOasis.
            Dim aPredkont = DirectCast(BussinessObjekt, tPredkontaciaOasis)
            Return True
        End Function

    End Class

    Public Class ValidaciaKod
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            PropertyName = NameOf(tPredkontaciaOasis.Kod)
            Sprava = "Kód musí byť vyplnený"
            TypChyby = ErrorType.Critical
            SetTypChyby()
        End Sub

        'Nastavit hnusnu vec pre DX. Je hlavne dolezite aby sa nenastavilo na Nulu!!!!
        Private Sub SetTypChyby()
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Dim aValid As Boolean = True
            SetTypChyby()
            Dim aPojem As tPredkontaciaOasis = DirectCast(BussinessObjekt, tPredkontaciaOasis)
            ' An empty or null Kod fails at once with a critical error, before any duplicate
            ' check.
            If String.IsNullOrEmpty(aPojem.Kod) Then
                Sprava = "Kód musí byť vyplnený"
                Return False
            End If
            'Duplicita sa neda vyhodnotit pri zmeneny modifikatora v samostateom config subore
            If aPojem.MaZmeny = False Then Return True
            ' Reached only for objects with changes; the text passed here is the message used for
            ' a duplicate Kod.
            aValid = ValidaciaDuplicity(BussinessObjekt, "Duplicitný kód")
            Return aValid
        End Function

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
        End Sub

    End Class
End Class
