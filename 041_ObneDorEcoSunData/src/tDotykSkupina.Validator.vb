' Validator for tNastaveniaShopPocitac records that registers a single rule on EFoxCesta during
' Init. The rule rejects a null or empty path, and any path over 100 characters.
Imports ObneDor.Fw.Data

Public Class tNastaveniaShopPocitacValidator : Inherits ObneDor.Fw.Data.ValidatorBase

	Public Overrides Sub Init()
		MyBase.Init()
		MyBase.PridajPravidlo(New ValidaciaEFoxCesta, Me)

	End Sub

	Public Class ValidaciaEFoxCesta : Inherits ValidacnePravidlo

		Sub New()
			PropertyName = "EFoxCesta"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Sprava = "HDD cesta nie je správna"
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
		End Sub

		Public Overrides Function Validacia(ByVal BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
			' The message is reset on every run so that text left by an earlier failure never
			' sticks; for example, a 101-character path gets the length message.
			NastavDefaultChybu()
			Dim Obj As tNastaveniaShopPocitac = CType(BussinessObjekt, tNastaveniaShopPocitac)
			If String.IsNullOrEmpty(Obj.EFoxCesta) Then
				Sprava = "Cesta musí byť zadaná"
				Return False
			End If
			If Obj.EFoxCesta.Length > 100 Then
				Sprava = "HDD cesta je dlhšia ako 100 znakov"
				Return False
			End If

			Return True
		End Function

	End Class

End Class
