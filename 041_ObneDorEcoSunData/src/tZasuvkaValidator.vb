' Validates tZasuvka movement records through four rules registered in Init, which check the date,
' the movement kind, the income and the expense. Each rule names the property it reports against
' and resets its message and Critical severity at the start of every check. A rule returns False
' to flag a failure, and it may fill a default on new records through NastavDefaultHodnotu. Every
' rule casts the checked object to tZasuvka, so passing any other type raises an
' InvalidCastException.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class tZasuvkaValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        ' Rules are registered in this order. The default set by ValidaciaDruhPohybu turns an
        ' undefined kind into Vklad, and that brings the record under ValidaciaPrijem.
        Me.PridajPravidlo(New ValidaciaDatum(), Me)
        Me.PridajPravidlo(New ValidaciaDruhPohybu(), Me)
        Me.PridajPravidlo(New ValidaciaPrijem(), Me)
        Me.PridajPravidlo(New ValidaciaVydaj(), Me)
    End Sub

    Public Class ValidaciaPrijem
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "Prijem"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Príjem musí byť zadaný"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim zasuvka As tZasuvka = CType(BussinessObjekt, tZasuvka)
            ' Only the kinds Vklad, VkladUvodny and Trzba require Prijem above zero, and every
            ' other kind passes. The parentheses matter because And binds tighter than Or, so
            ' without them a Vklad record would fail whatever its amount. For example, Trzba with
            ' Prijem 0 fails, Trzba with 50 passes, and Vyber with Prijem 0 passes.
            If (zasuvka.DruhPohybu = tZasuvka.eZasuvkaPohyb.Vklad Or
                zasuvka.DruhPohybu = tZasuvka.eZasuvkaPohyb.VkladUvodny Or
                zasuvka.DruhPohybu = tZasuvka.eZasuvkaPohyb.Trzba) _
                            And
                          zasuvka.Prijem <= 0 Then
                Return False
            Else
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaVydaj
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "Vydaj"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Výdaj musí byť zadaný"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim zasuvka As tZasuvka = CType(BussinessObjekt, tZasuvka)
            ' Mirrors the income rule for Vyber, VyberTrzba and VyberTrzbaBezhotovost, which need
            ' Vydaj above zero. So Vyber with Vydaj 0 fails, while Vklad with Vydaj 0 passes this
            ' rule.
            If (zasuvka.DruhPohybu = tZasuvka.eZasuvkaPohyb.Vyber Or
                zasuvka.DruhPohybu = tZasuvka.eZasuvkaPohyb.VyberTrzba Or
                zasuvka.DruhPohybu = tZasuvka.eZasuvkaPohyb.VyberTrzbaBezhotovost) _
                            And
                          zasuvka.Vydaj <= 0 Then
                Return False
            Else
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaDruhPohybu
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "DruhPohybu"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Druh pohybu musí byť zadaný"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            ' Only new records get a default, so an existing record saved as Nedefinovany is still
            ' caught by Validacia rather than silently changed.
            If BussinessObjekt.NovyZaznam Then
                Dim zasuvka As tZasuvka = CType(BussinessObjekt, tZasuvka)
                If zasuvka.DruhPohybu = tZasuvka.eZasuvkaPohyb.Nedefinovany Then
                    zasuvka.DruhPohybu = tZasuvka.eZasuvkaPohyb.Vklad
                End If
            End If
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim zasuvka As tZasuvka = CType(BussinessObjekt, tZasuvka)
            If zasuvka.DruhPohybu = tZasuvka.eZasuvkaPohyb.Nedefinovany Then
                Return False
            Else
                Return True
            End If
        End Function
    End Class

    Public Class ValidaciaDatum
        Inherits ValidacnePravidlo

        Public Sub New()
            Me.PropertyName = "Datum"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            MyBase.Sprava = "Dátum musí byť zadaný"
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Sub NastavDefaultHodnotu(ByVal BussinessObjekt As XPObjectObneDor)
            If BussinessObjekt.NovyZaznam Then
                Dim vydajka As tZasuvka = CType(BussinessObjekt, tZasuvka)
                ' On a new record an empty date is filled with Now, the local date and time of the
                ' call, and a date that is already set is left as it is.
                If vydajka.Datum.IsEmpty() Then
                    vydajka.Datum = Now
                End If
            End If
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim vydajka As tZasuvka = CType(BussinessObjekt, tZasuvka)
            ' IsEmpty is the only check, so any non-empty date passes, whether it is in the past
            ' or the future.
            If vydajka.Datum.IsEmpty() Then
                Return False
            Else
                Return True
            End If
        End Function
    End Class
End Class
