' Validates organisational units by their OrgJed code. The single rule rejects an empty code, then
' asks the record's duplicate-column check and swaps in a duplicate-code message when that fails.
Imports ObneDor.Fw.Data

Public Class tOrganizacnaJednotkaValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaCislo, Me)
    End Sub

    Public Class ValidaciaCislo
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            Me.PropertyName = NameOf(tOrganizacnaJednotka.OrgJed)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Hodnota_musi_byt_zadana
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' Resetting first means a failure never keeps the None severity left by an earlier
            ' successful call.
            NastavDefaultChybu()

            Dim pol As tOrganizacnaJednotka = DirectCast(BussinessObjekt, tOrganizacnaJednotka)

            ' Both Nothing and "" fail here with the must-be-entered message, so the duplicate
            ' check only runs for a non-empty code.
            If String.IsNullOrEmpty(pol.OrgJed) Then
                Return False
            End If

            ' When ValidaciaDuplicityStlpca reports False for OrgJed, Sprava switches to the
            ' duplicate-code text and the severity stays Critical.
            If Not BussinessObjekt.ValidaciaDuplicityStlpca(NameOf(tOrganizacnaJednotka.OrgJed), Nothing, False, Nothing) Then
                Sprava = My.Resources.Duplicitný_kód
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If

            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class
End Class
