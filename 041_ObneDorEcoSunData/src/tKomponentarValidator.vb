' Registers four rules that validate a tKomponentar: a card must be set, the quantity should not
' be zero, a Kalkulačná price needs a Výrobok or Sada card, and under certain settings a
' production warehouse must be set. Each Validacia returns False to report its Sprava at severity
' TypChyby. Three rules reset both through NastavDefaultChybu at the start and lower TypChyby to
' None only on success, while the warehouse rule sets them once in its constructor.
Imports ObneDor.Fw.Data

Public Class tKomponentarValidator
	Inherits ValidatorBase

	Public Overrides Sub Init()
		MyBase.Init()
		Me.PridajPravidlo(New ValidaciaCisloKarty(), Me)
		Me.PridajPravidlo(New ValidaciaMnozstvo(), Me)
		Me.PridajPravidlo(New ValidaciaTypCeny(), Me)
		Me.PridajPravidlo(New ValidaciaSkladVyroby(), Me)
	End Sub

	''' <summary>
	''' Validacia typu ceny
	''' </summary>
	Public Class ValidaciaTypCeny
		Inherits ValidacnePravidlo

		Public Sub New()
			MyBase.New()
			Me.PropertyName = "AkaCena"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Me.Sprava = "Kalkulačnú cenu je možné nastaviť len výrobku, alebo sade"
			Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			Me.NastavDefaultChybu()
			' DirectCast throws if the validated object is of any other type, so these rules work
			' only on tKomponentar.
			Dim oKomponent As tKomponentar = DirectCast(BussinessObjekt, tKomponentar)
			If oKomponent.AkaCena = eCenaKomponentu.Kalkulačná Then
				' Not binds looser than =, so each half reads as Not (Typ = value); with an empty
				' Komponent the ?. comparisons yield Nothing, which If treats as False, so the
				' rule passes and the empty card is left to ValidaciaCisloKarty. Example: a Sada
				' gives True And False, which passes; a card of another type gives True And True,
				' which fails.
				If Not oKomponent.Komponent?.Typ = eTypKarty.Výrobok And Not oKomponent.Komponent?.Typ = eTypKarty.Sada Then
					Return False
				End If
			End If
			Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
			Return True
		End Function

	End Class

	Public Class ValidaciaCisloKarty
		Inherits ValidacnePravidlo

		Public Sub New()
			MyBase.New()
			Me.PropertyName = "Komponent!"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Me.Sprava = "Skladová karta nesmie byť prázdna"
			Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			Me.NastavDefaultChybu()
			Dim oKomponent As tKomponentar = DirectCast(BussinessObjekt, tKomponentar)
			If oKomponent.Komponent Is Nothing Then
				Return False
			End If
			Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
			Return True
		End Function

	End Class

	Public Class ValidaciaMnozstvo
		Inherits ValidacnePravidlo

		Public Sub New()
			MyBase.New()
			Me.PropertyName = "Mnozstvo"
		End Sub

		Public Overrides Sub NastavDefaultChybu()
			Me.Sprava = "Množstvo by nemalo byť nulové"
			Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Warning
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			Me.NastavDefaultChybu()
			Dim oKomponent As tKomponentar = DirectCast(BussinessObjekt, tKomponentar)
			' Only exactly zero is flagged, and only as a Warning; a negative quantity passes this
			' rule.
			If oKomponent.Mnozstvo = 0 Then
				Return False
			End If
			Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.None
			Return True
		End Function

	End Class

	Public Class ValidaciaSkladVyroby
		Inherits ValidacnePravidlo

		Public Sub New()
			MyBase.New()
			Me.PropertyName = "VyrobnySklad!"
			Me.Sprava = "Sklad výroby nesmie byť prázdny"
			Me.TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
		End Sub

		Public Overrides Function Validacia(BussinessObjekt As XPObjectObneDor) As Boolean
			Dim oKomponent As tKomponentar = DirectCast(BussinessObjekt, tKomponentar)
			' The settings come from the object's application data, which must be an
			' AplikaciaDataEcosun or DirectCast throws.
			Dim oNastavenia As NastaveniaEcoSun = DirectCast(oKomponent.oAplikaciaData, AplikaciaDataEcosun).Nastavenia
			' A production warehouse is required only when FenrevelModulyRozsirenaVyroba is set and
			' VpPovolitPrijemHVbezPrevodu is not. It applies only to a Výrobok, not to a Sada.
			If oNastavenia.Global.FenrevelModulyRozsirenaVyroba And Not oNastavenia.GlobalOasis.VpPovolitPrijemHVbezPrevodu Then
				' An unset Vyrobok passes, so the warehouse is required only once a Výrobok-type
				' product is chosen.
				If oKomponent?.Vyrobok IsNot Nothing Then
					If oKomponent.Vyrobok.Typ = eTypKarty.Výrobok Then
						If oKomponent.VyrobnySklad Is Nothing Then
							Return False
						End If
					End If
				End If
			End If
			Return True
		End Function

	End Class

End Class
