' Validates tDoprava records with two rules that Init registers on this validator: a Critical
' check that an Intrastat transport is chosen, and a Warning when no mail template is set. Each
' rule casts the incoming object to tDoprava and resets its error with NastavDefaultChybu. On
' failure it fills Sprava and TypChyby and returns False.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data
Public Class tDobravaValidator
    Inherits ValidatorBase

    Public Class ValidaciaDopravaIntrastat
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "DopravaIntrastat!"
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim Objekt As tDoprava = DirectCast(BussinessObjekt, tDoprava)

            ' If oAplikaciaData is not an AplikaciaDataEcosun, the comparison yields Nothing, the
            ' If does not return, and the Intrastat check still runs.
            If DirectCast(DirectCast(Objekt, XPObjectBase).oAplikaciaData, AplikaciaDataEcosun)?.Nastavenia.Global.FenrevelModulyIntrastat = False Then Return True
            If Objekt.MaZmeny = False Then Return True
            If Objekt.DopravaIntrastat Is Nothing Then
                Sprava = "Doprava pre Intrastat musí byť zadaná"
                TypChyby = ErrorType.Critical
                Return False
            End If

            Return True
        End Function
    End Class

    Public Class ValidaciaDopravaSablona
        Inherits ValidacnePravidlo

        Public Sub New()
            PropertyName = "Sablona!"
        End Sub

        Public Overrides Function Validacia(ByVal BussinessObjekt As XPObjectObneDor) As Boolean
            NastavDefaultChybu()
            Dim Objekt As tDoprava = DirectCast(BussinessObjekt, tDoprava)

            ' Enforced only when the shared application data's Baz flag is True, and reported as a
            ' Warning rather than Critical.
            If Objekt.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Baz AndAlso Objekt.Sablona Is Nothing Then
                Sprava = "Šablóna sa používa na odosielanie emailov pri expedícii. Bez nej sa neodošlú."
                TypChyby = ErrorType.Warning
                Return False
            End If

            Return True
        End Function
    End Class

    Public Overrides Sub Init()
        MyBase.Init()
        PridajPravidlo(New ValidaciaDopravaIntrastat, Me)
        PridajPravidlo(New ValidaciaDopravaSablona, Me)
    End Sub
End Class
