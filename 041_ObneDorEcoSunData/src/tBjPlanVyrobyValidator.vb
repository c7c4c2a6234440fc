' Checks a production plan before it is accepted by registering four rules with the base
' validator: the product must be set, the product must pass the packaging calculation, the machine
' must be set, and the planned quantity must be above zero. Each rule follows the same pattern. It
' first calls NastavDefaultChybu to restore its failure message and severity. It then casts the
' business object to tBjPlanVyroby and, on success, sets TypChyby to None. The packaging rule
' takes its message from TorteVanVypocet.ChybaVyrobkuPrePlan instead of a fixed text.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

''' <summary>
''' Validacie plánu výroby
''' </summary>
Public Class tBjPlanVyrobyValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' Inicializuje všetky validačné pravidlá
    ''' </summary>
    Public Overrides Sub Init()
        ' Base initialization runs first, then the rules are registered in this order: product,
        ' packaging, machine, plan.
        MyBase.Init()
        PridajPravidlo(New ValidaciaVyrobok, Me)
        PridajPravidlo(New ValidaciaBalenie, Me)
        PridajPravidlo(New ValidaciaStroj, Me)
        PridajPravidlo(New ValidaciaPlan, Me)
    End Sub

    ''' <summary>
    ''' Výrobok musí byť zadaný
    ''' </summary>
    Class ValidaciaVyrobok
        Inherits ValidacnePravidlo
        Sub New()
            ' PropertyName links this rule's error to the Vyrobok property.
            PropertyName = "Vyrobok"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Výrobok musí byť zadaný"
            TypChyby = ErrorType.Critical
            Exit Sub
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' reset chyby
            NastavDefaultChybu()
            Dim tBjPlanVyroby As tBjPlanVyroby = BussinessObjekt
            If DataSpolFun.MaHodnotu(tBjPlanVyroby.Vyrobok) = False Then
                Return False
            Else
                TypChyby = ErrorType.None
                Return True
            End If
        End Function
    End Class
    ''' <summary>
    ''' Packaging rule: this rule does not override NastavDefaultChybu, so its severity comes from
    ''' the base rule's defaults. Only the message is replaced when the calculation reports a
    ''' problem.
    ''' </summary>
    Class ValidaciaBalenie
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "BjBalenie"
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' reset chyby
            NastavDefaultChybu()
            Dim tBjPlanVyroby As tBjPlanVyroby = BussinessObjekt
            ' When no product is set, this rule passes. The missing product is already reported by
            ' ValidaciaVyrobok, so the same gap is not flagged twice.
            If tBjPlanVyroby.Vyrobok Is Nothing Then
                TypChyby = ErrorType.None
                Return True
            End If
            Dim chybaVypoctu As String = TorteVanVypocet.ChybaVyrobkuPrePlan(tBjPlanVyroby)
            ' A Nothing or empty string from the calculation means no error. Any other text
            ' becomes the message shown for BjBalenie.
            If Not String.IsNullOrEmpty(chybaVypoctu) Then
                Sprava = chybaVypoctu
                Return False
            Else
                TypChyby = ErrorType.None
                Return True
            End If
        End Function
    End Class

    ''' <summary>
    ''' Stroj musí byť zadaný
    ''' </summary>
    Class ValidaciaStroj
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "Stroj"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Stroj musí byť zadaný"
            TypChyby = ErrorType.Critical
            Exit Sub
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' reset chyby
            NastavDefaultChybu()
            Dim tBjPlanVyroby As tBjPlanVyroby = BussinessObjekt
            If DataSpolFun.MaHodnotu(tBjPlanVyroby.Stroj) = False Then
                Return False
            Else
                TypChyby = ErrorType.None
                Return True
            End If
        End Function
    End Class

    ''' <summary>
    ''' Plán musí byť väčší ako nula
    ''' </summary>
    Class ValidaciaPlan
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "Plan"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Plán musí byť väčší ako nula"
            TypChyby = ErrorType.Critical
            Exit Sub
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' reset chyby
            NastavDefaultChybu()
            Dim tBjPlanVyroby As tBjPlanVyroby = BussinessObjekt
            ' Zero and negative quantities both fail. For example, Plan = 0 returns False and Plan
            ' = 1 passes.
            If tBjPlanVyroby.Plan <= 0 Then
                Return False
            Else
                TypChyby = ErrorType.None
                Return True
            End If
        End Function
    End Class
End Class
