' Defines validation for tDruhSkolenie records, where Init registers the name rule with this
' validator. Each rule first resets its message and severity to the failing defaults and clears
' the severity only when the check passes. A second rule class checks the validity period.
Imports ObneDor.Fw.Data

Public Class tDruhSkolenieValidator
    Inherits ValidatorBase

    ''' <summary>
    ''' Keeps the application data in the inherited oAplikaciaData field.
    ''' </summary>
    Sub New(ByVal lAplikaciaData As AplikaciaData)
        Me.oAplikaciaData = lAplikaciaData
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        ' Base initialisation runs first, then the name rule is added with this validator as its
        ' owner.
        PridajPravidlo(New ValidaciaNazov, Me)
    End Sub

    Public Class ValidaciaNazov
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            Me.PropertyName = NameOf(tDruhSkolenie.Nazov)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tDruhSkolenieValidator_NazovMusiBytZadany
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            ' The defaults are set first so that a failed check always carries the critical
            ' message, whatever an earlier call left behind.
            NastavDefaultChybu()

            Dim pol As tDruhSkolenie = DirectCast(BussinessObjekt, tDruhSkolenie)

            ' Only Nothing fails here; an empty string passes, so Nazov = "" returns True.
            If pol.Nazov Is Nothing Then
                Return False
            End If

            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

    Public Class ValidaciaPlatnost
        Inherits ValidacnePravidlo

        Public Sub New()
            MyBase.New
            Me.PropertyName = NameOf(tDruhSkolenie.Platnost)
        End Sub

        Public Overrides Sub NastavDefaultChybu()
            Sprava = My.Resources.Pro_tDruhSkolenieValidator_MusiBytZadanaPlatnostPreNeobmedzenuPlatnostZadajte0
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()

            Dim pol As tDruhSkolenie = DirectCast(BussinessObjekt, tDruhSkolenie)

            ' Zero fails and every other value passes, negatives included; for example, 12 returns
            ' True and 0 returns False with the critical message.
            If pol.Platnost = 0 Then
                Return False
            End If

            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function
    End Class

End Class
