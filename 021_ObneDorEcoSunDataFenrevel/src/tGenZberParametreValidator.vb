' Defines the checks run on tGenZberParametre and registers them in Init. Each nested rule binds
' to one property name. Its Validacia resets the message and critical error type through
' NastavDefaultChybu, casts the object, and returns False with Sprava set when a check fails.
' DatumGenr and DatumDP must fall in the current year, which is the calendar year when the
' application year is calendar and the accounting period otherwise. DatumV must not be after the
' due date or, for PE, the received date. The type rules demand the outgoing document type for VE
' and the incoming one for PE.
Option Explicit On
Option Strict On

Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Validator pre parametre generovania zbernej faktury
''' </summary>
Public Class tGenZberParametreValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' Five rules are added, one for each checked date and document type. The base Init runs first.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        Me.PridajPravidlo(New ValidaciaDatumDoklad, Me)
        Me.PridajPravidlo(New ValidaciaDatumDP, Me)
        Me.PridajPravidlo(New ValidaciaDatumV, Me)
        Me.PridajPravidlo(New ValidaciaTypDokladVE, Me)
        Me.PridajPravidlo(New ValidaciaTypDokladPE, Me)

    End Sub

    Sub New(ByVal lAplikaciaData As AplikaciaData)
        ' Stores the application data passed in by tGenZberParametre's constructor. The rules
        ' themselves read the year from the checked object.
        Me.oAplikaciaData = lAplikaciaData
    End Sub

    Public Class ValidaciaDatumDoklad
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "DatumGenr"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Dátum účtovného plnenia musí byť zadaný"
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resetting first matters because the same rule instance is reused, and Sprava may
            ' still hold a message from an earlier failed check.
            NastavDefaultChybu()


            ' DirectCast throws InvalidCastException if this rule is ever run against another
            ' type.
            Dim lnew As tGenZberParametre = DirectCast(BussinessObjekt, tGenZberParametre)

            ' Comparing a Date with Nothing tests for the default value, so an unset date fails
            ' here.
            If lnew.DatumGenr = Nothing Then
                Me.Sprava = "Dátum účtovného plnenia musí byť zadaný"
                Return False
            End If

            ' For a calendar year only the Year part is compared. If Rok() gives year N, any
            ' DatumGenr in year N−1 or N+1 fails, whatever its month.
            If lnew.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
                If lnew.DatumGenr.Year <> CInt(lnew.AplikaciaDataEcoSun.Rok()) Then
                    Me.Sprava = "Dátum účtovného plnenia musí spadať do aktuálneho roka"
                    Return False
                End If
            Else
                ' For a non-calendar accounting year the period's ObsahujeDatum decides, so dates
                ' from two calendar years can both pass.
                If lnew.AplikaciaDataEcoSun.ROT.AppRok.ObsahujeDatum(lnew.DatumGenr) = False Then
                    Me.Sprava = "Dátum účtovného plnenia musí spadať do aktuálneho účtovného roka"
                    Return False
                End If
            End If

            Return True

        End Function

    End Class

    Public Class ValidaciaDatumDP
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "DatumDP"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Dátum daňového plnenia musí byť zadaný"
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()


            Dim lnew As tGenZberParametre = DirectCast(BussinessObjekt, tGenZberParametre)

            If lnew.DatumDP.IsEmpty Then
                Me.Sprava = "Dátum daňového plnenia musí byť zadaný"
                Return False
            End If

            ' Same year logic as the DatumGenr rule, applied to DatumDP.
            If lnew.AplikaciaDataEcoSun.ROT.AppRok.JeKalendarny Then
                If lnew.DatumDP.Year <> CInt(lnew.AplikaciaDataEcoSun.Rok()) Then
                    Me.Sprava = "Dátum daňového plnenia musí spadať do aktuálneho roka"
                    Return False
                End If
            Else
                If lnew.AplikaciaDataEcoSun.ROT.AppRok.ObsahujeDatum(lnew.DatumDP) = False Then
                    Me.Sprava = "Dátum daňového plnenia musí spadať do aktuálneho účtovného roka"
                    Return False
                End If
            End If

            Return True

        End Function

    End Class

    Public Class ValidaciaDatumV
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "DatumV"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Dátum vystavenia musí byť zadaný"
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim lnew As tGenZberParametre = DirectCast(BussinessObjekt, tGenZberParametre)

            'Kontrola datumu vystavenia
            If lnew.DatumV.IsEmpty Then
                Sprava = "Dátum vystavenia musí byť zadaný"
                Return False
            End If

            ' Compares only the date parts, so equal issue and due days pass. DatumSplatnosti is
            ' normally DatumV plus due days, so this fails when it was later set earlier than
            ' DatumV.
            If lnew.DatumV.Date > lnew.DatumSplatnosti.Date Then
                Sprava = "Dátum vystavenia musí byť nižší ako dátum splatnosti"
                Return False
            End If

            ' DatumP is checked only for PE; for any other TypPoh it is ignored.
            If lnew.TypPoh = MovementType.PE AndAlso
                lnew.DatumV.Date > lnew.DatumP.Date Then
                Sprava = "Dátum vystavenia musí byť nižší ako dátum prijatia faktúry"
                Return False
            End If


            Return True
        End Function

    End Class

    Public Class ValidaciaTypDokladVE
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "TypVystDokl!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Typ dokladu zbernej faktúry musí byť vyplnený"
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim lnew As tGenZberParametre = DirectCast(BussinessObjekt, tGenZberParametre)

            'Kontrola typu vystaveného dokladu
            If lnew.TypVystDokl Is Nothing And lnew.TypPoh = MovementType.VE Then
                Return False
            End If

            Return True
        End Function
    End Class

    Public Class ValidaciaTypDokladPE
        Inherits ValidacnePravidlo

        Sub New()
            MyBase.New()
            Me.PropertyName = "TypDoslyDokl!"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Me.Sprava = "Typ dokladu zbernej faktúry musí byť vyplnený"
            Me.TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim lnew As tGenZberParametre = DirectCast(BussinessObjekt, tGenZberParametre)

            'Kontrola typu dodávateľského dokladu
            If lnew.TypDoslyDokl Is Nothing And lnew.TypPoh = MovementType.PE Then
                Return False
            End If

            Return True
        End Function
    End Class

End Class
