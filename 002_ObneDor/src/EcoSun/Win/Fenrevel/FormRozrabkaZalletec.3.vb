' Manages a breakdown document form: packaging counters, batch selection, saving items and
' documents, and label printing. The packaging counts are integers kept as label text, and they
' become receipt items only when the document is saved. Saving checks the document, appends the
' packaging items, commits, and then calls NovyDoklad, which rolls back the unit of work and
' resets the document, grid, batch, total weight and counters. Saving an item adds it, adds its
' weight to the total, clears the card and prints labels on a background task. Option Compare Text
' makes string comparisons in this file case-insensitive.
Option Compare Text

Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class FormRozrabkaZalletec
    Inherits bXtraFormEcoSun

    ''' <summary>
    ''' Odčítať z aktuálneho počtu na obale. Use Case: Na sklade pripraveného až 15 krabíc obalov. Pri zaznamenaní 
    ''' každej z nich odpočítat 1
    ''' </summary>
    ''' <param name="pLabel"></param>
    ''' <remarks></remarks>
    Private Sub UpravPocetObal(ByVal pLabel As bLabel, ByVal pDelta As Integer)
        ' The counter lives only in the label text, so CInt throws if the text is not numeric; for
        ' example "3" with delta -1 becomes "2", and nothing stops it from going below zero.
        pLabel.Text = (CInt(pLabel.Text) + pDelta).ToString
    End Sub

    ''' <summary>
    ''' Called only while saving, before the commit. A slot gets an item when it has a packaging
    ''' card and a nonzero count, so a negative count also produces an item.
    ''' </summary>
    Private Sub NahrajObaly()
        Dim lPocet1 As Integer = CInt(BLabelObal1.Text)
        Dim lPocet2 As Integer = CInt(BLabelObal2.Text)
        Dim lPocet3 As Integer = CInt(BLabelObal3.Text)

        If EditObal1 IsNot Nothing AndAlso lPocet1 <> 0 Then
            EditDoklad.Polozky.Add(VytvorObalPolozku(EditObal1, lPocet1))
        End If

        If EditObal2 IsNot Nothing AndAlso lPocet2 <> 0 Then
            EditDoklad.Polozky.Add(VytvorObalPolozku(EditObal2, lPocet2))
        End If

        If EditObal3 IsNot Nothing AndAlso lPocet3 <> 0 Then
            EditDoklad.Polozky.Add(VytvorObalPolozku(EditObal3, lPocet3))
        End If
    End Sub

    ''' <summary>
    ''' The item is created in the form's Uow so that it is committed with the document; the count
    ''' fills both Prijem and Prijem_mj, and the price comes from CenaBezDph1.
    ''' </summary>
    Private Function VytvorObalPolozku(ByVal obal As tKartaObal, ByVal pocet As Integer) As tPolFS
        Dim lPol As New tPolFS(Uow)
        lPol.SkladKarta = obal
        lPol.CenaBezDph = obal.CenaBezDph1
        lPol.Nazov = obal.Katalog.Nazov
        lPol.Prijem = pocet
        lPol.Prijem_mj = pocet
        lPol.MJ = obal.Katalog.MJ
        Return lPol
    End Function

    Private Sub bSimpleButtonVybratSarzu_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButtonVybratSarzu.Click
        VyberEditSarza()
    End Sub


    Private Sub VyberEditSarza()
        Dim lGridFormPar As New GridFormParametre
        lGridFormPar.RezimFormu = eFormRezim.Katalogovat
        lGridFormPar.PanelRezim = ePanelRezim.Vyber
        lGridFormPar.PomocnyObjekt = VyberEditSarza_Komponent()
        Dim lForm As New GridVyberSarzeRozrabka(Me.AplikaciaWin, lGridFormPar)
        ' Cancelling keeps the current batch; only a selected tKartaStavSarza replaces it.
        If lForm.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' Naplnenie
        If TypeOf lForm.UPanelGridSarza.VybranyObject Is tKartaStavSarza Then Me.EditSarza = CType(lForm.UPanelGridSarza.VybranyObject, tKartaStavSarza)
    End Sub

    ''' <summary>
    ''' Only the first component of the edited card is used. The result is Nothing when there is no
    ''' card or the card has no components, and it is passed to the picker as its helper object.
    ''' </summary>
    Private Function VyberEditSarza_Komponent() As tKarta

        If EditKarta Is Nothing Then Return Nothing

        Dim lKomponent As tKomponentar = EditKarta.Komponenty.FirstOrDefault
        Return lKomponent?.Komponent
    End Function

    Private Function SkontrolujKomponentSarzu() As Boolean
        Dim lKomponent As tKarta = VyberEditSarza_Komponent()
        If lKomponent Is Nothing Then
            Info.Vystraha("Karta nemá komponent!")
            Return False
        End If

        Dim lQuery As XPQuery(Of tKartaStavSarza) = New XPQuery(Of tKartaStavSarza)(Uow)
        ' The component card is matched by Oid and the batch by its code, so a record of another
        ' card with the same batch code does not count.
        If Not lQuery.Where(Function(x) x.Karta.Oid = lKomponent.Oid AndAlso x.Sarza = Me.EditSarza.Sarza).Any() Then

            Info.Vystraha("Karta nemá komponent s danou šaržou!")
            Return False
        End If

        Return True
    End Function


    Private Sub TlacStitok()
        Dim lTlaciaren As String = VratProfilPoleString("Tlaciaren")
        ' When the printer profile field is empty, no label is printed and no message is shown.
        If lTlaciaren.IsEmpty Then Return

        ' Prints the marked grid rows, not only the focused one, on the profile's printer.
        MostikyWinEcosun.Instance.MostikFenrevel.SpustiTlacak(
                Me.AplikaciaWin,
                1501,
                UPanelGridPolozky,
                New paramPreTlacak() With {
                .CoeAkeZaznamyGridu = eAkeZaznamyGridu.A_Oznacene,
                .coRobit = eTypCoTlacak.TlacTiskopis,
                .Tlaciaren = lTlaciaren}, eAplikaciaTyp.StitkyAplik)
    End Sub

    Private Function ValidaciaDoklad() As Boolean
        ' The null-conditional catches both a missing document and a document without a type.
        If Me.EditDoklad?.Typ Is Nothing Then
            Info.Vystraha("Doklad neexistuje, alebo nemá správny typ!")
            Return False
        End If

        ' This runs before NahrajObaly adds the packaging items, so a document that would hold
        ' only packaging is refused.
        If Me.EditDoklad.Polozky.Count = 0 Then
            Info.Vystraha("Doklad nemá žiadne položky!")
            Return False
        End If
        Return True
    End Function

    Private Sub BSimpleButtonZrusitDoklad_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusitDoklad.Click
        ' An empty document is left as it is, without asking.
        If Me.EditDoklad.Polozky.Count = 0 Then Exit Sub

        If Not Info.Yn("Zrušiť aktuálny doklad?") Then Exit Sub

        NovyDoklad()

    End Sub

    Private Sub BSimpleButtonUlozitDoklad_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUlozitDoklad.Click
        If Not ValidaciaDoklad() Then Exit Sub

        NahrajObaly()

        Me.EditDoklad.KopirovatSarze = True
        Me.EditDoklad.SaveAndCommit()

        NovyDoklad()
    End Sub

    Private Sub NovyDoklad()
        ' Discards uncommitted changes in Uow, such as a cancelled document's items, before the
        ' new document is created in the same Uow.
        Me.Uow.RollbackTransaction()
        Me.EditDoklad = New tDokladPI(Uow)
        Me.EditDoklad.Typ = Me.TypDokladu
        UPanelGridPolozky.InitAsChildEdit(Me.EditDoklad, NameOf(tDokladFS.Polozky), GetType(EditPolPI), Me.AplikaciaWin, True, Nothing, True)
        UPanelGridPolozky.SchovajToolbar(False)
        UPanelGridPolozky.BarVyber.Visible = False
        VynulujPolia()
        Me.EditSarza = Nothing
        VahaCelkom = 0
        BLabelObal1.Text = 0.ToString
        BLabelObal2.Text = 0.ToString
        BLabelObal3.Text = 0.ToString

    End Sub

    Private Sub VynulujPolia()
        EditKarta = Nothing
        BButtonEditPrepinacReadOnlyVahaAktualna.Zamknute = True
        UPanelGridPolozky.GridControl.Select()
    End Sub

    Private Async Sub BSimpleButtonUlozitPolozku_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUlozitPolozku.Click
        If Not ValidaciaPolozka() Then Exit Sub

        EditDoklad.Polozky.Add(VytvorPolozku())
        ' The weight must be read before VynulujPolia clears the card and locks the weight field.
        VahaCelkom += Me.VahaAktualna(True)
        UPanelGridPolozky.GridView.MoveLast()

        ' Printing runs on a background task after the fields are cleared, so the form stays
        ' responsive.
        VynulujPolia()

        'pripravit aj Tlač 
        Await Task.Run(Sub() TlacStitok())

    End Sub

    Private Async Sub BSimpleButtonVytlacitStitok_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVytlacitStitok.Click

        Dim lPolozka As tPolFS = CType(UPanelGridPolozky.GridView.GetFocusedRow(), tPolFS)
        ' The focused row only decides whether printing starts; TlacStitok prints the marked rows.
        If lPolozka Is Nothing Then Exit Sub
        Await Task.Run(Sub() TlacStitok())

    End Sub
End Class
End Namespace
