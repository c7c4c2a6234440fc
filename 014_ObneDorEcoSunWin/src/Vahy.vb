Option Strict On
Option Explicit On
Option Infer Off

Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Info

''' <summary>
''' Sin pre prácu s váhami
''' </summary>
Public Class Vahy
	Implements IDisposable
	Protected ReadOnly ADE As AplikaciaDataEcosun
	Protected ReadOnly Uow As UnitOfWorkEcoSun
	Protected ReadOnly MainForm As Form

	''' <summary>
	''' Nameraná hmotnosť z Váhy
	''' </summary>
	Public Overridable ReadOnly Property Hmotnost As Decimal

	Public Overridable ReadOnly Property OK As Boolean

	Public Enum eTyp
		Nedefinovany
		MettlerToledoFreshWay
		MettlerToledobPlus
	End Enum

#Region "Delegát a Udalost - načítaný EAN"
	Private Delegate Sub DelUdalostEAN(ByVal pEAN As String)

	Public Event EAN(ByVal pEAN As String)
#End Region

	''' <summary>
	''' Konštruktor
	''' </summary>
	''' <param name="pADE">Dátová aplikácia</param>
	''' <param name="pMainForm">Hlavný Formulár, ktorý využíva túto vrstvu, kvôli invoke na UI</param>
	Public Sub New(ByVal pADE As AplikaciaDataEcosun, ByVal pMainForm As Form)
		ADE = pADE

		MainForm = pMainForm

		' Without application data, Uow stays Nothing.
		If ADE IsNot Nothing Then
			Uow = New UnitOfWorkEcoSun(ADE)
		End If
	End Sub

	''' <summary>
	''' Dispose
	''' </summary>
	Public Overridable Sub Dispose() Implements IDisposable.Dispose
	End Sub

	Public Overridable Function Inicializacia(ByRef pChyba As String) As Boolean
		pChyba = String.Empty

		Return True
	End Function

	''' <summary>
	''' The base class exports nothing. It returns False with an empty error list.
	''' </summary>
	Public Overridable Function ExportKartyVsetko(ByVal pSkladOid As Guid, ByRef pChyby As List(Of ListRiadok)) As Boolean
		pChyby = New List(Of ListRiadok)

		Return False
	End Function

	Public Overridable Function Test(ByRef pChyba As String) As Boolean
		pChyba = String.Empty

		Return False
	End Function

	Public Sub VyvolajUdalostEAN(ByVal pEAN As String)
		' Invoke runs the handlers on the main form's UI thread and blocks until they finish. With
		' no main form, the EAN event is never raised.
		MainForm?.Invoke(New DelUdalostEAN(AddressOf UdalostEAN), {pEAN})
	End Sub

	Private Sub UdalostEAN(ByVal pEAN As String)
		RaiseEvent EAN(pEAN)
	End Sub

	Public Sub ZapisPropertyHmotnost(ByVal pHmotnost As Decimal)
		' Hmotnost is read-only to callers, so the value goes straight into its backing field.
		_Hmotnost = pHmotnost
	End Sub

	''' <summary>
	''' Výpočet, či je na tomto počítači zapnutá niektorá z podporovaných váh
	''' </summary>
	''' <param name="pADE"></param>
	''' <returns>True, ak je niektorýkoľvek typ váhy zapnutý</returns>
	Public Shared Function VratJeZapnuty(ByVal pADE As AplikaciaDataEcosun) As Boolean

		' Starts False, and either enabled model sets it True. pADE must not be Nothing.
		Dim jeZapnuty As Boolean

		If pADE.Nastavenia.Pocitac.MettlerToledoFreshWayZapnuty Then jeZapnuty = True
		If pADE.Nastavenia.Pocitac.MettlerToledobPlusZapnuty Then jeZapnuty = True

		Return jeZapnuty
	End Function

End Class
