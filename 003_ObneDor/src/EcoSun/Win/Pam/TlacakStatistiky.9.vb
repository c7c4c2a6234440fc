' Keeps the form's computed Riadok rows in step with the rows a user types, and handles the
' PrvaPomoc month pickers, the PrvaPomoc dialog and cleanup when the form is left. Validating a
' component row queues AktualizujSumar, which rebuilds the first-level subtotals and then calls
' SumarizacneRiadky for the higher totals. Validating a row that feeds only the higher totals
' queues SumarizacneRiadky alone. Both methods read and write the shared lPamPracUNP object, and
' the order matters because the higher totals read the subtotals. StatVykazPraca is a separate
' plain holder for header text and twenty decimal table values.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Spr
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DataObjekty = ObneDor.Fw.Data
Imports FwData = ObneDor.Fw.Data
Imports FwWin = ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class TlacakStatistiky
	Inherits TlacakEcoSun



	''' <summary>
	''' Computes the top-level totals in dependency order: Riadok24 comes first because Riadok39
	''' adds it, and Riadok39 and Riadok65 come before Riadok67. Riadok65 repeats the Riadok40 to
	''' Riadok56 terms of Riadok60 but leaves out Riadok39, so Riadok67 = Riadok39 + Riadok65 -
	''' Riadok66; for example 100 + 40 - 15 = 125. Any value typed into these five rows is
	''' overwritten on the next call.
	''' </summary>
	Private Sub SumarizacneRiadky()

		' For example, Riadok15 = 15, Riadok18 = 3 and Riadok21 to Riadok23 at 0 give Riadok24 =
		' 18.
		lPamPracUNP.Riadok24 = lPamPracUNP.Riadok15 + lPamPracUNP.Riadok18 + lPamPracUNP.Riadok21 + lPamPracUNP.Riadok22 +
													lPamPracUNP.Riadok23


		lPamPracUNP.Riadok39 = lPamPracUNP.Riadok24 + lPamPracUNP.Riadok25 + lPamPracUNP.Riadok30 +
													lPamPracUNP.Riadok31 + lPamPracUNP.Riadok32 + lPamPracUNP.Riadok33 + lPamPracUNP.Riadok38

		lPamPracUNP.Riadok60 = lPamPracUNP.Riadok39 + lPamPracUNP.Riadok40 + lPamPracUNP.Riadok48 + lPamPracUNP.Riadok50 +
													lPamPracUNP.Riadok55 + lPamPracUNP.Riadok56


		lPamPracUNP.Riadok65 = lPamPracUNP.Riadok40 + lPamPracUNP.Riadok48 + lPamPracUNP.Riadok50 + lPamPracUNP.Riadok55 +
													lPamPracUNP.Riadok56 + lPamPracUNP.Riadok61 + lPamPracUNP.Riadok62 + lPamPracUNP.Riadok63


		lPamPracUNP.Riadok67 = lPamPracUNP.Riadok39 + lPamPracUNP.Riadok65 - lPamPracUNP.Riadok66
	End Sub

	''' <summary>
	''' Despite its name, this handles rows 02, 03, 08 and 09. BeginInvoke posts AktualizujSumar to
	''' the form's message queue, so it runs after the Validating event has returned rather than
	''' inside it. e is left untouched, so this validation never cancels.
	''' </summary>
	Private Sub BCalcEditRiadok01_Validating(sender As System.Object, e As CancelEventArgs) Handles BCalcEditRiadok02.Validating, BCalcEditRiadok03.Validating, BCalcEditRiadok08.Validating, BCalcEditRiadok09.Validating

		BeginInvoke(New InvokeDelegate(AddressOf AktualizujSumar))

	End Sub

	''' <summary>
	''' Rebuilds each first-level subtotal from its component rows and then calls SumarizacneRiadky.
	''' That call must stay last because Riadok15, 18, 25, 33, 40, 50 and 56 feed the higher totals.
	''' Riadok01, 07 and 11 feed nothing further here. Each run overwrites any value typed directly
	''' into a subtotal row.
	''' </summary>
	Private Sub AktualizujSumar()

		lPamPracUNP.Riadok01 = lPamPracUNP.Riadok02 + lPamPracUNP.Riadok03

		lPamPracUNP.Riadok07 = lPamPracUNP.Riadok08 + lPamPracUNP.Riadok09

		lPamPracUNP.Riadok11 = lPamPracUNP.Riadok12 + lPamPracUNP.Riadok13

		' For example, Riadok16 = 10 and Riadok17 = 5 give Riadok15 = 15, which SumarizacneRiadky
		' then adds into Riadok24.
		lPamPracUNP.Riadok15 = lPamPracUNP.Riadok16 + lPamPracUNP.Riadok17

		lPamPracUNP.Riadok18 = lPamPracUNP.Riadok19 + lPamPracUNP.Riadok20

		lPamPracUNP.Riadok25 = lPamPracUNP.Riadok26 + lPamPracUNP.Riadok27 + lPamPracUNP.Riadok28 + lPamPracUNP.Riadok29

		lPamPracUNP.Riadok33 = lPamPracUNP.Riadok34 + lPamPracUNP.Riadok35 + lPamPracUNP.Riadok36 + lPamPracUNP.Riadok37

		lPamPracUNP.Riadok40 = lPamPracUNP.Riadok41 + lPamPracUNP.Riadok42 + lPamPracUNP.Riadok43 + lPamPracUNP.Riadok44 +
													lPamPracUNP.Riadok45 + lPamPracUNP.Riadok46 + lPamPracUNP.Riadok47

		lPamPracUNP.Riadok50 = lPamPracUNP.Riadok51 + lPamPracUNP.Riadok52 + lPamPracUNP.Riadok53 + lPamPracUNP.Riadok54

		lPamPracUNP.Riadok56 = lPamPracUNP.Riadok57 + lPamPracUNP.Riadok58 + lPamPracUNP.Riadok59

		SumarizacneRiadky()

	End Sub

	Private Sub BCalcEditRiadok12_Validating(sender As System.Object, e As CancelEventArgs) Handles BCalcEditRiadok12.Validating

		BeginInvoke(New InvokeDelegate(AddressOf AktualizujSumar))

	End Sub

	Private Sub BCalcEditRiadok16_Validating(sender As System.Object, e As CancelEventArgs) Handles BCalcEditRiadok16.Validating, BCalcEditRiadok17.Validating

		BeginInvoke(New InvokeDelegate(AddressOf AktualizujSumar))

	End Sub

	Private Sub BCalcEditRiadok19_Validating(sender As System.Object, e As CancelEventArgs) Handles BCalcEditRiadok19.Validating, BCalcEditRiadok20.Validating

		BeginInvoke(New InvokeDelegate(AddressOf AktualizujSumar))

	End Sub

	Private Sub BCalcEditRiadok26_Validating(sender As System.Object, e As CancelEventArgs) Handles BCalcEditRiadok26.Validating, BCalcEditRiadok27.Validating,
																									BCalcEditRiadok28.Validating, BCalcEditRiadok29.Validating

		BeginInvoke(New InvokeDelegate(AddressOf AktualizujSumar))

	End Sub

	Private Sub BCalcEditRiadok34_Validating(sender As System.Object, e As CancelEventArgs) Handles BCalcEditRiadok34.Validating, BCalcEditRiadok35.Validating,
																									BCalcEditRiadok36.Validating, BCalcEditRiadok37.Validating

		BeginInvoke(New InvokeDelegate(AddressOf AktualizujSumar))

	End Sub

	Private Sub BCalcEditRiadok41_Validating(sender As System.Object, e As CancelEventArgs) Handles BCalcEditRiadok41.Validating, BCalcEditRiadok42.Validating, BCalcEditRiadok43.Validating,
								BCalcEditRiadok44.Validating, BCalcEditRiadok45.Validating, BCalcEditRiadok46.Validating, BCalcEditRiadok47.Validating

		BeginInvoke(New InvokeDelegate(AddressOf AktualizujSumar))

	End Sub

	Private Sub BCalcEditRiadok51_Validating(sender As System.Object, e As CancelEventArgs) Handles BCalcEditRiadok51.Validating, BCalcEditRiadok52.Validating,
																									BCalcEditRiadok53.Validating, BCalcEditRiadok54.Validating

		BeginInvoke(New InvokeDelegate(AddressOf AktualizujSumar))

	End Sub

	Private Sub BCalcEditRiadok57_Validating(sender As System.Object, e As CancelEventArgs) Handles BCalcEditRiadok57.Validating, BCalcEditRiadok58.Validating,
																									BCalcEditRiadok59.Validating

		BeginInvoke(New InvokeDelegate(AddressOf AktualizujSumar))

	End Sub

	''' <summary>
	''' Handles rows that feed only the higher totals, including the subtotal and total rows
	''' themselves, so it queues SumarizacneRiadky alone. A value typed into Riadok15 survives this
	''' pass but is replaced by Riadok16 + Riadok17 the next time AktualizujSumar runs. A value
	''' typed into Riadok24, 39 or 65 is overwritten by this same queued pass.
	''' </summary>
	Private Sub BCalcEditRiadok15_EditValueChanged(sender As System.Object, e As CancelEventArgs) Handles BCalcEditRiadok15.Validating, BCalcEditRiadok18.Validating,
	 BCalcEditRiadok21.Validating, BCalcEditRiadok22.Validating, BCalcEditRiadok23.Validating, BCalcEditRiadok24.Validating, BCalcEditRiadok25.Validating,
	 BCalcEditRiadok30.Validating, BCalcEditRiadok31.Validating, BCalcEditRiadok32.Validating, BCalcEditRiadok33.Validating, BCalcEditRiadok38.Validating,
	 BCalcEditRiadok39.Validating, BCalcEditRiadok40.Validating, BCalcEditRiadok48.Validating, BCalcEditRiadok50.Validating, BCalcEditRiadok55.Validating,
	 BCalcEditRiadok56.Validating, BCalcEditRiadok61.Validating, BCalcEditRiadok62.Validating, BCalcEditRiadok63.Validating, BCalcEditRiadok64.Validating,
	 BCalcEditRiadok65.Validating, BCalcEditRiadok66.Validating

		BeginInvoke(New InvokeDelegate(AddressOf SumarizacneRiadky))

	End Sub

	''' <summary>
	''' Although named Validated, this handles EditValueChanged, so it reruns on every selection
	''' change. CInt turns a Nothing value into 0. The month is passed with 6 to
	''' DatumUdrzaniaMiestaDo to fill the text box, then stored in PrvaPomocMesiscDo.
	''' </summary>
	Private Sub BLookUpEditDO_Validated(sender As System.Object, e As EventArgs) Handles BLookUpEditDO.EditValueChanged

		BTextEditUdrzaneMiestaDo.Text = DatumUdrzaniaMiestaDo(CInt(BLookUpEditDO.EditValue), 6)
		PrvaPomocMesiscDo = CInt(BLookUpEditDO.EditValue)

	End Sub

	''' <summary>
	''' ShowDialog blocks until the dialog closes, and a form shown modally is not disposed on
	''' close, which is why Dispose is called explicitly. Counts are recomputed from colPrvaPomoc
	''' only after the dialog has closed, since the same collection is passed into it.
	''' </summary>
	Private Sub BSimpleButtonZobrazZamesPrvaPomoc_Click(sender As System.Object, e As EventArgs) Handles BSimpleButtonZobrazZamesPrvaPomoc.Click

		Dim lGridPrvaPomoc As New GridPrvaPomoc(oAplikaciaWin, colPrvaPomoc)

		lGridPrvaPomoc.ShowDialog()
		lGridPrvaPomoc.Dispose()

		NapocitatPoctyPrvaPomoc(colPrvaPomoc)

	End Sub

	''' <summary>
	''' Unlike the DO picker, this only stores the month and derives no text.
	''' </summary>
	Private Sub BLookUpEditOD_EditValueChanged(sender As System.Object, e As EventArgs) Handles BLookUpEditOD.EditValueChanged

		PrvaPomocMesiacOd = CInt(BLookUpEditOD.EditValue)

	End Sub

	Private Sub TlacakStatistiky_Leave(sender As Object, e As EventArgs) Handles Me.Leave

		Dim oUow As DataObjekty.UnitOfWorkSun

		oUow = Me.Uow

		' The null-conditional test exits when either Uow or its AplikaciaData is Nothing, so
		' ZmazTlacakPam runs only with both present.
		If oUow?.AplikaciaData Is Nothing Then Exit Sub
		lInitPAM.ZmazTlacakPam(oUow.AplikaciaData)

	End Sub

	''' <summary>
	''' Parameterless, matching AktualizujSumar and SumarizacneRiadky so both can be queued through
	''' BeginInvoke.
	''' </summary>
	Public Delegate Sub InvokeDelegate()

	End Class


	''' <summary>
	''' Plain data holder with no logic. Header fields, including Hodiny and Minuty, are kept as
	''' strings, and Tab5_1 to Tab5_20 are Decimal values that stay 0 when unset.
	''' </summary>
	Public Class StatVykazPraca

		Public Property Obdobie As String
		Public Property Mesiac As String
		Public Property Ico As String
		Public Property DoplnkovyKod As String
		Public Property Organizacia As String
		Public Property Adresa As String
		Public Property KodOkresu As String
		Public Property Hodiny As String
		Public Property Minuty As String
		Public Property HlavnaCinnost As String
		Public Property SkNace As String
		Public Property Okres As String
		Public Property DatumOdoslania As String
		Public Property Tab5_1 As Decimal
		Public Property Tab5_2 As Decimal
		Public Property Tab5_3 As Decimal
		Public Property Tab5_4 As Decimal
		Public Property Tab5_5 As Decimal
		Public Property Tab5_6 As Decimal
		Public Property Tab5_7 As Decimal
		Public Property Tab5_8 As Decimal
		Public Property Tab5_9 As Decimal
		Public Property Tab5_10 As Decimal
		Public Property Tab5_11 As Decimal
		Public Property Tab5_12 As Decimal
		Public Property Tab5_13 As Decimal
		Public Property Tab5_14 As Decimal
		Public Property Tab5_15 As Decimal
		Public Property Tab5_16 As Decimal
		Public Property Tab5_17 As Decimal
		Public Property Tab5_18 As Decimal
		Public Property Tab5_19 As Decimal
		Public Property Tab5_20 As Decimal

	End Class

End Namespace
