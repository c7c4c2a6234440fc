' Holds one computed screen-utilisation row: a date and period, a device, and reserved, ordered
' and free time in seconds with their percentages, the amount without VAT and the utilisation of
' all LED and all LCD screens. The class declares no logic of its own, so every value is whatever
' the code that fills the row assigns. The shared Fields instance builds criteria operands only
' for the dates, the device and LogString. Filters on the numeric columns therefore have to name
' them as strings.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

<Aplikacia(eAplikaciaTyp.eAP_ADMIN)>
<NazovTabulky("Vyťaženie obrazovky", "Vyťaženia obrazoviek")>
Public Class tVytazenieObrazovky
	Inherits XpoEcoSun

	''' <summary>
	''' Shared, so the slot is held once per class and not per row. NonPersistent keeps it out of
	''' the mapped columns. GridForm below works the same way.
	''' </summary>
	<NonPersistent()>
	Public Shared EditForm As Type
	<NonPersistent()>
	Public Shared GridForm As Type

#Region "Properties"

	<ShowInGrid(InGrid.eIG_Vždy)>
	<DXDisplayName(GetType(tVytazenieObrazovky), "EcoSunDataRes", "Datum", "Dátum")>
	Property Datum As Date

	<ShowInGrid(InGrid.eIG_Vždy)>
	<DXDisplayName(GetType(tVytazenieObrazovky), "EcoSunDataRes", "DatumOd", "Dátum od")>
	Property DatumOd As Date

	<ShowInGrid(InGrid.eIG_Vždy)>
	<DXDisplayName(GetType(tVytazenieObrazovky), "EcoSunDataRes", "DatumDo", "Dátum do")>
	Property DatumDo As Date

	<DXDisplayName(GetType(tVytazenieObrazovky), "EcoSunDataRes", "Zariadenie", "Zariadenie")>
	Property Zariadenie As tZariadenie

	''' <summary>
	''' The caption says this is seconds, while RezervovanyCasPercento below holds the share as a
	''' percentage. ObjednanyCas and VolnyCas use the same seconds unit.
	''' </summary>
	<ShowInGrid(InGrid.eIG_Vždy)>
	<DXDisplayName(GetType(tVytazenieObrazovky), "EcoSunDataRes", "Pro_tVytazenieObrazovky_RezervovanyCas_RezervovanyCasSek_Caption", "Rezervovaný čas [sek.]")>
	Property RezervovanyCas As Decimal

	<ShowInGrid(InGrid.eIG_Vždy)>
	<DXDisplayName(GetType(tVytazenieObrazovky), "EcoSunDataRes", "RezervovanyCasPercento", "Rezervovaný čas [%]")>
	Property RezervovanyCasPercento As Decimal

	<ShowInGrid(InGrid.eIG_Vždy)>
	<DXDisplayName(GetType(tVytazenieObrazovky), "EcoSunDataRes", "Pro_tVytazenieObrazovky_ObjednanyCas_ObjednanyCasSek_Caption", "Objednaný čas [sek.]")>
	Property ObjednanyCas As Decimal

	<ShowInGrid(InGrid.eIG_Vždy)>
	<DXDisplayName(GetType(tVytazenieObrazovky), "EcoSunDataRes", "Pro_tVytazenieObrazovky_ObjednanyCasPercento_ObjednanyCas_Caption", "Objednaný čas [%]")>
	Property ObjednanyCasPercento As Decimal

	<ShowInGrid(InGrid.eIG_Vždy)>
	<DXDisplayName(GetType(tVytazenieObrazovky), "EcoSunDataRes", "Pro_tVytazenieObrazovky_VolnyCas_VolnyCasSek_Caption", "Voľný čas [sek.]")>
	Property VolnyCas As Decimal

	<ShowInGrid(InGrid.eIG_Vždy)>
	<DXDisplayName(GetType(tVytazenieObrazovky), "EcoSunDataRes", "SumaBezDPH", "Suma bez DPH")>
	Property SumaBezDPH As Decimal

	<ShowInGrid(InGrid.eIG_Vždy)>
	<DXDisplayName(GetType(tVytazenieObrazovky), "EcoSunDataRes", "VyuzitieVsetkychLED", "Využitie všetkých LED [%]")>
	Property VyuzitieVsetkychLED As Decimal

	<ShowInGrid(InGrid.eIG_Vždy)>
	<DXDisplayName(GetType(tVytazenieObrazovky), "EcoSunDataRes", "VyuzitieVsetkychLCD", "Využitie všetkých LCD [%]")>
	Property VyuzitieVsetkychLCD As Decimal


#End Region

	Public Sub New(session As UnitOfWorkEcoSun)
		MyBase.New(session)
	End Sub

	''' <summary>
	''' Empty, so saving or changing a row adds no descriptive text to whatever the base class logs.
	''' </summary>
	Public Overrides ReadOnly Property LogString As String
		Get
			Return String.Empty
		End Get
	End Property

#Region "Fields Class"
	Private Shared _Fields As FieldsClass
	''' <summary>
	''' Created on first access and then reused, so every caller shares one root instance with no
	''' property prefix.
	''' </summary>
	Public Shared ReadOnly Property Fields As FieldsClass
		Get
			If ReferenceEquals(_Fields, Nothing) Then
				_Fields = New FieldsClass()
			End If
			Return _Fields
		End Get
	End Property

	Public Class FieldsClass
		Inherits XPObjectBase.FieldsClass

		Public Sub New()
		End Sub
		''' <summary>
		''' Used when this class is reached through another object's property. GetNestedName then
		''' prefixes each field with that path, so criteria such as Zariadenie.Nazov resolve through
		''' the reference.
		''' </summary>
		Public Sub New(propertyName As String)
			MyBase.New(propertyName)
		End Sub

		Public ReadOnly Property Datum As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("Datum"))
			End Get
		End Property
		Public ReadOnly Property DatumOd As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("DatumOd"))
			End Get
		End Property
		Public ReadOnly Property DatumDo As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("DatumDo"))
			End Get
		End Property
		''' <summary>
		''' Returns the device's own FieldsClass rooted at Zariadenie. Callers can keep navigating
		''' into the device's fields instead of getting a single operand.
		''' </summary>
		Public ReadOnly Property Zariadenie As tZariadenie.FieldsClass
			Get
				Return New tZariadenie.FieldsClass(GetNestedName("Zariadenie"))
			End Get
		End Property
		Public ReadOnly Property LogString As OperandProperty
			Get
				Return New OperandProperty(GetNestedName("LogString"))
			End Get
		End Property
	End Class
#End Region

End Class
