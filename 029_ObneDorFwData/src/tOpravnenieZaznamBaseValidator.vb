''' <summary>
''' Registers one rule for tOpravnenieZaznamBase objects: ValidaciaPristup passes only when Uzivatel
''' is set and otherwise reports a critical error with the resource message, under PropertyName
''' "Uzivatel!". Validacia resets that message and error type on each call, and it casts the object
''' implicitly, so any other type throws InvalidCastException.
''' </summary>
Public Class tOpravnenieZaznamBaseValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()

        Me.PridajPravidlo(New ValidaciaPristup, Me)

    End Sub

    Public Class ValidaciaPristup
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Uzivatel!"
            SetTypChyby()
        End Sub

        Public Sub SetTypChyby()
            Sprava = My.Resources.Resources.Používateľ_musí_byť_vybraný
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            SetTypChyby()

            Dim bo As tOpravnenieZaznamBase = BussinessObjekt
            If bo.Uzivatel IsNot Nothing Then
                Return True
            Else
                Return False
            End If
        End Function

    End Class

End Class
