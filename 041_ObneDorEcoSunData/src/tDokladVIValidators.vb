' Two validators share the tDokladPIVIValidator base: tDokladPIValidator keeps the base rules as
' they are, while tDokladVIValidator adds ValidaciaKontrola, which flags a tDokladVI whose
' KontrolaPrevzatiaMaterialu is still the zero enum value under one specific movement type.
Imports DevExpress.Xpo

Public Class tDokladPIValidator
    Inherits tDokladPIVIValidator

    Sub New(ByVal lakytyp As System.Type)
        MyBase.New(lakytyp)
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
    End Sub

End Class

Public Class tDokladVIValidator
    Inherits tDokladPIVIValidator

    Sub New(ByVal lakytyp As System.Type)
        MyBase.New(lakytyp)
    End Sub

    Public Overrides Sub Init()
        MyBase.Init()
        ' Called after MyBase.Init, so the base rules are set up before this one is added.
        PridajPravidlo(New ValidaciaKontrola(), Me)
    End Sub

    Public Class ValidaciaKontrola
        Inherits Fw.Data.ValidacnePravidlo

        Public Sub New()
            MyBase.New()
            PropertyName = String.Format("{0}!", "KontrolaPrevzatiaMaterialu")
            Sprava = "Kontrola prevzatia materiálu nie je zadaná!"
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overloads Overrides Function Validacia(ByVal BussinessObjekt As Fw.Data.XPObjectObneDor) As Boolean
            Dim buse As tDokladVI
            buse = CType(BussinessObjekt, tDokladVI)

            ' Fails only when every condition holds: Typ and TypPohybu exist, TypPohybu.Kod is
            ' 255, the RapidPS flag is on and the enum is 0. AndAlso short-circuits, so a missing
            ' Typ or TypPohybu makes the rule pass instead of throwing.
            If buse.Typ IsNot Nothing AndAlso buse.Typ.TypPohybu IsNot Nothing AndAlso buse.Typ.TypPohybu.Kod = 255 AndAlso buse.AplikaciaDataEcoSun.SpolocneAppData.RapidPS AndAlso buse.KontrolaPrevzatiaMaterialu = CType(0, EnumKontrolaPrevzalMaterial) Then
                ' The message and severity are set again here because a passing call clears them
                ' on this same rule instance.
                Sprava = "Kontrola prevzatia materiálu nie je zadaná!"
                TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
                Return False
            End If
            Me.Sprava = String.Empty
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
            Return True
        End Function

    End Class

End Class
