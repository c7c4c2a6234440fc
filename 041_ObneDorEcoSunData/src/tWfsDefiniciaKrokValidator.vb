' Registers four rules that validate a tWfsDefiniciaKrok against its sibling steps in
' WfsDefinicia.Kroky. All four return True at once when the object is not in edit mode; otherwise
' they reset Sprava and TypChyby through NastavDefaultChybu and return False to report a problem.
' Krok must be non-zero and unused by another step. When the two follow-up steps are positive,
' each must differ from Krok, should be larger than it and should name an existing other step. The
' day count must not be negative.
Imports ObneDor.Fw.Data

Public Class tWfsDefiniciaKrokValidator
	Inherits ValidatorBase

	Public Overrides Sub Init()
		MyBase.Init()
		Me.PridajPravidlo(New ValidaciaKrok(), Me)
		Me.PridajPravidlo(New ValidaciaKrokPoSchvaleni(), Me)
		Me.PridajPravidlo(New ValidaciaPoZamietnuti(), Me)
		Me.PridajPravidlo(New ValidaciaDniAutomatickyUkoncit(), Me)
	End Sub


	Public Class ValidaciaDniAutomatickyUkoncit
		Inherits ValidacnePravidlo

		Public Sub New()

			Me.PropertyName = "DniAutomatickyUkoncit"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Me.Sprava = My.Resources.Pro_tWfsDefiniciaKrokValidator_ZadajtePocetDniNaAutomatickeUkoncenie
			Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			' This exit comes before NastavDefaultChybu, so Sprava and TypChyby are left untouched
			' outside edit mode.
			If Not BussinessObjekt.EditMod Then
				Return True
			End If

			NastavDefaultChybu()

			' Implicit narrowing conversion, which throws if the object is not a
			' tWfsDefiniciaKrok.
			Dim oKrok As tWfsDefiniciaKrok = BussinessObjekt

			' Zero passes; only negative counts fail.
			If oKrok.DniAutomatickyUkoncit < 0 Then
				Return False
			End If
			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
			Return True
		End Function

	End Class



	Public Class ValidaciaKrokPoSchvaleni
		Inherits ValidacnePravidlo

		Public Sub New()

			Me.PropertyName = "KrokPoSchvaleni"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Me.Sprava = My.Resources.Pro_tWfsDefiniciaKrokValidator_KrokPoSchvaleniNesmieUkazovatSamNaSeba
			Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			If Not BussinessObjekt.EditMod Then
				Return True
			End If

			NastavDefaultChybu()

			Dim oKrok As tWfsDefiniciaKrok = BussinessObjekt

			' Zero or below means no follow-up step is set, so every check is skipped.
			If oKrok.KrokPoSchvaleni > 0 Then
				If oKrok.Krok = oKrok.KrokPoSchvaleni Then
					Return False
				ElseIf oKrok.Krok > oKrok.KrokPoSchvaleni Then
					Sprava = My.Resources.Pro_tWfsDefiniciaKrokValidator_KrokPoSchvaleniMensiMozneZacyklenie
					TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
					Return False
				End If

				Dim nasielSa As Boolean = False
				' Steps are matched by Oid to skip this object, then by Krok number; with siblings
				' numbered 1, 3 and 5, a target of 5 passes and a target of 4 warns that the step
				' does not exist.
				For Each krok In oKrok.WfsDefinicia.Kroky
					If krok.Oid <> oKrok.Oid Then
						If krok.Krok = oKrok.KrokPoSchvaleni Then
							nasielSa = True
							Exit For
						End If
					End If
				Next
				If nasielSa = False Then
					Sprava = My.Resources.Pro_tWfsDefiniciaKrokValidator_KrokPoSchvaleniNeexistuje
					TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
					Return False
				End If
			End If

			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
			Return True
		End Function

	End Class

	Public Class ValidaciaPoZamietnuti
		Inherits ValidacnePravidlo

		Public Sub New()

			Me.PropertyName = "KrokPoZamietnuti"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Me.Sprava = My.Resources.Pro_tWfsDefiniciaKrokValidator_KrokPoZamietnutiNesmieUkazovatSamNaSeba
			Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			If Not BussinessObjekt.EditMod Then
				Return True
			End If

			NastavDefaultChybu()

			Dim oKrok As tWfsDefiniciaKrok = BussinessObjekt

			' Same sequence as the approval rule, applied to KrokPoZamietnuti with its own
			' messages.
			If oKrok.KrokPoZamietnuti > 0 Then
				If oKrok.Krok = oKrok.KrokPoZamietnuti Then
					Return False
				ElseIf oKrok.Krok > oKrok.KrokPoZamietnuti Then
					Sprava = My.Resources.Pro_tWfsDefiniciaKrokValidator_KrokPoZamietnutiMensiMozneZacyklenie
					TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
					Return False
				End If

				Dim nasielSa As Boolean = False
				For Each krok In oKrok.WfsDefinicia.Kroky
					If krok.Oid <> oKrok.Oid Then
						If krok.Krok = oKrok.KrokPoZamietnuti Then
							nasielSa = True
							Exit For
						End If
					End If
				Next
				If nasielSa = False Then
					Sprava = My.Resources.Pro_tWfsDefiniciaKrokValidator_KrokPoZamietnutiNeexistuje
					TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
					Return False
				End If
			End If

			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
			Return True
		End Function

	End Class


	Public Class ValidaciaKrok
		Inherits ValidacnePravidlo

		Public Sub New()

			Me.PropertyName = "Krok"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Me.Sprava = My.Resources.Pro_tWfsDefiniciaKrokValidator_KrokNesmieBytPrazdny
			Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			If Not BussinessObjekt.EditMod Then
				Return True
			End If

			NastavDefaultChybu()

			Dim oKrok As tWfsDefiniciaKrok = BussinessObjekt

			' Zero counts as an empty step number and is Critical.
			If oKrok.Krok = 0 Then
				Return False
			End If

			' A sibling with the same Krok but a different Oid is Critical, so two steps in one
			' definition can't share a number; the Oid test skips the object's own entry in Kroky.
			For Each krok In oKrok.WfsDefinicia.Kroky
				If krok.Oid <> oKrok.Oid Then
					If krok.Krok = oKrok.Krok Then
						Sprava = My.Resources.Pro_tWfsDefiniciaKrokValidator_DuplicitneCisloKrokuVTejtoDefinicii
						TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
						Return False
					End If
				End If
			Next

			TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
			Return True
		End Function

	End Class

End Class
