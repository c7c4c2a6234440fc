' Supplies the validation rules for tDennyPlan. One rule gives Datum a default of the current time
' and requires it to be set; the other requires HS. Each rule reports a critical error with its
' own resource message when Validacia returns False.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class tDennyPlanValidator
    Inherits ValidatorBase

    Public Overrides Sub Init()
        MyBase.Init()

        PridajPravidlo(New ValidaciaDatum, Me)
        PridajPravidlo(New ValidaciaHS, Me)
    End Sub

    Public Class ValidaciaDatum
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Datum"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tDennyPlanValidator_DatumNesmieBytPrazdny
            TypChyby = Global.DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Sub NastavDefaultHodnotu(Objekt As XPObjectObneDor)
            Dim Plan = DirectCast(Objekt, tDennyPlan)
            ' Now includes the time of day, so the default carries the clock time at which it was
            ' applied, not just the date.
            Plan.Datum = Now
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim Plan = DirectCast(BussinessObjekt, tDennyPlan)
            ' Failing here shows the date message set in NastavDefaultChybu, with a critical error
            ' type.
            If Plan.Datum.IsEmpty Then Return False

            Return True
        End Function
    End Class

    Public Class ValidaciaHS
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "HS"
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tDennyPlanValidator_HospodarskeStrediskoNesmieBytPrazdne
            TypChyby = Global.DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            Dim Plan = DirectCast(BussinessObjekt, tDennyPlan)
            ' HS is required only as a set reference.
            If Plan.HS Is Nothing Then Return False

            Return True
        End Function
    End Class
End Class
