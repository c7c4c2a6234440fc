' Edits one cash-drawer movement record (tZasuvka) and, for most movement kinds, sends the deposit
' or withdrawal to the fiscal printer. InitProperties binds the fields and narrows the selectable
' movement kinds, and each kind change runs Zmena so that only the income or only the expense
' amount can be entered. Before saving, BeforeSave rejects edits to already printed records and
' runs Validator, and the BeforeEditObjectSave handler prints through Tlac and sets the state
' character: " " for new, "U" for printed or closed, "E" for a failed print.
Option Compare Text
Imports System.Linq.Expressions
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Public Class EditShopZasuvka
	Inherits _frmEditDetail
	''' <summary>
	''' Lets Zmena be queued through BeginInvoke from the combo's change event.
	''' </summary>
	Private Delegate Sub DelZmena()
	Private ReadOnly Property EditZasuvka As tZasuvka
		Get
			Return CType(Me.EditObject, tZasuvka)
		End Get
	End Property
	Private ReadOnly Property Fiscal As FiscalEcoSun
		Get
			Return ADE.SpolocneAppDataEcoSun.Fiscal
		End Get
	End Property
	Private ReadOnly Property ADE As AplikaciaDataEcosun
		Get
			Return CType(Me.AplikaciaData, AplikaciaDataEcosun)
		End Get
	End Property
	''' <summary>
	''' Each kind either allows income or allows expense, never both. Kinds not listed leave both
	''' editors as they are.
	''' </summary>
	Private Sub Zmena()
		' Pending binding edits are committed first, so DruhPohybu already holds the value just
		' chosen in the combo.
		Me.BindingContext(Me.EditCollection).EndCurrentEdit()
		Select Case Me.EditZasuvka.DruhPohybu
			Case tZasuvka.eZasuvkaPohyb.VklademZPokladne, tZasuvka.eZasuvkaPohyb.VkladUvodny, tZasuvka.eZasuvkaPohyb.Vklad, tZasuvka.eZasuvkaPohyb.VkladZLoterie, tZasuvka.eZasuvkaPohyb.VkladKorekciaFiscal, tZasuvka.eZasuvkaPohyb.VkladKorekciaData
				BCalcEditPrijem.Enabled = True : BCalcEditVydaj.Enabled = False : Me.EditZasuvka.Vydaj = 0
			Case tZasuvka.eZasuvkaPohyb.MalaPokladna, tZasuvka.eZasuvkaPohyb.PrevodHotovosti, tZasuvka.eZasuvkaPohyb.Vyber, tZasuvka.eZasuvkaPohyb.VyberNaLoteriu, tZasuvka.eZasuvkaPohyb.VyberNaVklady, tZasuvka.eZasuvkaPohyb.VyberTrzbaBezhotovost, tZasuvka.eZasuvkaPohyb.VyberKorekciaFiscal, tZasuvka.eZasuvkaPohyb.VyberKorekciaData
				BCalcEditPrijem.Enabled = False : BCalcEditVydaj.Enabled = True : Me.EditZasuvka.Prijem = 0
		End Select
	End Sub
	''' <summary>
	''' Shows a wait message around the printer call and returns the printer's success flag. Kinds
	''' matching no case, such as VklademZPokladne and the two data corrections, send nothing to the
	''' printer and return False.
	''' </summary>
	Private Function Tlac() As Boolean
		Dim niecoSaDeje As Boolean = False
		WaitForStartApp(True, "Fiškálna tlačiareň pracuje...", "ČP", Nothing, Nothing, False)
		Select Case Me.EditZasuvka.DruhPohybu
			Case tZasuvka.eZasuvkaPohyb.VkladUvodny, tZasuvka.eZasuvkaPohyb.VkladZLoterie
				niecoSaDeje = Fiscal.ZasuvkaVklad(Me.EditZasuvka.Prijem, Me.EditZasuvka.Poznamka)
			Case tZasuvka.eZasuvkaPohyb.Vklad
				niecoSaDeje = Fiscal.ZasuvkaVklad(Me.EditZasuvka.Prijem, "Úvodný denný vklad")
			Case tZasuvka.eZasuvkaPohyb.VkladKorekciaFiscal
				niecoSaDeje = Fiscal.ZasuvkaVklad(Me.EditZasuvka.Prijem, "Korekcia - fiškál")
			Case tZasuvka.eZasuvkaPohyb.MalaPokladna, tZasuvka.eZasuvkaPohyb.PrevodHotovosti, tZasuvka.eZasuvkaPohyb.Vyber, tZasuvka.eZasuvkaPohyb.VyberNaLoteriu, tZasuvka.eZasuvkaPohyb.VyberNaVklady, tZasuvka.eZasuvkaPohyb.VyberTrzbaBezhotovost
				niecoSaDeje = Fiscal.ZasuvkaVyber(Me.EditZasuvka.Vydaj, Me.EditZasuvka.Poznamka)
			Case tZasuvka.eZasuvkaPohyb.VyberKorekciaFiscal
				niecoSaDeje = Fiscal.ZasuvkaVyber(Me.EditZasuvka.Vydaj, "Korekcia - fiškál")
		End Select
		WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
		Return niecoSaDeje
	End Function
	''' <summary>
	''' Corrections and a remote printer skip the check. Otherwise the expense is compared with the
	''' day's sales plus deposits plus invoice payments. For example, 500 + 100 + 50 gives 650, so a
	''' withdrawal of 700 asks for confirmation, and declining cancels the save.
	''' </summary>
	Private Function Validator() As Boolean
		Dim vsetkoOK As Boolean = True
		If Me.EditZasuvka.DruhPohybu = tZasuvka.eZasuvkaPohyb.VkladKorekciaData Or Me.EditZasuvka.DruhPohybu = tZasuvka.eZasuvkaPohyb.VyberKorekciaData Or Me.EditZasuvka.DruhPohybu = tZasuvka.eZasuvkaPohyb.VkladKorekciaFiscal Or Me.EditZasuvka.DruhPohybu = tZasuvka.eZasuvkaPohyb.VyberKorekciaFiscal Then Return True
		If Fiscal.TypFiscal = FiscalEcoSun.eTypFiscal.RemoteFiscal Then Return True
		Dim ZKasa As Decimal = Fiscal.TotalZaDenPredaj
		Dim VkladVybery As Decimal = Fiscal.TotalZaDenVklad + Fiscal.TotalZaDenUhradaFaktury
		Dim obrat As Decimal = ZKasa + VkladVybery
		If Me.EditZasuvka.Vydaj > obrat Then
			If Not Info.Yn("Výber je väčší ako suma denného obratu, vkladov a úhrad faktúr vo fiškálnej tlačiarni!", "Pokračovať vo výdaji hotovosti?") Then vsetkoOK = False
		End If
		Return vsetkoOK
	End Function
	Public Sub New()
		' This call is required by the designer.
		InitializeComponent()
	End Sub
	Public Sub New(ByVal EDP As EditDetailParametre)
		MyBase.New(EDP)
		' This call is required by the designer.
		InitializeComponent()
		InitProperties()
	End Sub
	''' <summary>
	''' Kinds that are not entered by hand here are removed from the list. Vklad is offered only if
	''' this printer's DKP already has a Vklad record that is not yet in a daily closing. The
	''' non-cash withdrawal kind depends on a shop setting, and all four correction kinds are
	''' offered only in service mode.
	''' </summary>
	Private Sub InitProperties()
		Me.BindImageComboBoxEditEnum(BLookUpDpohz, GetType(tZasuvka.eZasuvkaPohyb), "DruhPohybu", False)
		BLookUpDpohz.OdstranItem(CType(tZasuvka.eZasuvkaPohyb.VkladUvodny, [Enum]))
		BLookUpDpohz.OdstranItem(CType(tZasuvka.eZasuvkaPohyb.VklademZPokladne, [Enum]))
		BLookUpDpohz.OdstranItem(CType(tZasuvka.eZasuvkaPohyb.MalaPokladna, [Enum]))
		BLookUpDpohz.OdstranItem(CType(tZasuvka.eZasuvkaPohyb.VyberNaLoteriu, [Enum]))
		BLookUpDpohz.OdstranItem(CType(tZasuvka.eZasuvkaPohyb.VkladZLoterie, [Enum]))
		If Not New XPQuery(Of tZasuvka)(Me.EditUnitOfWork).Where(Function(x) x.DKP = Fiscal.DKP And x.DokladDennejUzavierky Is Nothing And x.DruhPohybu = tZasuvka.eZasuvkaPohyb.Vklad).Any Then BLookUpDpohz.OdstranItem(CType(tZasuvka.eZasuvkaPohyb.Vklad, [Enum]))
		If Not AplikaciaData.Nastavenia.GlobalShop.ZasuvkaEvidovatBezhotovost Then BLookUpDpohz.OdstranItem(CType(tZasuvka.eZasuvkaPohyb.VyberTrzbaBezhotovost, [Enum]))
		If Not Systemove.ServisnyMod Then BLookUpDpohz.OdstranItem(CType(tZasuvka.eZasuvkaPohyb.VkladKorekciaFiscal, [Enum]), CType(tZasuvka.eZasuvkaPohyb.VyberKorekciaFiscal, [Enum]), CType(tZasuvka.eZasuvkaPohyb.VkladKorekciaData, [Enum]), CType(tZasuvka.eZasuvkaPohyb.VyberKorekciaData, [Enum]))

		Me.BindXpoTextEdit(Me.BCalcEditPrijem, "Prijem")
		Me.BindXpoTextEdit(Me.BCalcEditVydaj, "Vydaj")
		Me.BindXpoTextEdit(Me.BTextEditPozn, "Poznamka")
		Me.InitPanels()
	End Sub
	Private Sub EditZasuvka_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
		If Systemove.IsDesignMode Then Return
		' Runs on every load, resetting the state to blank and tying the record to the current
		' printer's DKP.
		Me.EditZasuvka.Stav = " "c
		Me.EditZasuvka.DKP = Fiscal.DKP
	End Sub
	Private Sub BLookUpDpohz_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpDpohz.EditValueChanged
		' The call is deferred until the change event has finished, so Zmena sees the committed
		' value.
		Me.BeginInvoke(New DelZmena(AddressOf Zmena))
	End Sub
	Private Sub EditShopZasuvka_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
		' Records already marked "U" are skipped, so a save never prints them a second time.
		If Me.EditZasuvka.Stav <> "U"c Then
			' Data corrections are closed with a fixed note and never reach the printer.
			If Me.EditZasuvka.DruhPohybu = tZasuvka.eZasuvkaPohyb.VkladKorekciaData Or Me.EditZasuvka.DruhPohybu = tZasuvka.eZasuvkaPohyb.VyberKorekciaData Then
				Me.EditZasuvka.Poznamka = "Korekcia - dáta"
				Me.EditZasuvka.Stav = "U"c
				Me.EditZasuvka.DatumUzatvorenia = Now
				Return
			End If
			' A successful print copies the printer's receipt and daily-closing numbers onto the
			' record. A failure marks the record "E", which leaves it editable for another
			' attempt.
			If Tlac() Then
				Me.EditZasuvka.CisloDokladu = Fiscal.Paragon_Cislo
				Me.EditZasuvka.CisloUzavierky = Fiscal.Paragon_CisloDU
				Me.EditZasuvka.Stav = "U"c
				Me.EditZasuvka.DatumUzatvorenia = Now
			Else
				Me.EditZasuvka.Stav = "E"c
			End If
		End If
	End Sub
	Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved
		' An existing record that was already printed cannot be saved again.
		If Not Me.EditZasuvka.NovyZaznam And Me.EditZasuvka.Stav = "U"c Then
			Info.Vystraha("Vytlačený zápis do peňažnej zásuvky nie je možné meniť!")
			Return OdpovedPredSaved.Cancel
		End If

		If Not Validator() Then Return OdpovedPredSaved.Cancel
		Return MyBase.BeforeSave(TypSave)
	End Function
	Public Overrides Function Save(ByVal TypSave As SavedType) As Boolean
		' Fiscal corrections are only printed and reported as saved. MyBase.Save is bypassed, so
		' this override writes nothing for them.
		If Me.EditZasuvka.DruhPohybu = tZasuvka.eZasuvkaPohyb.VkladKorekciaFiscal Or Me.EditZasuvka.DruhPohybu = tZasuvka.eZasuvkaPohyb.VyberKorekciaFiscal Then
			Tlac()
			Return True
		Else
			Return MyBase.Save(TypSave)
		End If
	End Function
End Class
End Namespace
