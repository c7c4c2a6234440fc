' Validates partner groups by their SkupOd code in the same two steps as the organisational-unit
' validator. An empty code fails with a must-not-be-empty message, and a code flagged by the
' duplicate-column check fails with a duplicate-code message.
Imports ObneDor.Fw.Data

Public Class tSkupinaPartnerovValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaSkupina, Me)
    End Sub

    Public Class ValidaciaSkupina
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            Me.PropertyName = NameOf(tSkupinaPartnerov.SkupOd)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Kód_nesmie_byť_prázdny
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resetting first means a later failure never carries the None severity left by an
            ' earlier successful call.
            NastavDefaultChybu()

            Dim pol As tSkupinaPartnerov = DirectCast(BussinessObjekt, tSkupinaPartnerov)

            ' For example, SkupOd = Nothing or "" returns False before the duplicate check runs.
            If String.IsNullOrEmpty(pol.SkupOd) Then
                Return False
            End If

            ' On a duplicate, Sprava becomes the duplicate-code text and the severity stays
            ' Critical.
            If Not BussinessObjekt.ValidaciaDuplicityStlpca(NameOf(tSkupinaPartnerov.SkupOd), Nothing, False, Nothing) Then
                Sprava = My.Resources.Duplicitný_kód
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class
End Class
