' Registers one Critical rule on the Kod property of tMJ records: Kod must have a value according
' to DataSpolFun.MaHodnotu, and then ValidaciaDuplicity decides the result.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class tMJValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaKod(), Me)
    End Sub

    Public Class ValidaciaKod
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Kod"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Kód nesmie byť prázdny"
            TypChyby = ErrorType.Critical
        End Sub

        ''' <summary>
        ''' The empty override means this rule supplies no default Kod value.
        ''' </summary>
        Public Overrides Sub NastavDefaultHodnotu(BussinessObjekt As XPObjectObneDor)
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim vysledok As Boolean = True
            Dim mj As tMJ = CType(BussinessObjekt, tMJ)
            If Not DataSpolFun.MaHodnotu(mj.Kod) Then
                Return False
            Else
                ' The result comes straight from ValidaciaDuplicity; this method does not change
                ' TypChyby after the preset.
                vysledok = ValidaciaDuplicity(BussinessObjekt, "Kód nesmie byť duplicitný")
                Return vysledok
            End If
        End Function

    End Class

End Class
