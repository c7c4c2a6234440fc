' Validation rules for one split line (tPenaznyDennikRozuctovanie) of a cash-journal entry, built
' on ValidatorBase and ValidacnePravidlo. Init registers the split-line movement rule with this
' validator. The value rules share one pattern: Validacia first calls NastavDefaultChybu to load
' the message and Critical severity, then either returns False with those left in place, or clears
' TypChyby to None and returns True.
Imports ObneDor.Fw.Data


Public Class tPenaznyDennikRozuctovanieValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()

        ' MyBase.Init runs first, so base setup is finished before the movement rule is attached
        ' to this validator.
        Me.PridajPravidlo(New ValidaciaPohybClenenie, Me)

    End Sub


    Public Class ValidaciaCommitDoklad
        Inherits ValidaciaCommit

        Public Sub New()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            If TypeOf BussinessObjekt Is tPenaznyDennikRozuctovanie Then
            End If
            Return True
        End Function
    End Class


    Public Class ValidaciaDeleteDoklad
        Inherits ValidaciaDelete

        Public Sub New()
            Me.PropertyName = "Deleted"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            If TypeOf BussinessObjekt Is tPenaznyDennikRozuctovanie Then
                Dim doklad As tPenaznyDennik = DirectCast(BussinessObjekt, tPenaznyDennik)

            End If
            Return True
        End Function
    End Class

    Public Class ValidaciaCiastka
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "Ciastka!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Rozdelená čiastka je nulová"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            ' The message and severity are reset on every call because a previous passing run left
            ' TypChyby at None.
            Me.NastavDefaultChybu()

            Dim rozuctovanie As tPenaznyDennikRozuctovanie = DirectCast(BussinessObjekt, tPenaznyDennikRozuctovanie)
            ' Only an exact zero fails. A split of 0 returns False with Critical severity, while
            ' any nonzero amount, negative ones included, passes.
            If rozuctovanie.Ciastka = 0 Then Return False

            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaPohybClenenie
        Inherits ValidacnePravidlo
        Public Sub New()
            Me.PropertyName = "PohybClenenie!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Pohyb na rozdelenej položke musí byť zadaný. Pravdepodobne chýba pohyb na položke faktúry."
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
            Me.NastavDefaultChybu()

            Dim rozuctovanie As tPenaznyDennikRozuctovanie = DirectCast(BussinessObjekt, tPenaznyDennikRozuctovanie)
            ' A movement is required only when the application data marks the company as a VAT
            ' payer (PlatcaDPH). For a non-payer, a split with no PohybClenenie passes.
            If rozuctovanie.AplikaciaDataEcoSun.PlatcaDPH AndAlso (rozuctovanie.PohybClenenie Is Nothing) Then Return False

            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaDeleteDokladu
        Inherits ValidaciaDelete

        Public Sub New()
            Me.PropertyName = "Deleted_Doklad"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean

            ' vykonať validáciu
            Dim v As Boolean = MyBase.Validacia(BussinessObjekt)
            If v = False Then Return v

            If TypeOf BussinessObjekt Is tDennik Then
                Return True
            Else
                Return True
            End If
        End Function
    End Class

End Class
