' Validates tPamRodina records: the record's constructor registers this validator, and Init adds
' four rules covering the personal number (RodneCislo), surname, first name and birth date. Each
' rule binds to its property by the name taken from tPamRodina.Fields. Before checking, Validacia
' resets the message and severity through NastavDefaultChybu. On failure it returns False and
' leaves Sprava and TypChyby describing the problem.
Imports System.Data.Linq
Imports System.Runtime.Caching
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.MSTools
Imports ObneDor.Fw.Data.ValidatorGlobal

Public Class tPamRodinaValidator : Inherits ValidatorBase

    Public Sub New()
    End Sub

    ''' <summary>
    ''' The base Init runs first, then each rule is added with this validator as its owner.
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaRodneCislo, Me)
        PridajPravidlo(New ValidaciaPriezviskoRodina, Me)
        PridajPravidlo(New ValidaciaMenoRodina, Me)
        PridajPravidlo(New ValidaciaDatumNarodeniaRodina, Me)
    End Sub


    Public Class ValidaciaRodneCislo : Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            ' Taking the name from Fields keeps the rule bound to the same name the property uses.
            Me.PropertyName = tPamRodina.Fields.RodneCislo.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Rodné číslo musí byť zadané!"
            ' Critical is the default severity, and some outcomes in Validacia lower it to
            ' Warning.
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim objPrijatyDokladPolozka As tPamRodina
            objPrijatyDokladPolozka = BussinessObjekt
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Dim objPamRodina As tPamRodina
            ' Resetting first keeps a message or severity from an earlier run from carrying over
            ' into this one.
            NastavDefaultChybu()
            objPamRodina = BussinessObjekt
            ' Looks for any tPamKmen whose RodneCislo equals this record's, whose Oid differs from
            ' this record's Oid and whose Organizacia equals this record's PamKmen; any hit fails
            ' with a duplicate message, before the format check runs.
            Dim vPamRodina = objPamRodina.Session.FindObject(Of tPamKmen)(CriteriaOperator.Parse("RodneCislo=? and Oid<>? and Organizacia=?", objPamRodina.RodneCislo, objPamRodina.Oid, objPamRodina.PamKmen))
            If vPamRodina IsNot Nothing Then
                Sprava = "Duplicitné rodné číslo"
                Return False
            End If

            ' KontrolaRodnehoCisla returns a status code: -1, -2 and 0 each map to a failure
            ' below, and any other value passes.
            Dim vRodneCislo As Integer = DataSpolfunEcoSun.KontrolaRodnehoCisla(objPamRodina.RodneCislo)

            ' Only -2 keeps Critical severity; -1 and 0 are reported as warnings, yet all three
            ' return False.
            If vRodneCislo = -1 Then
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Me.Sprava = "Nekorektné rodné číslo"
                Return False
            ElseIf vRodneCislo = -2 Then
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Me.Sprava = "Nezadané rodné číslo"
                Return False
            ElseIf vRodneCislo = 0 Then
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
                Me.Sprava = "Nekontrolovateľné rodné číslo"
                Return False
            End If
            Return True

        End Function
    End Class

    Public Class ValidaciaPriezviskoRodina : Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            Me.PropertyName = tPamRodina.Fields.Priezvisko.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Priezvisko musí byť zadané!"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim objPrijatyDokladPolozka As tPamRodina
            objPrijatyDokladPolozka = BussinessObjekt
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Dim objPamRodina As tPamRodina
            NastavDefaultChybu()
            objPamRodina = BussinessObjekt
            ' IsNullOrEmpty lets a whitespace-only surname pass; only Nothing or an empty string
            ' fails.
            If String.IsNullOrEmpty(objPamRodina.Priezvisko) Then
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Me.Sprava = "Priezvisko musí byť vyplnené"
                Return False
            End If
            Return True

        End Function
    End Class

    Public Class ValidaciaMenoRodina : Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            Me.PropertyName = tPamRodina.Fields.Meno.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Meno musí byť zadané!"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim objPrijatyDokladPolozka As tPamRodina
            objPrijatyDokladPolozka = BussinessObjekt
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Dim objPamRodina As tPamRodina
            NastavDefaultChybu()
            objPamRodina = BussinessObjekt
            ' As with the surname, only Nothing or an empty first name fails.
            If String.IsNullOrEmpty(objPamRodina.Meno) Then
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Me.Sprava = "Meno musí byť vyplnené"
                Return False
            End If
            Return True

        End Function
    End Class

    Public Class ValidaciaDatumNarodeniaRodina : Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            Me.PropertyName = tPamRodina.Fields.DatumNarodenia.PropertyName
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum narodenia musí byť zadaný!"
            Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Sub PriradHodnoty(ByVal BussinessObjekt As XPObjectObneDor, ByVal oldValue As Object, ByVal newValue As Object)
            MyBase.PriradHodnoty(BussinessObjekt, oldValue, newValue)
            Dim objPrijatyDokladPolozka As tPamRodina
            objPrijatyDokladPolozka = BussinessObjekt
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            Dim objPamRodina As tPamRodina
            NastavDefaultChybu()
            objPamRodina = BussinessObjekt
            ' DateTime.MinValue is what an unset Date holds, so a birth date that was never
            ' assigned fails here.
            If objPamRodina.DatumNarodenia = DateTime.MinValue Then
                Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Me.Sprava = "Dátum narodenia nie je zadaný!"
                Return False
            End If
            Return True

        End Function
    End Class


End Class
