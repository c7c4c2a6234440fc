' Validates tPredkontaciaPU records through one rule class. Init registers ValidaciaKod only while
' the rule list is empty. The rule's Validacia rejects an empty Kod outright and, for objects with
' pending changes, hands the object to the inherited duplicate check.
Imports ObneDor.Fw.Data

Public Class tPredkontaciaPUValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()

        ' The guard stops a repeated Init from registering the same rule a second time.
        If Pravidla.Count() = 0 Then
            PridajPravidlo(New ValidaciaKod(), Me)
        End If
    End Sub

    Public Class ValidaciaKod
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Kod"
            Sprava = "Kód musí byť vyplnený"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
            SetTypChyby()
        End Sub

        Private Sub SetTypChyby()
        End Sub


        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim platny = True

            SetTypChyby()

            Dim predkontacia As tPredkontaciaPU = DirectCast(BussinessObjekt, tPredkontaciaPU)

            If String.IsNullOrEmpty(predkontacia.Kod) Then

                Sprava = "Kód musí byť vyplnený"
                Return False
            End If

            ' An empty code has already returned False, so the duplicate check never runs on a
            ' blank Kod. Records whose MaZmeny is not True skip it entirely.
            If predkontacia.MaZmeny = True Then

                platny = ValidaciaDuplicity(BussinessObjekt, "Duplicitný kód")

            End If

            Return platny

        End Function


        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)

        End Sub

    End Class

End Class
