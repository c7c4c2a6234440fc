' Registers three checks on tPracaTrieda in Init through PridajPravidlo: IDTriedy and Popis must
' be non-empty strings, and Sadzba must be non-zero. Each rule ties itself to one property through
' PropertyName. At the start of every Validacia call it fills Sprava and a Critical TypChyby in
' NastavDefaultChybu, and it reports the outcome only through its Boolean result.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Public Class tPracaTriedaValidator
    Inherits ValidatorBase


    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaIDTriedy(), Me)
        PridajPravidlo(New ValidaciaPopis(), Me)
        PridajPravidlo(New ValidaciaSadzba(), Me)
    End Sub

    Private Class ValidaciaIDTriedy : Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "IDTriedy"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tPracaTriedaValidator_IDTriedyMusiBytZadane
            TypChyby = ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Runs before any return, so Sprava and TypChyby always hold this rule's message; a
            ' passing value leaves them set as well.
            NastavDefaultChybu()
            ' Implicit narrowing from XPObjectObneDor; any object that is not a tPracaTrieda
            ' throws InvalidCastException here.
            Dim lAktualnaPracaTrieda As tPracaTrieda = BussinessObjekt

            ' Nothing and "" fail; a whitespace-only value such as " " passes.
            If String.IsNullOrEmpty(lAktualnaPracaTrieda.IDTriedy) Then
                Return False
            End If
            Return True
        End Function
    End Class

    Private Class ValidaciaPopis : Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Popis"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tPracaTriedaValidator_PopisMusiBytZadany
            TypChyby = ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lAktualnaPracaTrieda As tPracaTrieda = BussinessObjekt

            ' Same test as IDTriedy: an empty Popis fails, while a value of only spaces passes.
            If String.IsNullOrEmpty(lAktualnaPracaTrieda.Popis) Then
                Return False
            End If
            Return True
        End Function
    End Class


    Private Class ValidaciaSadzba : Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Sadzba"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tPracaTriedaValidator_SazdbaMusiBytStanovena
            TypChyby = ErrorType.Critical
        End Sub


        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lAktualnaPracaTrieda As tPracaTrieda = BussinessObjekt

            ' Only exactly zero fails, so a negative Sadzba such as -5 passes.
            If lAktualnaPracaTrieda.Sadzba = 0 Then
                Return False
            End If
            Return True
        End Function
    End Class
End Class
