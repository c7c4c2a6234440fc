' Persisted XPO record of one intervention on a case. It links to a tPripad through the
' "Pripad-Zasahy" association and holds the vehicle, worker, amount and date. Each setter goes
' through SetPropertyValue, which stores the field and raises XPO change notification. Display
' names come from the EcoSunDataRes resources, with Slovak fallbacks.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


<NazovTabulkyAttribute("Zásah k prípadu", "Zásahy k prípadu")>
<Aplikacia(eAplikaciaTyp.Projekty)>
Public Class tZasahPripad
	Inherits XpoEcoSun


	''' <summary>
	''' The session passed in must be a UnitOfWorkEcoSun; DirectCast throws InvalidCastException for
	''' any other Session type.
	''' </summary>
	Sub New(session As Session)
		MyBase.New(DirectCast(session, UnitOfWorkEcoSun))
	End Sub

	''' <summary>
	''' Shared, so one edit-form type serves every instance; NonPersistent keeps it out of the
	''' table.
	''' </summary>
	<NonPersistent>
	Public Shared EditForm As Type


	Dim _pripad As tPripad
	<Association("Pripad-Zasahy"), System.ComponentModel.DXDisplayNameAttribute(GetType(tZasahPripad), "EcoSunDataRes", "Pripad", "Prípad")>
	Public Property Pripad() As tPripad
		Get
			Return _pripad
		End Get
		Set(ByVal value As tPripad)
			SetPropertyValue(Of tPripad)("Pripad", _pripad, value)
		End Set
	End Property

	Dim _Vozidlo As tMotoroveVozidlo
	<System.ComponentModel.DXDisplayNameAttribute(GetType(tZasahPripad), "EcoSunDataRes", "Vozidlo", "Vozidlo")>
	Public Property Vozidlo() As tMotoroveVozidlo
		Get
			Return _Vozidlo
		End Get
		Set(ByVal value As tMotoroveVozidlo)
			SetPropertyValue(Of tMotoroveVozidlo)("Vozidlo", _Vozidlo, value)
		End Set
	End Property

	Dim _pracovnik As tKmen
	<System.ComponentModel.DXDisplayNameAttribute(GetType(tZasahPripad), "EcoSunDataRes", "Pracovnik", "Pracovník")>
	<Persistent("Kmen")>
	Public Property Pracovnik() As tKmen
		Get
			Return _pracovnik
		End Get
		Set(ByVal value As tKmen)
			SetPropertyValue(Of tKmen)("Pracovnik", _pracovnik, value)
		End Set
	End Property

	Dim _suma As Decimal
	<System.ComponentModel.DXDisplayNameAttribute(GetType(tZasahPripad), "EcoSunDataRes", "Suma", "Suma")>
	Public Property Suma() As Decimal
		Get
			Return _suma
		End Get
		Set(ByVal value As Decimal)
			SetPropertyValue(Of Decimal)("Suma", _suma, value)
		End Set
	End Property

	Dim _datum As DateTime
	<System.ComponentModel.DXDisplayNameAttribute(GetType(tZasahPripad), "EcoSunDataRes", "Datum", "Dátum")>
	Public Property Datum() As DateTime
		Get
			Return _datum
		End Get
		Set(ByVal value As DateTime)
			SetPropertyValue(Of DateTime)("Datum", _datum, value)
		End Set
	End Property


	''' <summary>
	''' Always returns an empty string, unlike tUloha, whose LogString is appended to validation
	''' messages.
	''' </summary>
	<System.ComponentModel.DXDisplayNameAttribute(GetType(tZasahPripad), "EcoSunDataRes", "LogString", "LogString")>
	Public Overrides ReadOnly Property LogString() As String
		Get
			Return String.Empty
		End Get
	End Property

End Class
