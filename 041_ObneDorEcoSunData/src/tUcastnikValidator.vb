' Validates tUcastnik participants, whose OsobaUzivatel flag chooses between a person and a user.
' The constructor keeps the application data and registers three rules in order. The first clears
' whichever reference the flag does not select. The other two mark a critical error when the
' selected reference is missing. Each rule resets its message and error type through
' NastavDefaultChybu before checking, and sets the type to None on success.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base

Public Class tUcastnikValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' Application data is stored before the rules are added, and the rules are registered with
    ''' this validator as their owner.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New()
        Me.oAplikaciaData = lAplikaciaData
        Me.PridajPravidlo(New ValidaciOsobaUzivatel, Me)
        Me.PridajPravidlo(New ValidaciOsoba, Me)
        Me.PridajPravidlo(New ValidaciUzivatel, Me)
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()

    End Sub

    ''' <summary>
    ''' Normalizes rather than checks. It always returns True, but it clears the participant's
    ''' reference that does not match the chosen type, so only one of Osoba and Uzivatel stays set.
    ''' </summary>
    Public Class ValidaciOsobaUzivatel
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            Me.PropertyName = "OsobaUzivatel"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            ' An empty message, since this rule never reports a failure.
            Me.Sprava = String.Empty
            Me.TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim testObjekt As tUcastnik = CType(BussinessObjekt, tUcastnik)
            ' Every value other than Osoba is treated as the user case and clears Osoba.
            If testObjekt.OsobaUzivatel = eTypUcastnika.Osoba Then
                testObjekt.Uzivatel = Nothing
            Else
                testObjekt.Osoba = Nothing
            End If
            Me.TypChyby = DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class
    Public Class ValidaciUzivatel
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            ' The property name is used as it stands, including the trailing "!".
            Me.PropertyName = "Uzivatel!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "U6ivateľ musi byť vybraný"
            Me.TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim testObjekt As tUcastnik = CType(BussinessObjekt, tUcastnik)
            ' Only participants typed as Užívateľ are checked. For example, Užívateľ with Uzivatel
            ' unset leaves the error type Critical and returns False, while an Osoba-typed
            ' participant passes this rule regardless.
            If testObjekt.OsobaUzivatel = eTypUcastnika.Užívateľ Then
                If IsNothing(testObjekt.Uzivatel) Then
                    Me.TypChyby = DXErrorProvider.ErrorType.Critical
                    Return False
                End If
            End If
            Me.TypChyby = DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    ''' <summary>
    ''' Mirror of ValidaciUzivatel for the person case, with its own message and the property name
    ''' "Osoba!".
    ''' </summary>
    Public Class ValidaciOsoba
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            Me.PropertyName = "Osoba!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Osoba musi byť vybraná"
            Me.TypChyby = DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim testObjekt As tUcastnik = CType(BussinessObjekt, tUcastnik)
            ' Fails only when the type is Osoba and no person is selected. A user-typed
            ' participant always passes this rule.
            If testObjekt.OsobaUzivatel = eTypUcastnika.Osoba Then
                If IsNothing(testObjekt.Osoba) Then
                    Me.TypChyby = DXErrorProvider.ErrorType.Critical
                    Return False
                End If
            End If
            Me.TypChyby = DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class


End Class
