' Defines the certificate-type validator with one registered rule. The rule resets its message to
' the default, casts the record to tTypOsvedcenie and reports success.
Imports ObneDor.Fw.Data

Public Class tTypOsvedcenieValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' Keeps the application data in the inherited oAplikaciaData field.
    ''' </summary>
    Sub New(ByVal lAplikaciaData As AplikaciaData)
        Me.oAplikaciaData = lAplikaciaData
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaNazov, Me)
    End Sub

    Public Class ValidaciaNazov
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            Me.PropertyName = NameOf(tTypOsvedcenie.Nazov)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tTypOsvedcenieValidator_TypOsvedceniaSTymtoNazvomUzExistuje
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            ' The cast throws InvalidCastException for anything but a tTypOsvedcenie; no property
            ' value is inspected before the severity is cleared and True returned.
            Dim pol As tTypOsvedcenie = DirectCast(BussinessObjekt, tTypOsvedcenie)

            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class
End Class
