Imports ObneDor.Fw.Data

''' <summary>
''' Written from its caller (tSluzobnaCesta registers it for every new trip): validator for a business trip.
''' The trip needs its date, and the return to the start cannot be before the departure from it.
''' </summary>
Public Class tSluzobnaCestaValidator
    Inherits ValidatorBase

    Private Class ValidaciaDatum
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New
            PropertyName = "SCOdchod!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Dátum musí byť zadaný"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            ' The leg's date is its departure (the leg forms fill SCOdchod; nothing fills Datum).
            Return CType(BussinessObjekt, tSluzobnaCesta).SCOdchod <> Nothing
        End Function
    End Class

    Private Class ValidaciaPrichod
        Inherits ValidacnePravidlo
        Public Sub New()
            MyBase.New
            PropertyName = "PrichodStart!"
        End Sub
        Public Overrides Sub NastavDefaultChybu()
            Sprava = "Príchod nemôže byť skôr ako odchod"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim lCesta As tSluzobnaCesta = CType(BussinessObjekt, tSluzobnaCesta)
            ' Checked only when both times are filled in.
            If lCesta.OdchodStart = Nothing OrElse lCesta.PrichodStart = Nothing Then Return True
            Return lCesta.PrichodStart >= lCesta.OdchodStart
        End Function
    End Class

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaDatum(), Me)
        PridajPravidlo(New ValidaciaPrichod(), Me)
    End Sub
End Class
