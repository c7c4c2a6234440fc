' Abstract validator base for records of type XpoEcoSunPlatnyOdDo that carry a
' PlatnostOd/PlatnostDo validity range. Init registers one rule for each bound, and NovyZaznam
' gives new records an end date before passing them to the base class. Both rules treat
' Date.MinValue as an empty date. Both also reject a start later than the end, so one bad pair of
' dates flags both properties.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public MustInherit Class ValidatorOdDo
    Inherits ValidatorBase

    Protected Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The base Init runs first, and then the two date rules are added with this validator as their
    ''' owner.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaDatumOd, Me)
        PridajPravidlo(New ValidaciaDatumDo, Me)
    End Sub

    Public Overrides Function NovyZaznam(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
        Dim obj As XpoEcoSunPlatnyOdDo = CType(BussinessObjekt, XpoEcoSunPlatnyOdDo)
        obj.PlatnostDo = New Date(1900, 1, 1)
        ' The end of a new record is set one day before Date.MaxValue. This makes it effectively
        ' open-ended while staying below the type's limit.
        obj.PlatnostDo = Date.MaxValue.AddDays(-1)
        Return MyBase.NovyZaznam(BussinessObjekt)
    End Function

    Public Class ValidaciaDatumOd : Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            PropertyName = "PlatnostOd"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Platnosť_od_nesmie_byť_prázdny
            TypChyby = ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim kontrola As Boolean = True
            Dim obj As XpoEcoSunPlatnyOdDo = CType(BussinessObjekt, XpoEcoSunPlatnyOdDo)
            ' Date.MinValue, the default for an unset Date, counts as an empty start. This fails
            ' with the default "must not be empty" message.
            If obj.PlatnostOd = Date.MinValue Then
                TypChyby = ErrorType.Critical
                Return False
            End If
            ' Order is checked only when an end date exists. For example, a start one day after
            ' the end fails with the "must be smaller" message.
            If obj.PlatnostDo <> Date.MinValue Then
                If obj.PlatnostOd > obj.PlatnostDo Then
                    Sprava = My.Resources.Platnosť_od_musi_byt_menšia_ak
                    TypChyby = ErrorType.Critical
                    Return False
                End If
            End If
            Return True
        End Function
    End Class

    Public Class ValidaciaDatumDo : Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New()
            PropertyName = "PlatnostDo"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Platnosť_do_nesmie_byť_prázdny
            TypChyby = ErrorType.Critical
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim kontrola As Boolean = True
            Dim obj As XpoEcoSunPlatnyOdDo = CType(BussinessObjekt, XpoEcoSunPlatnyOdDo)
            ' An empty end fails with the default message set by NastavDefaultChybu just above.
            If obj.PlatnostDo = Date.MinValue Then
                TypChyby = ErrorType.Critical
                Return False
            End If
            ' This is the same order check as the start rule, seen from the end side. TypChyby
            ' keeps Critical from NastavDefaultChybu, so only the message is changed here.
            If obj.PlatnostOd <> Date.MinValue Then
                If obj.PlatnostOd > obj.PlatnostDo Then
                    Sprava = My.Resources.Platnosť_do_musi_byt_väčšia_ak
                    Return False
                End If
            End If
            Return True
        End Function
    End Class
End Class
