' Registers a single Critical rule for production results: VyrobcaMaterialu must have a value. The
' rule uses the same NastavDefaultChybu-then-check pattern as the other validators.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class tBjVysledokVyrobyValidator
    Inherits ValidatorBase


    ''' <summary>
    ''' Inicializuje všetky validačné pravidlá
    ''' </summary>
    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaVyrobcaMaterialu, Me)
    End Sub

    ''' <summary>
    ''' Výrobca materiálu musí byť zadaný
    ''' </summary>
    Class ValidaciaVyrobcaMaterialu
        Inherits ValidacnePravidlo
        Sub New()
            PropertyName = "VyrobcaMaterialu"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Výrobca materiálu musí byť zadaný"
            TypChyby = ErrorType.Critical
            Exit Sub
        End Sub
        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            ' reset chyby
            NastavDefaultChybu()
            Dim tBjVysledokVyroby As tBjVysledokVyroby = BussinessObjekt
            If DataSpolFun.MaHodnotu(tBjVysledokVyroby.VyrobcaMaterialu) = False Then
                Return False
            End If
            ' The success path returns True without assigning TypChyby, so the severity keeps the
            ' Critical value set by NastavDefaultChybu.
            Return True
        End Function
    End Class

End Class
