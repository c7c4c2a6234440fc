' Lets the user pick a tSklad record and a date, then appends tPolFS items to a given tDokladFS
' for the cards of that tSklad with Typ 2 whose stock on that date has the configured sign. The
' document's Uow is reused for the lookup collection, the queries and the new items, so everything
' added stays in the document's unit of work. The confirm handler checks both inputs, walks the
' cards, reports progress through ImportPriebeh and closes the form. Cards without tKomponentar
' rows are skipped and named in one notice.
Imports obnedor.Fw.Win
Imports obnedor.Fw.Data
Imports obnedor.EcoSun.Data
Imports DevExpress.Xpo


Namespace EcoSun.Win.Fenrevel
Public Class ImportZostatkov152
    Private uow As UnitOfWorkEcoSun
    Private dokladfs As tDokladFS

    Public Sub New(ByVal Win As AplikaciaWin, pdokladfs As tDokladFS)
        InitializeComponent()
        InitProperties(Win, pdokladfs)
    End Sub


    ''' <summary>
    ''' Runs after InitializeComponent because it binds the lookup control. The lookup shows
    ''' CisloNazov and lists the Cislo and Nazov columns, sorted by Cislo.
    ''' </summary>
    Private Sub InitProperties(ByVal lAplikaciaWin As AplikaciaWin, pdokladfs As tDokladFS)
        uow = pdokladfs.Uow
        dokladfs = pdokladfs
        Dim lPocCollection As New XPCollectionSun(uow, GetType(tSklad))

        Dim lSort As New DevExpress.Xpo.SortingCollection
        lSort.Add(New DevExpress.Xpo.SortProperty("Cislo", DevExpress.Xpo.DB.SortingDirection.Ascending))
        lPocCollection.Sorting = lSort

        bindXpoLookup(pbLookUpEditXpcSklad, "CisloNazov", lPocCollection, "", New String() {"Cislo", "Nazov"}, Nothing, 0)
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub BSimpleButton2_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        Me.Close()
    End Sub


    Private Sub BSimpleButton1_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton1.Click

        If pbLookUpEditXpcSklad.EditValue Is Nothing Then
            Info.Vystraha("Nie je vybratý sklad")
            Exit Sub
        End If

        If BDateEdit1.EditValue Is Nothing Or CDate(BDateEdit1.EditValue) = Nothing Then
            Info.Vystraha("Nie je vybratý dátum")
            Exit Sub
        End If

        ' This setting picks which sign of stock is imported: True takes negative balances and
        ' False takes positive ones.
        Dim PouzitSoZapStav = (CType(uow.AplikaciaData, AplikaciaDataEcosun)).Nastavenia.GlobalOasis.Import152KartySoZapStav

        Dim skb As tSklad
        skb = pbLookUpEditXpcSklad.EditValue

        Dim kbu = skb.Oid

        Dim KartyImport = From karta As tKarta In
                         New XPQuery(Of tKarta)(uow)
                         Where karta.Sklad.Oid = kbu AndAlso karta.Typ = 2

        ' The progress total is the card count plus one, and each card then reports its running
        ' number as the progress value.
        ImportPriebeh($"Priebeh importu zostatkov z {KartyImport.Count} kariet  ", "", (KartyImport.Count + 1).ToString())
        Dim cisloKarta = 0

        Dim vynec = "Výrobky: "
        Dim Vynechane As Boolean = False
        For Each kbv In KartyImport
            cisloKarta += 1
            Dim Komponenty = From komponent As tKomponentar In
                      New XPQuery(Of tKomponentar)(uow)
                      Where komponent.Vyrobok.Oid = kbv.Oid

            ' Stock is read on the chosen date before the component check, because both branches
            ' below test its sign.
            Dim stav As Decimal = kbv.VratStavkDatumu2(CDate(BDateEdit1.EditValue))

            If Komponenty.Count > 0 Then
                If PouzitSoZapStav Then
                    If stav < 0 Then
                        Dim polFS As New tPolFS(uow)
                        polFS.DokladFS = dokladfs

                        ' Prijem is the negated balance, so a stock of -3 becomes a receipt of 3.
                        polFS.Prijem_mj = -stav
                        polFS.Prijem = -stav
                        polFS.SkladKarta = kbv
                        polFS.MJ = kbv.Katalog.MJ
                        dokladfs.Polozky.Add(polFS)
                    End If
                Else
                    If stav > 0 Then
                        Dim polFS As New tPolFS(uow)
                        polFS.DokladFS = dokladfs

                        ' Here a stock of 5 gives a Prijem of -5, which offsets the positive
                        ' balance.
                        polFS.Prijem_mj = -stav
                        polFS.Prijem = -stav
                        polFS.SkladKarta = kbv
                        polFS.MJ = kbv.Katalog.MJ
                        dokladfs.Polozky.Add(polFS)
                    End If
                End If

            Else
                ' AndAlso binds tighter than OrElse, so this is the same sign test used above, and
                ' only cards that would have produced an item are listed.
                If PouzitSoZapStav AndAlso stav < 0 OrElse Not PouzitSoZapStav AndAlso stav > 0 Then
                    vynec &= " " & kbv.KatalogCisloNazov & " "
                    Vynechane = True
                End If
            End If

            ImportPriebeh($"{cisloKarta} -> {kbv.Katalog.Cislo}  {kbv.Katalog.Nazov}", "-", "", cisloKarta, False, False)


        Next

        ImportPriebeh("-", "-", "0", -3, False, False)
        ' The closing phrase is appended once after the loop, and the notice is shown only if at
        ' least one card was skipped.
        vynec &= "nemajú komponenty, preto nie sú importované."

        If Vynechane Then Info.Oznam(vynec)

        Me.Close()

    End Sub

    Public Sub ImportPriebeh(info1 As String, info2 As String, Optional ByVal info3 As String = "0", Optional infoValue As Integer = -1, Optional ByVal Cancel As Boolean = True, Optional Progress2 As Boolean = False)
        AplikaciaWin.AktualizujProgress(info1, info2, info3, infoValue, Cancel, Progress2)
    End Sub

End Class
End Namespace
