' Developer form handlers for one-off maintenance and test tasks. They copy names between catalog
' items that share a catalog number. They export a semicolon CSV that pairs stock cards from
' warehouses "00" and "20" with cards in warehouse "01". They create an organization in a
' throwaway in-memory database, and they upload test files over FTP connections stored in the
' database. Each handler opens its own unit of work, and the two long loops drive the splash
' progress through SplashInit, SplashUpdate and SplashClose in that order. Option Compare Text
' makes string = and <> here case-insensitive, which affects catalog-number and unit-code
' matching.
Option Compare Text

Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports System.IO
Imports ObneDor.SelneRix.Data

Namespace Global.ObneDor.EcoSun.Win
Partial Public Class frmVyvojar
    Inherits bXtraFormSelneRix
    Implements iFiscalSelneRixForm

    Private Sub EvvevioPrenosNazvu_Click(sender As Object, e As EventArgs) Handles EvvevioPrenosNazvu.Click
        Dim dsUOW = New UnitOfWorkSelneRix(AplikaciaDataEcoSun)

        ' Only items with a catalog number are loaded. Because Oid is part of the grouping key,
        ' every item stays a separate entry, projected to the four fields the loop needs.
        Dim listEvvevio = (From karta In New XPQuery(Of tKatalog)(dsUOW)
                           Where Not String.IsNullOrEmpty(karta.KatalogoveCislo)
                           Group By karta.Oid, karta.Cislo, karta.KatalogoveCislo, karta.Nazov Into grp = Group
                           Select New EvvevioKarty With {.Oid = Oid, .Cislo = Cislo, .KatalogoveCislo = KatalogoveCislo, .Nazov = Nazov}).ToList()

        AplikaciaWin.SplashInit(listEvvevio.Count, "Prenos názvu do katalógovéj položky s prefixom", "Priebeh prenosu Názvu do Názvu2 ...", String.Empty, True, False)

        Dim riadok = 0
        For Each karta In listEvvevio
            ' Every item is compared with every other, so n items cost n² comparisons, and each
            ' matching pair is visited twice.
            For Each duplikat In listEvvevio
                If karta.KatalogoveCislo = duplikat.KatalogoveCislo AndAlso karta.Oid <> duplikat.Oid Then
                    Dim nazov = ""
                    Dim oid As Guid
                    ' Example: card A has Cislo "XX123" and duplicate B has KatalogoveCislo "123".
                    ' Substring(2) gives "123", so A gets B's name. On the reverse visit (karta =
                    ' B), the Else branch also targets A with B's name, so both visits write the
                    ' same value.
                    If karta.Cislo.Substring(2) = karta.KatalogoveCislo Then
                        nazov = duplikat.Nazov
                        oid = karta.Oid
                    Else
                        nazov = karta.Nazov
                        oid = duplikat.Oid
                    End If
                    Dim oKarta As tKatalog = dsUOW.FindObject(Of tKatalog)(CriteriaOperator.Parse("Oid=?", oid))
                    oKarta.Nazov2 = nazov
                End If
            Next

            ' Changes are committed in batches of outer rows, at riadok 0, 1000, 2000 and so on.
            ' The final commit after the loop flushes the remainder.
            If riadok Mod 1000 = 0 Then dsUOW.CommitChanges()
            riadok += 1

            AplikaciaWin.SplashUpdate($"Riadok: {riadok}", "", riadok, False)
        Next

        dsUOW.CommitChanges()

        AplikaciaWin.SplashClose(False)

    End Sub

    Private Sub BSimpleButtonVyhladanieKariet_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVyhladanieKariet.Click
        Dim dsUOW = New UnitOfWorkSelneRix(AplikaciaDataEcoSun)
        ' Source cards come from the unit of work returned for year "2018", while target cards and
        ' warehouse "01" are looked up in dsUOW.
        Dim ouow = DatoveFunkcieSelnerix.DajUowRoka("2018", dsUOW, False, "1")

        Dim writer = New StringWriter()

        ' Only cards from warehouse "00" or "20" with a nonzero Stav are exported.
        Dim karty = (From k In New XPQuery(Of tKartaSkladova)(ouow) Where (k.Sklad.Cislo = "00" Or k.Sklad.Cislo = "20") And k.Stav <> 0).ToList()

        Dim skladVyroba = dsUOW.FindObject(Of tSklad)(CriteriaOperator.Parse("Cislo=?", "01"))
        AplikaciaWin.SplashInit(karty.Count, "Evvevio karty", "vytváranie riadkov .csv suboru", String.Empty, True, False)

        ' The header has 14 columns: 8 for the source card and 6 for the target card plus the
        ' verdict. Every data row below keeps that count.
        writer.WriteLine("Katalóg.číslo;Sklad_zdroj;Číslo_zdroj;Názov_zdroj;MJ_zdroj;Stav_zdroj;Priem.cena_zdroj;Hodnota_zdroj;Sklad_cieľ;Číslo_cieľ;Názov_cieľ;MJ_cieľ;MJvýdaj_cieľ;Zhoda")

        Dim riadok = 0
        For Each zKarta In karty
            Dim riadokText = ""
            ' These are the first 8 columns. Hodnota is Stav12 multiplied by CenaPriem12, and ?.
            ' leaves the unit column empty when the card has no MJ.
            riadokText &= $"{zKarta.Katalog.KatalogoveCislo};" & $"{zKarta.Sklad.Cislo};{zKarta.Katalog.Cislo};{zKarta.Katalog.Nazov};{zKarta.Katalog.MJ?.Kod};{zKarta.Stav12};{zKarta.Katalog.CenaPriem12};{zKarta.Stav12 * zKarta.Katalog.CenaPriem12}"
            If KartaJeValidna(zKarta) Then
                Dim cKarta As tKartaSkladova = dsUOW.FindObject(Of tKartaSkladova)(CriteriaOperator.Parse("Sklad.Oid=? and Katalog.KatalogoveCislo=?", skladVyroba.Oid, zKarta.Katalog.KatalogoveCislo))
                If cKarta Is Nothing Then
                    ' Six separators skip the five target columns and put the message in the Zhoda
                    ' column, so the row still has 14 fields.
                    riadokText &= $";;;;;;Karta nemá pár"
                Else
                    ' The pair is the card in warehouse "01" whose catalog item has the same
                    ' catalog number as the source.
                    riadokText &= $";{cKarta.Sklad.Cislo};{cKarta.Katalog.Cislo};{cKarta.Katalog.Nazov};{cKarta.Katalog.MJ?.Kod};{cKarta.Katalog.VydajovaMJ?.MJ?.Kod}"
                    If KartyMajuRovnakeMJ(zKarta, cKarta) Then
                        riadokText &= $";Zhoda"
                    Else
                        riadokText &= $";Karty majú rozdielne MJ"
                    End If
                End If
            Else
                riadokText &= $";;;;;;Karta nemá katalógové číslo"
            End If

            writer.WriteLine(riadokText)

            riadok += 1
            AplikaciaWin.SplashUpdate($"Riadok: {riadok}", "", riadok, False)
        Next

        AplikaciaWin.SplashClose(False)

        Subory.StrToFile(writer.ToString, Path.Combine(AplikaciaDataEcoSun.Cesty.LogDir, "EvvevioKarty.csv"), True, "")
    End Sub

    Private Function KartaJeValidna(karta As tKartaSkladova) As Boolean
        If karta.Katalog.KatalogoveCislo Is Nothing OrElse karta.Katalog.KatalogoveCislo = String.Empty Then Return False

        Return True
    End Function
    Private Function KartyMajuRovnakeMJ(zdrojovaKarta As tKartaSkladova, cielovaKarta As tKartaSkladova) As Boolean
        ' The source base unit is compared first with the target's issuing unit code.
        If cielovaKarta.Katalog.VydajovaMJ?.MJ?.Kod IsNot Nothing Or cielovaKarta.Katalog.VydajovaMJ?.MJ?.Kod <> String.Empty Then
            If zdrojovaKarta.Katalog.MJ?.Kod = cielovaKarta.Katalog.VydajovaMJ?.MJ?.Kod Then Return True
        End If

        ' The fallback compares the source and target base units. VB's = treats Nothing as an
        ' empty string, so two cards that both lack a unit code count as a match.
        If zdrojovaKarta.Katalog.MJ?.Kod = cielovaKarta.Katalog.MJ?.Kod Then Return True

        Return False
    End Function

    Private Sub BSimpleButtonLorriza_Click(sender As Object, e As EventArgs) Handles BSimpleButtonLorriza.Click
        ' Each call builds its own in-memory store, so the second call starts again from an empty
        ' database.
        VytvorOrganizaciu()
        VytvorOrganizaciu()
    End Sub

    Private Sub VytvorOrganizaciu()
        Using spolocneData As New SpolocneAppDataEcoSun()
            ' AutoCreateOption.DatabaseAndSchema lets XPO create the tables on first use. The
            ' nested Using blocks dispose the unit of work, app data and store in reverse order.
            Using dataLayer As New SimpleDataLayerSun(New DevExpress.Xpo.DB.InMemoryDataStore(DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema))
                Using ADE As New AplikaciaDataSelnerix(eAplikaciaTyp.Win, spolocneData)
                    ADE.NastavDefaultDataLayerSun(dataLayer)
                    Using UOW = New UnitOfWorkSelneRix(ADE)

                        Dim vyvojarOrg = New tOrganizacia(UOW)

                    End Using
                End Using
            End Using
        End Using
    End Sub

    Private Sub BSimpleButtonFTP_Click(sender As Object, e As EventArgs) Handles BSimpleButtonFTP.Click
        Dim file As FileInfo = Nothing
        Dim chyba As String = String.Empty
        Dim uow = New UnitOfWorkSelneRix(AplikaciaDataEcoSun)
        ' Answering yes runs the batch test over all local connections instead of a single upload.
        If Info.Yn("test vsetko?") Then
            testFTP()
            Exit Sub
        End If

        Dim listNazov = (From f In New XPQuery(Of tPripojenieFTP)(uow) Select f.Nazov).ToList()

        Dim ftp = Info.VyberStringHodnotu("ftp", "vyber:", listNazov, Nothing)

        ' Item2 of the picker's result is used as the connection name. If nothing matches, the
        ' handler returns without uploading.
        Dim pripojenie = uow.FindObject(Of tPripojenieFTP)(CriteriaOperator.Parse($"{NameOf(tPripojenieFTP.Nazov)} = ?", ftp.Item2))
        If pripojenie Is Nothing Then
            Exit Sub
        End If

        Dim pocitac = Systemove.VratPocitacNazov.ToLower
        If pocitac.Contains("novotny") Then
            file = New FileInfo("D:\Médiá\Audio\Abba Remixed\02 - Knowing Me, Knowing You.mp3")
        ElseIf pocitac.Contains("kralik") Then
            file = New FileInfo("C:\Users\Kralik\Desktop\testovacie pdf.pdf")
        End If

        ' The transfer object is kept in the form's Eftepecko member. An empty chyba after the
        ' upload counts as success.
        Eftepecko = New PrenosFTP(pripojenie)
        Eftepecko.UploadFile(file, chyba)
        If chyba.IsNotEmpty Then
            Info.Zakaz(chyba)
        Else
            Info.Oznam("OK")
        End If

    End Sub

    Private Sub testFTP()
        Using uow = New UnitOfWorkSelneRix(ADE)
            ' Only connections whose names start with one of the two "local" prefixes are tested,
            ' in name order.
            Dim listPripojenie = (From f In New XPQuery(Of tPripojenieFTP)(uow) Where f.Nazov.StartsWith("local (.net)") OrElse f.Nazov.StartsWith("local (WinScp)") Order By f.Nazov).ToList

            Dim chyba = String.Empty
            Dim Ftp As PrenosFTP

            ' The lambda captures chyba, so each call reports the text left by the upload just
            ' before it.
            Dim jm = Sub()
                         If chyba.IsNotEmpty Then
                             Info.Zakaz(chyba)
                         Else
                             Info.Oznam("OK")
                         End If
                     End Sub

            Dim ziper = "C:\Users\Kralik\Desktop\temp testy\"

            ' Test files are resolved relative to the ziper folder.
            Dim fSubor = Function(d As String) New FileInfo(Path.Combine(ziper, d))

            Dim pSubor = fSubor.Invoke("testovacie pdf.pdf")
            Dim pSubor2 = fSubor.Invoke("testovacie pdf velke.pdf")
            Dim pSubor3 = fSubor.Invoke("wallpaper_atlas.jpg")
            Dim pSubor4 = fSubor.Invoke("obr1.png")
            Dim pSubor5 = fSubor.Invoke("obrazok1.png")
            Dim pSubor6 = fSubor.Invoke("string.txt")

            For Each pripojenie In listPripojenie
                Info.Oznam($"testujem {pripojenie.Nazov}")
                Dim vyslo As Boolean = True

                Info.Oznam("upload file - fileInfo")
                ' A fresh PrenosFTP is built for each upload, so no transfer state carries over
                ' between the four overloads tested.
                Ftp = New PrenosFTP(pripojenie)
                Ftp.UploadFile(pSubor, chyba)
                jm.Invoke()

                Info.Oznam("upload file - fileInfo")
                Ftp = New PrenosFTP(pripojenie)
                Ftp.UploadFile(chyba, pSubor2.FullName)
                jm.Invoke()

                Info.Oznam("upload file - fileInfo")
                Ftp = New PrenosFTP(pripojenie)
                Ftp.UploadFile(chyba, {pSubor3, pSubor6})
                jm.Invoke()

                Info.Oznam("upload file - fileInfo")
                Ftp = New PrenosFTP(pripojenie)
                ' This overload takes a folder and a mask, so the *.png files in ziper are
                ' selected by pattern rather than listed.
                Ftp.UploadFile(chyba, ziper, "*.png")
                jm.Invoke()

                Dim debugHodnota = False

            Next
        End Using
    End Sub

End Class
End Namespace
