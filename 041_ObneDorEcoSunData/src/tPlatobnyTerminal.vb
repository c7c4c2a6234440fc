' Persistent payment-terminal record holding the terminal number and the last transaction number.
' The constructor wires in a validator, and the terminal number serves as the log text. Unlike the
' profile and shop-group tables, this table is marked Zachovavat for cleanup.
Imports DevExpress.Xpo
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.FiskalPRO

<Aplikacia(eAplikaciaTyp.EcoSunTerminal), TypTabulky(TypTabulkyAttribute.Ciselnik.Data), NazovTabulky("Platobný terminál", "Platobné terminály")>
<ZachovatPriCisteni(eZachovat.Zachovavat)>
Public Class tPlatobnyTerminal : Inherits XpoEcoSun

	<NonPersistent>
	Public Shared EditForm As Type
	<NonPersistent>
	Public Shared GridForm As Type

	Private _Cislo As String
	Private _CisloPoslednejTransakcie As Long

	Sub New(ByVal session As UnitOfWorkEcoSun)
		MyBase.New(session)
		' XPO calls this constructor both for new objects and for objects loaded from the
		' database. Each instance therefore registers a tPlatobnyTerminalValidator with
		' ValidatorGlobal and binds the result through InitValidator.
		InitValidator(ValidatorGlobal.PridajValidator(New tPlatobnyTerminalValidator))
	End Sub

	<DXDisplayName(GetType(tPlatobnyTerminal), "EcoSunDataRes", "Cislo", "Číslo terminálu")>
	Public Property Cislo As String
		Get
			Return _Cislo
		End Get
		Set(ByVal value As String)
			SetPropertyValue("Cislo", _Cislo, value)
		End Set
	End Property

	''' <summary>
	''' Stored as a Long, so a terminal that has never been saved starts at 0.
	''' </summary>
	<DXDisplayName(GetType(tPlatobnyTerminal), "EcoSunDataRes", "CisloPoslednejTransakcie", "Číslo poslednej transakcie")>
	Public Property CisloPoslednejTransakcie As Long
		Get
			Return _CisloPoslednejTransakcie
		End Get
		Set(ByVal value As Long)
			SetPropertyValue("CisloPoslednejTransakcie", _CisloPoslednejTransakcie, value)
		End Set
	End Property

	Public Overrides ReadOnly Property LogString As String
		Get
			Return Cislo
		End Get
	End Property

End Class
