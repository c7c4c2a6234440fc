' Developer-only button handlers for a partial form class, each running a one-off maintenance or
' test routine against the form's data context (AplikaciaData or ADE). Each handler opens its own
' unit of work, so handlers share no state. Routines include building a DELETE script for yearly
' tables, repeatedly committing one change, adding a software record to qualifying organizations,
' exporting and importing document types through a file, and opening a test form. Option Compare
' Text makes VB string comparisons in this file case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class frmVyvojar
	Inherits bXtraFormEcoSun

	Implements iFiscalEcoSunForm


	Private Sub BSimpleButtonZoznamTabuliek_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZoznamTabuliek.Click

		Dim unit = New UnitOfWorkEcoSun(Me.AplikaciaData)

		' The % wildcards match any of the three substrings anywhere in Aplikacia.
		Dim x As XPCollectionSun(Of tZoznamTabuliek) = New XPCollectionSun(Of tZoznamTabuliek)(unit, CriteriaOperator.Parse($"{NameOf(tZoznamTabuliek.Aplikacia)} like ? or {NameOf(tZoznamTabuliek.Aplikacia)} like ? or {NameOf(tZoznamTabuliek.Aplikacia)} like ?", "%Fenrevel%", "%Pu%", "%Shop%"))

		Dim pocet As Integer
		Dim tabName As String
		Dim str As String = String.Empty

		For Each z In x.OrderBy(Function(xx) xx.Nazov)

			tabName = String.Empty

			' The empty branch skips rows whose Aplikacia contains "Pam". String.Contains stays
			' case-sensitive under Option Compare Text.
			If z.Aplikacia.Contains("Pam") Then
			Else
				If z.ZachovatPriCisteni = eZachovat._Vsetky Then
					Continue For
				End If
				' Only yearly tables get a name. For example, Tabulka "tX" yields "DELETE FROM
				' tX_2022;", and non-yearly tables produce no statement.
				If z.JeRocna Then
					tabName = $"{z.Tabulka}_2022"
				End If


				If tabName.IsNotEmpty Then
					str &= $"DELETE FROM {tabName};" & vbCrLf
					pocet += 1
				End If
			End If

		Next

		' The script is only printed and never executed.
		SpolFun.DebugPrint(str)

	End Sub
	Private Sub BSimpleButtonXpoAsync_Click(sender As Object, e As EventArgs) Handles BSimpleButtonXpoAsync.Click


		Dim unit = New UnitOfWorkEcoSun(Me.AplikaciaData)

		Dim uloha = (From u In unit.Query(Of tUloha)).FirstOrDefault

		' Every iteration commits on its own, so there are 10000 separate saves.
		For i = 1 To 10000
			uloha.Datum = Now

			unit.CommitChanges()

		Next

	End Sub


	Private Sub btnEswFinstat_Click(sender As Object, e As EventArgs) Handles btnEswFinstat.Click


		Using unit = New UnitOfWorkEcoSun(Me.ADE)

			' Distinct keeps each organization once, even when several of its records qualify.
			Dim organizacie = (From o In unit.Query(Of tEvidovanySW) Where (o.SkupinaSW.Nazov = "DnPU" Or o.SkupinaSW.Nazov = "DnJU" Or o.SkupinaSW.Nazov = "DnFENREVEL" Or o.SkupinaSW.Nazov = "CRM" Or o.SkupinaSW.Nazov = "PRO") And o.Vyradeny = False _
							   And o.NegenerovatUP = False Select o.Organizacia).Distinct.ToList

			Dim esw As tEvidovanySW

			For Each org As tOrganizacia In organizacie


				' Organizations that already have an active "DnFU" record get no new one.
				If org.Programy.Cast(Of tEvidovanySW).Any(Function(s) Not s.Vyradeny And s.SkupinaSW.Nazov = "DnFU") Then Continue For

				esw = New tEvidovanySW(unit)
				' The flag stays on through field assignment and the commit, and is cleared only
				' after saving.
				esw.AplikacnaLogikaVypnuta = True

				esw.Organizacia = org
				esw.NakupUP = 20
				esw.Cena = 20
				esw.CenaUP = 40
				esw.SkupinaSW = unit.GetObjectByKey(Of tEswSkupina)(Guid.Parse("d753ecbb-72d0-4ad5-bae7-f25a592e2913"))
				esw.KartaUpOid = Guid.Parse("a5eaa310-a319-40e8-a503-df0d52f50e7c")

				esw.Nazov = "Slovensko.Digital API"
				esw.DatumNadobudnutia = #1/1/2023#
				esw.Kvartal = eEswKvartal.Q1
				esw.UP = True
				esw.Podpora = True

				' Committing per organization keeps earlier inserts even if a later one fails.
				unit.CommitChanges()

				esw.AplikacnaLogikaVypnuta = False

			Next

		End Using

	End Sub

	Private Sub btnExportXpoDoXml_Click(sender As Object, e As EventArgs) Handles btnExportXpoDoXml.Click

		Using unit = New UnitOfWorkEcoSun(Me.ADE)

			Dim zoznamU = (From u In unit.Query(Of tDokladTyp) Select u).ToList

			Dim eie = New ExportImportXpo(ADE)

			' The cast is needed to fit the export's list of the base type.
			eie.ExportDoSuboru(GetType(tDokladTyp), zoznamU.Cast(Of XPObjectObneDor).ToList(), "")


		End Using

	End Sub

	Private Sub btnImportZXML_Click(sender As Object, e As EventArgs) Handles btnImportZXML.Click

		Dim eie = New ExportImportXpo(ADE)

		eie.ImportZoSuboru(GetType(tDokladTyp), "c:\Users\user1\AppData\Local\Temp\ObneDor\tDokladTyp.db")

	End Sub


	Private Sub TestNastaveniaCore()

		' Tick counts change on every call, so each save writes a new value.
		ADE.Nastavenia.Global.VlastnaOrganizacia.Tag1 = Now.Ticks.ToString

		ADE.Nastavenia.Global.VlastnaOrganizacia.SaveAndCommit()

	End Sub

	Private Sub btnEditServerCol_Click(sender As Object, e As EventArgs) Handles btnEditServerCol.Click

		Dim f = New FormTestEditServerCol(ADE, AplikaciaWin)

		f.ShowDialog()
	End Sub


End Class
