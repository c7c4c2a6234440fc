' Extends the base bulk change with a repair pass over contact numbers and an extra cleanup of
' unused permissions. UpravKontakCisla walks every contact number in the given unit of work and
' fills a missing organization or establishment from the linked person or establishment. It saves
' changed records and commits them in batches while reporting progress, then closes the splash and
' releases its collection. VymazOpravneni runs the base deletion first and, for operation type 2,
' also clears unused permissions.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data


   ''' <summary>
   ''' Objekt reprezentuje hromadnú zmenu tried a vlastností
   ''' </summary>
   ''' <remarks></remarks>

Public Class HromadnaZmenaEcoSun
	Inherits HromadnaZmena

	Public Sub New(lAplikaciawin As AplikaciaWin)
		MyBase.New(lAplikaciawin)
	End Sub

	Public Overrides Sub UpravKontakCisla(uow As UnitOfWorkSun)
		Dim ralen As Integer = 100
           AplikaciaWin.AktualizujProgress(ml_string(2300,"Upravujem kontaktné čísla"), String.Empty, ralen.ToString(), -1, False, False)
		Dim crkcisla As XPCollectionSun = Nothing
		crkcisla = New XPCollectionSun(uow, GetType(tKomunikacneCislo))
		' The progress total is the count plus one. For example, 2500 numbers show as 2501.
		ralen = crkcisla.Count + 1
		crkcisla.NoSecurity = True
		Dim i As Integer = 0
		Dim SplashStep As Integer = 100
		Dim SplashMaxStep As Integer = 1000
		Dim hlaska As Boolean = False
           Dim sfix As String = ml_string(2301,"Ukladám zmenené dáta ")
		Dim shlaska As String = String.Empty
		Dim zmena As Boolean = False

		For Each kcislo As tKomunikacneCislo In crkcisla
			i += 1
			' Before any change, each record's validator is cleared, NechcemOpravneniaDSN is set
			' and log writing is turned off.
			kcislo.Validator = Nothing
			kcislo.NechcemOpravneniaDSN = True
			kcislo.WriteLog = False

			zmena = False

			If kcislo.Osoba IsNot Nothing Then
				If kcislo.Organizacia Is Nothing Then
					If kcislo.Osoba.Organizacia IsNot Nothing Then
						kcislo.Organizacia = kcislo.Osoba.Organizacia
						zmena = True
					End If
				End If

				If kcislo.Prevadzka Is Nothing Then
					If kcislo.Osoba.Prevadzka IsNot Nothing Then
						kcislo.Prevadzka = kcislo.Osoba.Prevadzka
						zmena = True
					End If
				End If

			End If

			' This runs after the person block, so an establishment just copied from the person
			' can in turn supply the organization. For example, if the record has neither and the
			' person has only an establishment, the establishment is copied first and the
			' organization is then taken from it.
			If kcislo.Prevadzka IsNot Nothing Then
				If kcislo.Organizacia Is Nothing Then
					If kcislo.Prevadzka.Organizacia IsNot Nothing Then
						kcislo.Organizacia = kcislo.Prevadzka.Organizacia
						zmena = True
					End If
				End If
			End If

			If zmena Then
				kcislo.Save()
				hlaska = True
			End If

			' The counter runs down from 1000. At every 1000th record the progress is updated, and
			' the unit of work is committed if any record was saved since the last commit.
			SplashMaxStep -= 1

			If SplashMaxStep <= 0 Then
				SplashMaxStep = 1000
				shlaska = String.Empty
				If hlaska Then
					shlaska = sfix
				End If

				AplikaciaWin.AktualizujProgress(shlaska, ralen.ToString() & " / " & i.ToString(), String.Empty, i, False, False)

				If hlaska Then
					uow.CommitChanges()
					hlaska = False
				End If
			End If

		Next
		' Commits any saves left after the last full batch of 1000.
		If hlaska Then
               AplikaciaWin.AktualizujProgress(ml_string(2302,"Ukladam zmenené dáta "), String.Empty, String.Empty, i, False, False)
			uow.CommitChanges()
		End If

		AplikaciaWin.SplashClose(False)
		crkcisla.Session = Nothing
		crkcisla.Dispose()
		crkcisla = Nothing
		SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, New Point(), False)
	End Sub

	Public Overrides Sub VymazOpravneni(Typoperacie As Integer, uow As UnitOfWorkSun)
		MyBase.VymazOpravneni(Typoperacie, uow)

		' Only operation type 2 adds this cleanup. Other types do just the base deletion.
		If Typoperacie = 2 Then
			Opravnenie.VymazNepouzivaneOpravnenia(uow)
			Opravnenia.VymazNepouzivaneOpravnenia(uow)
		End If
	End Sub

End Class
