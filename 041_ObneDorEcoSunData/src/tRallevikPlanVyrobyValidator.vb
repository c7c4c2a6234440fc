' Checks plan-of-production records with two rules, run in registration order: priority, then
' card. A priority must be above zero, and among records whose Charakter is Vyrobok it must not
' repeat. A card must be chosen, and among Vyrobok records it must appear only once. Records of
' any other Charakter skip both uniqueness checks, so they may share priorities and cards.
Imports ObneDor.Fw.Data

''' <summary>
''' Registers the priority and card rules for tRallevikPlanVyroby. A rule that fails returns
''' False and leaves Sprava and TypChyby describing the failure.
''' </summary>
Public Class tRallevikPlanVyrobyValidator
    Inherits ValidatorBase

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaPriorita, Me)
        PridajPravidlo(New ValidaciaKarta, Me)
    End Sub

    Public Class ValidaciaPriorita
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = NameOf(tRallevikPlanVyroby.PrioritaDec)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Priorita nevyhovuje"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' Sets the default message and Critical type, so each failure below only has to
            ' replace the message.
            NastavDefaultChybu()

            Dim planVyroby = CType(BussinessObjekt, tRallevikPlanVyroby)

            ' Zero or negative fails; the message changes but TypChyby stays Critical from the
            ' default.
            If planVyroby.PrioritaDec <= 0 Then
                Sprava = "Priorita musí byť zadaná"
                Return False
            End If

            If planVyroby.Charakter = tRallevikPlanVyroby.eCharakter.Vyrobok Then
                ' The record's own Oid is excluded, so re-validating a saved product does not
                ' collide with itself; two products with priority 3 make the second fail with
                ' "Priorita 3 už existuje".
                Dim existujeCisloPriority = (From plan In New XPQuery(Of tRallevikPlanVyroby)(planVyroby.Session) Where plan.Oid <> planVyroby.Oid AndAlso plan.Charakter = tRallevikPlanVyroby.eCharakter.Vyrobok AndAlso plan.PrioritaDec = planVyroby.PrioritaDec).Any
                If existujeCisloPriority = True Then
                    Sprava = $"Priorita {planVyroby.PrioritaDec} už existuje"
                    Return False
                End If
            End If

            ' Success clears both message and type, so no stale error stays on the field.
            Sprava = String.Empty
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None

            Return True

        End Function
    End Class

    Public Class ValidaciaKarta
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = NameOf(tRallevikPlanVyroby.KartaOid)
        End Sub

        ''' <summary>
        ''' No default message is set here; each failure branch below supplies its own.
        ''' </summary>
        Public Overrides Sub NastavDefaultChybu()
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim planVyroby = CType(BussinessObjekt, tRallevikPlanVyroby)
            ' Guid.Empty stands for no card selected.
            If planVyroby.KartaOid = Guid.Empty Then
                Sprava = "Karta musí byť zvolená"
                Return False
            End If
            ' AndAlso skips the duplicate query for non-product records; for products, Nothing as
            ' criteria compares KartaOid against all plan records.
            If planVyroby.Charakter = tRallevikPlanVyroby.eCharakter.Vyrobok AndAlso BussinessObjekt.ValidaciaDuplicityStlpca(NameOf(tRallevikPlanVyroby.KartaOid), Nothing, False, Nothing) = False Then
                Sprava = "Karta sa už v plánovaní nachádza"
                Return False
            End If

            ' Clears message and type so the error provider shows KartaOid as valid.
            Sprava = String.Empty
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None

            Return True

        End Function
    End Class

End Class
