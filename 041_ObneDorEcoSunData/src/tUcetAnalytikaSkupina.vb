' Persistent lookup row with one name of up to 50 characters that doubles as its log text, laid
' out like tHsSkupina but with a shorter name column.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

''' <summary>
''' Sablona pre skupinu analytickych uctov
''' </summary>
<Aplikacia(eAplikaciaTyp.ES)>
<Aplikacia(eAplikaciaTyp.Ucto)>
<Aplikacia(eAplikaciaTyp.Rocno)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Tabulka)>
<NazovTabulky("Skupina analyt.účtov", "Skupiny analyt.účtov")>
<ZachovatPriCisteni(eZachovat.Nikdy)>
Public Class tUcetAnalytikaSkupina
Inherits XpoEcoSun

''' <summary>
''' Shared, so one form type is held for the whole class, not per row.
''' </summary>
<NonPersistent> Public Shared EditForm As Type
<NonPersistent> Public Shared GridForm As Type

Public Sub New(ByVal session As UnitOfWorkEcoSun)
	MyBase.New(session)
End Sub

Private _nazov As String
<DXDisplayName(GetType(tHs), "EcoSunDataRes", "Nazov", "Názov")>
<Size(50)>
Public Property Nazov() As String
	Get
		Return Me._nazov
	End Get
	Set(ByVal value As String)
		' SetPropertyValue stores the value into _nazov and lets XPO track the change.
		SetPropertyValue(Of String)("Nazov", Me._nazov, value)
	End Set
End Property

<DXDisplayName(GetType(tHs), "EcoSunDataRes", "LogString", "LogString")>
Public Overrides ReadOnly Property LogString As String
	Get
		Return Me.Nazov
	End Get
End Property

End Class
