' Coordinates one accounting batch: it owns the unit of work, the collection of generated journal
' lines and the batch number and date. GenerovanieUctovnejDavky must run first, since it creates
' the unit of work and the empty Davka that the other members use. GenerujDavku hands control to a
' GeneratorDavky. Commit then validates, writes and merges documents of this batch.
' DoplnPolozkyDokladov adds the lines of merged documents, and ReleaseUow disposes everything.
' Progress is reported through the Priebeh event, which generators trigger via RaisePriebeh.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class GenerovanieDavky
	Public Event Priebeh(ByVal info1 As String, ByVal info2 As String, ByVal info3 As String, ByVal infoValue As Integer, ByVal Cancel As Boolean, ByVal Progress2 As Boolean)
	Public Property oAplikaciaData As AplikaciaDataEcosun
	Public Property Zapis As Boolean = False
	Public Property uow As UnitOfWorkEcoSun
	Public Property Davka As XPCollectionSun(Of tDennik)
	''' <summary>
	''' True when the unit of work holds no validation messages.
	''' </summary>
	ReadOnly Property ValidaciaOK As Boolean
		Get
			Return (uow.ZoznamValidacnychSprav.Count = 0)
		End Get
	End Property
	Public VrateneDoDavkyText As String
	Public PorusenePravidla As List(Of String) = New List(Of String)()
	Private Generator As GeneratorDavky
	Public Property _CisloDavky As Long
	ReadOnly Property CisloDavky As Long
		Get
			Return _CisloDavky
		End Get
	End Property
	Public Property _DatumDavky As DateTime
	ReadOnly Property DatumDavky As DateTime
		Get
			Return _DatumDavky
		End Get
	End Property


	Public Sub New(ByVal lAppData As AplikaciaDataEcosun)
		oAplikaciaData = lAppData
		' Tick count serves as a batch number that differs between runs; Commit filters the merge
		' by it.
		_CisloDavky = Now.Ticks
		_DatumDavky = Now
	End Sub

	Friend Sub RaisePriebeh(ByVal linfo1 As String, ByVal linfo2 As String, ByVal linfo3 As String, ByVal linfoValue As Integer, ByVal lCancel As Boolean, ByVal lProgress2 As Boolean)
		RaiseEvent Priebeh(linfo1, linfo2, linfo3, linfoValue, lCancel, lProgress2)
	End Sub

	Public Overridable Sub GenerovanieUctovnejDavky()
		uow = New UnitOfWorkEcoSun(oAplikaciaData)
		' Audit logging is turned off for generated batch data.
		uow.RezimAuditLogu = eRezimAuditLogu.NeZapisat
		Davka = New XPCollectionSun(Of tDennik)(uow, False)
	End Sub

	Protected Sub GenerujDavku(ByVal gen As GeneratorDavky)
		Generator = gen
		gen.GenerovanieUctovnejDavky()
	End Sub

	Public Function Commit() As Boolean
		Dim Validacia As Boolean = True
		' Only journal lines and documents are validated, and only when the settings do not allow
		' skipping validation.
		If oAplikaciaData.Nastavenia.GlobalPu.GenerovatDavkuBezValidacie = False Then
			Validacia = uow.Validacia(eUowValidacia.Vsetky, New Type() {GetType(tDennik), GetType(tDennikDoklad)}, False)
		End If
		If Validacia = False Then
			PorusenePravidla = uow.ZoznamValidacnychSprav.ToList
		End If
		' When validation fails and may not be skipped, nothing is written and the broken rules
		' stay in PorusenePravidla.
		If Validacia Or oAplikaciaData.Nastavenia.GlobalPu.GenerovatDavkuBezValidacie Then
			WaitForStartApp(True, "účtovnej dávky a príznakov zaúčtovania", "Prebieha zápis", Nothing, Nothing, False)
			uow.CommitChanges()

			WaitForStartApp(True, "dávky s denníkom podľa druhu a čísla", "Zlúčenie dokladov", Nothing, Nothing, False)
			' The merge runs after the commit, so it sees the saved lines of this batch.
			VrateneDoDavkyText = tDennik.ZlucitDokladyPodlaDruhuCisla(CriteriaOperator.Parse("Davka = ?", CisloDavky), uow)
			RaisePriebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
		End If

		Return Validacia
	End Function

	Public Sub DoplnPolozkyDokladov()
		' Grouping by document yields each merged document once, even when several batch lines
		' point to it.
		Dim Doklady = From dav As tDennik In Davka Where dav.DennikDoklad.BolZluceny Group dav By key = New With {Key dav.DennikDoklad} Into Group Select key.DennikDoklad

		For Each Doklad As tDennikDoklad In Doklady
			For Each Polozka As tDennik In Doklad.Polozky
				Davka.Add(Polozka)
			Next
		Next
	End Sub
	Public Sub ReleaseUow()
		' Null-conditional calls let this run even when generation never started and the objects
		' are still Nothing.
		Davka?.Dispose()
		uow?.Dispose()
		Generator?.Dispose()
	End Sub
End Class
