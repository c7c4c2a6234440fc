' Copies prices between the stock cards of the focused warehouse row and each card's catalog item.
' The service button takes the focused warehouse and shows a dialog that picks the cards (all or
' marked) and the copy direction. It then loads those cards in a new unit of work and walks them
' under a cancellable progress display. Each card copies eight indexed price slots by member name
' and is committed on its own.
Option Compare Text
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data

Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridSklad



	Private ReadOnly Property ADE As AplikaciaDataEcosun
		Get
			Return CType(oAplikaciaData, AplikaciaDataEcosun)
		End Get
	End Property
	''' <summary>
	''' Reads the focused row through the data helper for LINQ sources, or straight from the focused
	''' grid view otherwise. Callers must handle Nothing.
	''' </summary>
	Private Function VratEditSklad() As tSklad
		Dim oData As tSklad = Nothing

		If IsLinqDatasource Then
			oData = CType(Me.Data.GetFocusedDataObject(GridView), tSklad)
		Else
			' The focused view is cast to a GridView, so this branch needs the focused view to be
			' a grid view.
			oData = CType(GridControl.FocusedView.GetRow(CType(GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle),  tSklad)
		End If
		Return oData


	End Function
	Private Sub uPanelGridSklad_Load(sender As Object, e As EventArgs) Handles MyBase.Load

		' Stops here in the designer, before any runtime work.
		If Systemove.IsDesignMode Then Return

	End Sub

	Private Sub BarButtonItemSERVIS_PrevodCien_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSERVIS_PrevodCien.ItemClick
		SERVIS_PrevodCien
	End Sub
	Private Sub SERVIS_PrevodCien()
		Dim fzaEdit As tSklad = VratEditSklad()

		' With no warehouse row focused, the command does nothing and no dialog opens.
		If fzaEdit Is Nothing Then Exit Sub

        Dim oSkladPrevodCien As New SkladPrevodCien(Me.oAplikaciaWin, Me.FindForm, fzaEdit)

        If oSkladPrevodCien.ShowDialog <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' A fresh unit of work keeps this run's changes apart from the grid's session, and it is
        ' the only one committed below.
        Dim oUow As New UnitOfWorkEcoSun(ADE)

        Dim kartaList As List(Of tKarta)
        Select Case oSkladPrevodCien.Vyber
            Case SkladPrevodCien.eVyber.Vsetky
                kartaList = (From kar As tKarta In New XPQuery(Of tKarta)(oUow)
                             Where kar.Sklad.Oid = fzaEdit.Oid).ToList
            Case SkladPrevodCien.eVyber.Oznacene
                kartaList = (From kar As tKarta In New XPQuery(Of tKarta)(oUow)
                             Where kar.Sklad.Oid = fzaEdit.Oid And
                             kar.OznacX = "X").ToList
            Case Else
                ' Any other selection gives an empty list, which ends in the warning below.
                kartaList = New List(Of tKarta)
        End Select

        Dim pocetCol As Integer = kartaList.Count

        If pocetCol = 0 Then
            Info.Vystraha("Žiadne záznamy pre prenos cien!")
            Exit Sub
        End If

        AplikaciaWin.AktualizujProgress("Prevod cien", String.Empty, pocetCol.ToString, -1, True, False)
        Dim indexCol As Integer

        For Each karta As tKarta In kartaList

            ' The counter rises for every card reached, including cards without a catalog item and
            ' the card where cancel is noticed. So a cancel seen on the 3rd of 10 cards reports 3.
            indexCol += 1
            AplikaciaWin.AktualizujProgress($"Položka {karta.KatalogCisloNazov} {indexCol}/{pocetCol}", String.Empty, String.Empty, indexCol, True, False)

            If PomocneFunkcie.ProgressCancelled Then
                ' The shared cancel flag is cleared so the next progress run does not stop at
                ' once.
                PomocneFunkcie.ProgressCancelled = False
                Exit For
            End If

            ' Cards with no catalog item are skipped, because both directions read or write
            ' through Katalog.
            If karta.Katalog Is Nothing Then

            Else
                KartaPrehodCeny(karta, oSkladPrevodCien.Sposob)
                ' Committing after each card keeps the cards done before a cancel saved.
                oUow.CommitChanges
            End If
        Next

        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        Info.Oznam($"Počet zmenených záznamov: {indexCol}.")

	End Sub

    Private Sub KartaPrehodCeny(pKarta As tKarta, pSposob As SkladPrevodCien.eSposob)

        ' Price slots are numbered 1 to 8.
        For pIndex As Integer = 1 To 8
            KartaPrehodCenyCore(pKarta, pSposob, pIndex)
        Next

    End Sub

    ''' <summary>
    ''' Member names are built from the slot index. For example, slot 3 in Katalog2Karty copies the
    ''' catalog's CenaDph3 into the card's CenaDph3Neviazana. Each slot moves six fields, and
    ''' application logic on the target is off during the writes.
    ''' </summary>
    Private Sub KartaPrehodCenyCore(pKarta As tKarta, pSposob As SkladPrevodCien.eSposob, pCenaIndex As Integer)
        Select Case pSposob
            Case SkladPrevodCien.eSposob.Katalog2Karty

                pKarta.AplikacnaLogikaVypnuta = True
                pKarta.SetMemberValue($"CenaDph{pCenaIndex}Neviazana", pKarta.Katalog.GetMemberValue($"CenaDph{pCenaIndex}"))
                pKarta.SetMemberValue($"CenaBezDph{pCenaIndex}Neviazana", pKarta.Katalog.GetMemberValue($"CenaBezDph{pCenaIndex}"))

                pKarta.SetMemberValue($"CenaDph{pCenaIndex}SNeviazana", pKarta.Katalog.GetMemberValue($"CenaDph{pCenaIndex}S"))
                pKarta.SetMemberValue($"CenaBezDph{pCenaIndex}SNeviazana", pKarta.Katalog.GetMemberValue($"CenaBezDph{pCenaIndex}S"))

                pKarta.SetMemberValue($"PlatnostCeny{pCenaIndex}Neviazana", pKarta.Katalog.GetMemberValue($"PlatnostCeny{pCenaIndex}"))
                pKarta.SetMemberValue($"Prirazka{pCenaIndex}Neviazana", pKarta.Katalog.GetMemberValue($"Prirazka{pCenaIndex}"))
                pKarta.AplikacnaLogikaVypnuta = False

            ' This is the reverse mapping: the card's Neviazana fields overwrite the catalog
            ' item's slot fields.
            Case SkladPrevodCien.eSposob.Karty2Katalog

                pKarta.Katalog.AplikacnaLogikaVypnuta = True
                pKarta.Katalog.SetMemberValue($"CenaDph{pCenaIndex}", pKarta.GetMemberValue($"CenaDph{pCenaIndex}Neviazana"))
                pKarta.Katalog.SetMemberValue($"CenaBezDph{pCenaIndex}", pKarta.GetMemberValue($"CenaBezDph{pCenaIndex}Neviazana"))
                pKarta.Katalog.SetMemberValue($"CenaDph{pCenaIndex}S", pKarta.GetMemberValue($"CenaDph{pCenaIndex}SNeviazana"))
                pKarta.Katalog.SetMemberValue($"CenaBezDph{pCenaIndex}S", pKarta.GetMemberValue($"CenaBezDph{pCenaIndex}SNeviazana"))
                pKarta.Katalog.SetMemberValue($"PlatnostCeny{pCenaIndex}", pKarta.GetMemberValue($"PlatnostCeny{pCenaIndex}Neviazana"))
                pKarta.Katalog.SetMemberValue($"Prirazka{pCenaIndex}", pKarta.GetMemberValue($"Prirazka{pCenaIndex}Neviazana"))
                pKarta.Katalog.AplikacnaLogikaVypnuta = False

            Case Else


        End Select

    End Sub

End Class
End Namespace
