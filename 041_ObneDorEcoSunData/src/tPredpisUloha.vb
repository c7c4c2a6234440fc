' Holds validators for tPredpisPripad and tPredpisUloha objects. Each validator keeps the given
' AplikaciaData and registers one rule in Init: a non-empty, unique Kod for tPredpisPripad, and a
' non-zero, unique Poradie for tPredpisUloha. Each Validacia first resets its message and Critical
' error type, returns False as soon as a check fails, and sets ErrorType.None only on success. The
' nested ValidaciaPlatnost classes cast to tDruhSkolenie and check its Platnost.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class tPredpisPripadValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' The AplikaciaData passed in is kept in the base field oAplikaciaData.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaKod, Me)
    End Sub

    Public Class ValidaciaKod
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Kod"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tPredpisPripadValidator_KodSablonyMusiBytZadany
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            With CType(BussinessObjekt, tPredpisPripad)
                ' The empty check runs first, so the duplicate lookup below never sees an empty
                ' Kod.
                If .Kod.IsEmpty Then
                    Sprava = My.Resources.Pro_tPredpisPripadValidator_KodSablonyMusiBytZadany
                    Return False
                End If
            End With

            ' A False result from ValidaciaDuplicityStlpca for the Kod column swaps in the
            ' already-exists message, while TypChyby stays Critical from NastavDefaultChybu.
            If Not BussinessObjekt.ValidaciaDuplicityStlpca("Kod", Nothing, False, Nothing) Then
                Sprava = My.Resources.Pro_tPredpisPripadValidator_SablonaPripaduSTymtoKodomUzExistuje
                Return False
            End If

            TypChyby = ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaPlatnost
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Platnost"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tDruhSkolenieValidator_MusiBytZadanaPlatnostPreNeobmedzenuPlatnostZadajte0
            TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Fails with the default Critical message when Platnost is 0; any other value, negative
        ''' included, passes and clears the error type. A non-tDruhSkolenie object makes the cast
        ''' throw.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            With CType(BussinessObjekt, tDruhSkolenie)
                If .Platnost = 0 Then
                    Return False
                End If
                TypChyby = ErrorType.None
                Return True

            End With
        End Function

    End Class

End Class

Public Class tPredpisUlohaValidator
    Inherits ValidatorBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaPoradie, Me)
    End Sub

    Public Class ValidaciaPoradie
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Poradie"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tPredpisUlohaValidator_CisloPoradieMusiBytZadane
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            With CType(BussinessObjekt, tPredpisUloha)
                ' A Poradie of 0 fails before the duplicate check on the Poradie column runs; a
                ' duplicate fails afterwards with the already-exists message instead.
                If .Poradie = 0 Then
                    Sprava = My.Resources.Pro_tPredpisUlohaValidator_CisloPoradieMusiBytZadane
                    Return False
                End If
            End With

            If Not BussinessObjekt.ValidaciaDuplicityStlpca("Poradie", Nothing, False, Nothing) Then
                Sprava = My.Resources.Pro_tPredpisUlohaValidator_SablonaUlohySTymtoCislomUzExistuje
                Return False
            End If

            TypChyby = ErrorType.None
            Return True
        End Function
    End Class
    Public Class ValidaciaPlatnost
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Platnost"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tDruhSkolenieValidator_MusiBytZadanaPlatnostPreNeobmedzenuPlatnostZadajte0
            TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' Same check as tPredpisPripadValidator.ValidaciaPlatnost: Platnost 0 fails, and any other
        ''' value passes.
        ''' </summary>
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            With CType(BussinessObjekt, tDruhSkolenie)
                If .Platnost = 0 Then
                    Return False
                End If
                TypChyby = ErrorType.None
                Return True

            End With
        End Function

    End Class
End Class
