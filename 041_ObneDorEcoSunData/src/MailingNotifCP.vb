' Sends reminder e-mails for every price-offer document (tDokladCP) that is still open.
' PosliNotifikacieCP loads those documents, works out a recipient for each, and queues a
' background mail naming the offer number and the organization. The mailer is started only when at
' least one document is found, and documents with no resolvable recipient or no mail address are
' skipped.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Extensions
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public Class MailingNotifCP

	Dim UOW As UnitOfWorkEcoSun
	Dim oAplikaciaData As AplikaciaDataEcosun

	Public Sub New(ByVal lAplikaciaData As AplikaciaDataEcosun)
		UOW = New UnitOfWorkEcoSun(lAplikaciaData)
		oAplikaciaData = lAplikaciaData
	End Sub

	Public Sub PosliNotifikacieCP()
		' A document counts as open when its status description is neither "Zamietnutá" nor
		' "Schválená", so the match is on the status text, not on a key.
		Dim UctovneDoklady = New XPCollectionSun(Of tDokladCP)(UOW, CriteriaOperator.Parse(String.Format("{0}.{1}<>? And {2}.{3}<>?", NameOf(tDokladCP.Stav), NameOf(tStavCPCD.Popis), NameOf(tDokladCP.Stav), NameOf(tStavCPCD.Popis)), "Zamietnutá", "Schválená"))
		If UctovneDoklady.Count > 0 Then
			Dim sPouzivatel As tUzivatel = Nothing
			Dim sPredmetSpravy As String = String.Empty
			Dim sTextSpravy As String = String.Empty
			MailyEcoSun.Start(oAplikaciaData)
			For Each CP As tDokladCP In UctovneDoklady
				' The recipient is found in this order: first the responsible user by Oid, then
				' the creator's login, and if that login is missing or marked Neplatny, the login
				' of the last modifier.
				sPouzivatel = UOW.FindObject(Of tUzivatel)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tUzivatel.Oid)), CP.Zodpovedny.Oid))
				If sPouzivatel Is Nothing Then
					sPouzivatel = UOW.FindObject(Of tUzivatel)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tUzivatel.LoginMeno)), CP.LogVytvorilLogin))
					If sPouzivatel Is Nothing OrElse sPouzivatel.Neplatny Then
						sPouzivatel = UOW.FindObject(Of tUzivatel)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tUzivatel.LoginMeno)), CP.LogZmenilLogin))
					End If
				End If
				If sPouzivatel Is Nothing Then Continue For
				If String.IsNullOrEmpty(sPouzivatel.Mail) Then Continue For
				sPredmetSpravy = $"Cenová ponuka {CP.Cislo}-{CP.Organizacia.Nazov}"
				sTextSpravy = $"Kontaktujte {CP.Organizacia.Nazov} k cenovej ponuke číslo {CP.Cislo}."
				' The message goes out in the background as html_text with no attachments; the
				' subject and body are built from the offer number and the organization name.
				MailyEcoSun.PosliNaPozadi(sPouzivatel.Mail, String.Empty, String.Empty, sPredmetSpravy, sTextSpravy, eMailyFormatTela.html_text, Nothing, Nothing)
			Next
		End If
	End Sub

End Class
