' Validates tPlatobnyTerminal objects with a single rule. That rule fails when the base method
' ValidaciaDuplicityStlpca reports the Cislo column as a duplicate.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


Public Class tPlatobnyTerminalValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaCislo, Me)
    End Sub

    Public Class ValidaciaCislo
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            Me.PropertyName = "Cislo"
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim obj As tPlatobnyTerminal = BussinessObjekt

            ' On failure, the message and critical type are set here only; on success they are
            ' left unchanged.
            If Not BussinessObjekt.ValidaciaDuplicityStlpca(Me.PropertyName, Nothing, False, Nothing) Then
                MyBase.Sprava = "Duplicitné číslo terminálu"
                Me.TypChyby = ErrorType.Critical
                Return False
            End If

            Return True
        End Function
    End Class

End Class
