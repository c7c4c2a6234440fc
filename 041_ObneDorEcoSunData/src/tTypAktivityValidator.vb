' Validates tTypAktivity objects through one Nazov rule that rejects duplicates, with an exemption
' under the Tortatix flag.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data

Public Class tTypAktivityValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaNazov, Me)
    End Sub

    Private Class ValidaciaNazov
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Nazov"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Hodnota_by_mala_byt_zadana
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lValid As Boolean = True

            ' An object that is not a tTypAktivity makes this cast throw InvalidCastException.
            Dim lTypAktivity As tTypAktivity = CType(BussinessObjekt, tTypAktivity)
            ' Under the Tortatix flag, a maintenance type tied to equipment or an equipment
            ' group passes without the duplicate check. The same name may then repeat across
            ' equipment.
            If lTypAktivity.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Tortatix Then
                ' A plain tTypAktivity never takes this exit. For a tTypUdrzby, either a
                ' Zariadenie or a SkupinaZariadeni is enough.
                If TypeOf lTypAktivity Is tTypUdrzby Then
                    If CType(lTypAktivity, tTypUdrzby).Zariadenie IsNot Nothing OrElse CType(lTypAktivity, tTypUdrzby).SkupinaZariadeni IsNot Nothing Then
                        Return True
                    End If
                End If
            End If

            ' ValidaciaDuplicity receives the duplicate message as its argument, and its result is
            ' returned unchanged.
            lValid = ValidaciaDuplicity(BussinessObjekt, My.Resources.Pro_tTypAktivityValidator_DuplicitnyTypAktivity)

            Return lValid
        End Function
    End Class

End Class
