' Validates a tWfsUkon: while the object is in edit mode, a Zamietnuté or Pozdržané state requires
' a non-empty Komentar.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Public Class tWfsUkonValidator
	Inherits ValidatorBase

	Public Overrides Sub Init()
		MyBase.Init()
		PridajPravidlo(New ValidaciaKomentar, Me)
	End Sub


	Public Class ValidaciaKomentar
		Inherits ValidacnePravidlo

		Public Sub New()
			' The rule is registered under the property name Suma.
			Me.PropertyName = "Suma"
		End Sub
		Public Overrides Sub NastavDefaultChybu()
			Me.Sprava = My.Resources.Pro_tWfsUkonValidator_KomentarMusiBytZadany 'Komentar musi byt zapisany
			Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As ObneDor.Fw.Data.XPObjectObneDor) As Boolean
			If Not BussinessObjekt.EditMod Then Return True
			' Resets the message and Critical severity on every run; a passing check then lowers
			' the severity to None.
			NastavDefaultChybu()
			Dim lObj As tWfsUkon = BussinessObjekt
			If (lObj.Stav = eWfsStav.Zamietnuté Or lObj.Stav = eWfsStav.Pozdržané) And String.IsNullOrEmpty(lObj.Komentar) Then
				Return False
			End If
			Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
			Return True
		End Function
	End Class
End Class
