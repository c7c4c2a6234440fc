' Developer tools on this form: one button checks that cash amounts on receipts match the matching
' settlement records, another shortens case descriptions and renames the attachments named after
' them, and a third builds a MagicXpo helper. The check writes each mismatch to debug output and
' changes no data. The shortening runs each description through AldeRixZmenaPopisu and records
' every change in a log file. Option Compare Text makes string comparisons here ignore letter
' case.
Option Compare Text

Imports DevExpress.Xpo

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports ObneDor.EcoSun.Data

Partial Public Class frmVyvojar
    Inherits bXtraFormEcoSun
    Implements iFiscalEcoSunForm

    ''' <summary>
    ''' Checks three groups in turn, each with its own splash progress bar: invoice-payment
    ''' receipts, documents with the Desiatky movement type, and documents with the Uzavierky
    ''' movement type. An empty sum is 0, so a record with no cash payments and no cash settlements
    ''' passes.
    ''' </summary>
    Private Sub BSimpleButtonKontrolaSHOPaUhrad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonKontrolaSHOPaUhrad.Click

        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim tab As XPQuery(Of tParagon)
        Dim col As List(Of tParagon)
        Dim colDok As List(Of tDokladVE)
        Dim pomCiastka As Decimal
        Dim pomUhrada As Decimal
        Dim cn As Integer
        Dim pn As Integer

        tab = New XPQuery(Of tParagon)(uow)
        col = (From bl In tab Where bl.TypHlavicky = tParagon.eTypHlavicky.UhradaFaktury Select bl).ToList

        cn = col.Count
        pn = 0
        AplikaciaWin.SplashInit(cn, "Kontrola SHOP", String.Empty, String.Empty, True, False)

        For Each drq In col
            pn += 1
            AplikaciaWin.SplashUpdate(String.Format("{0} z {1} - Úhrady Fa", pn, cn), String.Empty, pn, False)

            ' Only tPlatba items are counted, and only those whose payment means is cash.
            pomCiastka = (From pl In drq.Platby.OfType(Of tPlatba) Where pl.Platidlo.DruhPlatidla = eDruhPlatidla.Hotovost Select pl.Ciastka).Sum

            Dim tSPol As New XPQuery(Of tSaldoPol)(uow)
            ' Runs a separate query for each receipt, matched by ParagonOid, against tSaldoPol
            ' rows.
            pomUhrada = (From uh In tSPol Where uh.ParagonOid = drq.Oid And uh.DruhPlatidla = eDruhPlatidla.Hotovost Select uh.Uhrada).Sum

            ' Decimal values are compared exactly, but the message rounds them with n2, so two
            ' amounts can look equal in the output and still differ.
            If pomCiastka <> pomUhrada Then
                Call SpolFun.DebugPrint(String.Format("Úhrada Fa: platidlá = {0:n2}; úhrady = {1:n2} (tParagon.Oid = {2})", pomCiastka, pomUhrada, drq.Oid))
            End If
        Next
        AplikaciaWin.SplashClose(False)

        Dim pomDrq As tDokladVE
        Dim paraPoS As tParagon

        Dim tDok As XPQuery(Of tDokladVE)
        tDok = New XPQuery(Of tDokladVE)(uow)
        colDok = (From dok In tDok Where dok.Typ.TypPohybu.Kod = eTypPohybu.Desiatky Select dok).ToList

        cn = colDok.Count
        pn = 0
        AplikaciaWin.SplashInit(cn, "Kontrola SHOP", String.Empty, String.Empty, True, False)

        For Each pomDrq In colDok
            pn += 1
            AplikaciaWin.SplashUpdate(String.Format("{0} z {1} - Desiatky", pn, cn), String.Empty, pn, False)

            ' Reset for each document because the inner loop adds to it.
            pomCiastka = 0
            ' Cash is totalled over all receipts of the document and compared with the document's
            ' own cash settlements.
            For Each paraPoS In pomDrq.Paragony
                pomCiastka += (From pl In paraPoS.Platby.OfType(Of tPlatba) Where pl.Platidlo.DruhPlatidla = eDruhPlatidla.Hotovost Select pl.Ciastka).Sum
            Next
            pomUhrada = (From uh In pomDrq.Uhrady Where uh.DruhPlatidla = eDruhPlatidla.Hotovost Select uh.Uhrada).Sum

            If pomCiastka <> pomUhrada Then
                Call SpolFun.DebugPrint(String.Format("Desiatky: platidlá = {0:n2}; úhrady = {1:n2} (tDokladVE.Oid = {2})", pomCiastka, pomUhrada, pomDrq.Oid))
            End If
        Next
        AplikaciaWin.SplashClose(False)

        ' Same check as the Desiatky pass, for documents with the Uzavierky movement type.
        tDok = New XPQuery(Of tDokladVE)(uow)
        colDok = (From dok In tDok Where dok.Typ.TypPohybu.Kod = eTypPohybu.Uzavierky Select dok).ToList

        cn = colDok.Count
        pn = 0
        AplikaciaWin.SplashInit(cn, "Kontrola SHOP", String.Empty, String.Empty, True, False)

        For Each pomDrq In colDok
            pn += 1
            AplikaciaWin.SplashUpdate(String.Format("{0} z {1} - Uzávierky", pn, cn), String.Empty, pn, False)

            pomCiastka = 0
            For Each paraPoS In pomDrq.Paragony
                pomCiastka += (From pl In paraPoS.Platby.OfType(Of tPlatba) Where pl.Platidlo.DruhPlatidla = eDruhPlatidla.Hotovost Select pl.Ciastka).Sum
            Next
            pomUhrada = (From uh In pomDrq.Uhrady Where uh.DruhPlatidla = eDruhPlatidla.Hotovost Select uh.Uhrada).Sum

            If pomCiastka <> pomUhrada Then
                Call SpolFun.DebugPrint(String.Format("Uzávierky: platidlá = {0:n2}; úhrady = {1:n2} (tDokladVE.Oid = {2})", pomCiastka, pomUhrada, pomDrq.Oid))
            End If
        Next

        AplikaciaWin.SplashClose(False)

    End Sub

    ''' <summary>
    ''' The Yes/No answer decides whether changes are committed. The counts and the log are produced
    ''' either way, so a No run works as a dry run.
    ''' </summary>
    Private Sub BSimpleButtonPrimaZkratenieNosicov_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSimpleButtonPrimaZkratenieNosicov.Click

        Dim uow As UnitOfWorkEcoSun = New UnitOfWorkEcoSun(AplikaciaData)
        Dim cn, pu, pn, praz As Integer

        Dim popisNovy As String = String.Empty
        Dim pr_Meno As String
        Dim pr_Pripona As String
        Dim pr_Meno_verifikacia As String
        Dim uloz As Boolean
        Dim log As String = String.Empty

        log &= String.Format("{0:G} - Začiatok{1}", Now, vbCrLf)

        uloz = Info.Yn("Uložiť zmeny?")

        uow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim dbe = From nos In New DevExpress.Xpo.XPQuery(Of tPripad)(uow) Select nos
        Dim col As List(Of tPripad) = dbe.ToList
        cn = col.Count
        pn = 0
        AplikaciaWin.SplashInit(cn, "Úprava popisu nosičov a príloh", String.Empty, String.Empty, True, False)

        For Each nos In col
            pn += 1
            AplikaciaWin.SplashUpdate(String.Format("{0} z {1} - Nosič", pn, cn), String.Empty, pn, False)

            ' Skips null records and records without a description.
            If nos?.Popis Is Nothing Then Continue For

            If AldeRixZmenaPopisu(nos.Popis, popisNovy) Then

                log &= String.Format("{0:G} - Zmena popis: ""{1}"" -> ""{2}""{3}", Now, nos.Popis, popisNovy, vbCrLf)

                ' Only attachments whose file name without extension equals the old description
                ' are renamed, and the extension is kept. For example, with old description A and
                ' new description B, A.pdf becomes B.pdf.
                For Each pril As tPriloha In nos.Prilohy
                    pr_Meno = IO.Path.GetFileNameWithoutExtension(pril.NazovSuboru)
                    pr_Pripona = IO.Path.GetExtension(pril.NazovSuboru)
                    pr_Meno_verifikacia = nos.Popis

                    If pr_Meno = pr_Meno_verifikacia Then
                        log &= String.Format("{0:G} - Zmena príloha: ""{1}"" -> ""{2}{3}""{4}", Now, pril.NazovSuboru, popisNovy, pr_Pripona, vbCrLf)
                        pril.NazovSuboru = String.Format("{0}{1}", popisNovy, pr_Pripona)
                        praz += 1
                    End If

                Next

                ' Must come after the attachment loop, because that loop compares file names
                ' against the old description.
                nos.Popis = popisNovy
                pu += 1

                ' Commits after each changed record, so work done before an error stays saved.
                If uloz Then
                    uow.CommitChanges()
                End If
            End If
        Next

        log &= String.Format("{0:G} - Koniec{1}", Now, vbCrLf)
        log &= String.Format("---{0}", vbCrLf)

        ' The whole run's log is written in one call, after the loop.
        Subory.StrToFile(log, IO.Path.Combine(AplikaciaDataEcoSun.Cesty.LogDir, "nosice-zmena-popis.log"), True, "")
        AplikaciaWin.SplashClose(False)

        Call Info.Oznam(String.Format("Počet zmenených nosičov: {0}, zmenených príloh: {1}.", pu, praz))
    End Sub

    ''' <summary>
    ''' Returns True and puts the shortened text in pPopisNovy only when the text before the first
    ''' underscore has at least five hyphens. Otherwise pPopisNovy keeps the input unchanged.
    ''' </summary>
    Private Function AldeRixZmenaPopisu(pPopis As String, ByRef pPopisNovy As String) As Boolean

        pPopisNovy = pPopis
        Dim uspesnyVysledok, prvyPripad As Boolean
        uspesnyVysledok = False

        Dim inx As Integer
        inx = pPopis.IndexOf("_"c)
        ' An underscore at index 0 or no underscore (-1) leaves the description unchanged.
        prvyPripad = inx > 0

        If prvyPripad Then
            Dim jc As String
            Dim pc, poz As Integer
            jc = pPopis.Substring(0, inx)

            ' For example, "1-2-3-4-5-6_x" has five hyphens before the underscore and qualifies,
            ' but "1-2-3_x" does not.
            pc = (From ch In jc Where ch = "-"c).Count
            If pc >= 5 Then
                poz = Retazce.PoziciaZnaku(pPopis, "-"c, 5)
                ' Keeps the text up to the position returned by Retazce.PoziciaZnaku for the fifth
                ' hyphen, then adds everything from the underscore on.
                pPopisNovy = pPopis.Substring(0, poz) & pPopis.Substring(inx)
                uspesnyVysledok = True
            End If
        End If

        Return uspesnyVysledok
    End Function

    Private Sub cmdMagicXPO_Click(sender As Object, e As EventArgs) Handles cmdMagicXPO.Click

        ' The instance is only constructed here and is not used afterward in this handler.
        Dim min As New frmVyvojar.MagicXpo(AplikaciaDataEcoSun)

    End Sub
End Class
