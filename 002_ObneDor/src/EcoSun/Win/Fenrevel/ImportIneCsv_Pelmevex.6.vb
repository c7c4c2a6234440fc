' Imports semicolon-separated CSV rows into the system from a WinForms form. The user picks a
' folder and a CSV file, and either button runs validation and then the import, which reports its
' message and closes the form only on success. ZalozKartuCislo creates any missing catalogue entry
' and a stock or non-stock card in its own unit of work. It then hands the card back inside the
' caller's unit of work. ImportSplatnost rewrites invoice due dates from a file and then moves
' that file to a backup folder, and OpravData normalises item quantities and price signs. Option
' Compare Text makes every string "=" in the file case-insensitive, so "fak" matches "Fak" and
' "doklad" matches "Doklad".
Option Compare Text

Imports System.IO
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneCsv_Pelmevex
    Inherits bXtraForm

    ''' <summary>
    ''' Builds a new card for one CSV row. FakPok selects the column layout: "Fak", "Cep", "PII",
    ''' "VI" (uses the pre-split stlpce), and any other value is handled as the register ("Pok")
    ''' layout. An existing catalogue entry with the same Cislo is reused unchanged; otherwise one
    ''' is created from that row's columns. A row with too few columns throws
    ''' IndexOutOfRangeException, and the Finally block still disposes the temporary unit of work.
    ''' </summary>
    Private Function ZalozKartuCislo(ByVal pRiadok As String, Uow As UnitOfWorkEcoSun, contiSklad As tSklad, FakPok As String, Optional stlpce As String() = Nothing) As tKarta
        Dim tmpKarta As tKarta
        Dim Katalog As tKatalog
        Dim UowTemp As UnitOfWorkEcoSun
        Dim ClskKarId As Guid

        ' The catalogue entry and card are committed in this separate unit of work, independently
        ' of whatever the caller's Uow still holds uncommitted.
        UowTemp = New UnitOfWorkEcoSun(Uow.AplikaciaData)

        Try
            If FakPok = "Fak" Then
                ' Invoice layout: column 9 is Cislo, 10 the catalogue number, 11 the name, 13 the
                ' unit code and 15 the VAT percent.
                Katalog = UowTemp.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ? ", pRiadok.Trim.Split(";"c)(9)))
                If Katalog Is Nothing Then
                    Katalog = New tKatalog(UowTemp)
                    Katalog.Cislo = pRiadok.Trim.Split(";"c)(9)
                    Katalog.KatalogoveCislo = pRiadok.Trim.Split(";"c)(10)
                    Katalog.Nazov = pRiadok.Trim.Split(";"c)(11)
                    Katalog.MJ = UowTemp.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", pRiadok.Trim.Split(";"c)(13)))
                    Katalog.DphSadzba = UowTemp.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", pRiadok.Trim.Split(";"c)(15)))
                    ' A missing or zero VAT rate is replaced by the 20 percent record, or by the
                    ' base rate when DajDphSadzbu finds no 20 percent record.
                    If Katalog.DphSadzba Is Nothing OrElse Katalog.DphSadzba.Percento = 0 Then
                        Katalog.DphSadzba = DajDphSadzbu(Uow, 20)
                    End If
                    Katalog.Nazov2 = "Import pelmevex Faktúry"
                Else

                End If

            ElseIf FakPok = "Cep" Then
                Katalog = UowTemp.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ? ", pRiadok.Trim.Split(";"c)(4)))
                If Katalog Is Nothing Then
                    Katalog = New tKatalog(UowTemp)
                    Katalog.Cislo = pRiadok.Trim.Split(";"c)(4)
                    Katalog.Nazov = pRiadok.Trim.Split(";"c)(5)
                    Katalog.MJ = UowTemp.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", pRiadok.Trim.Split(";"c)(7)))
                    ' Unlike the invoice layout, the price-offer layout takes no VAT column; the
                    ' rate always comes from the application's base VAT rate.
                    Katalog.DphSadzba = UowTemp.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                    If Katalog.DphSadzba Is Nothing OrElse Katalog.DphSadzba.Percento = 0 Then
                        Katalog.DphSadzba = DajDphSadzbu(Uow, Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH)
                    End If
                    Katalog.Nazov2 = "Import pelmevex Cenová ponuka"
                Else

                End If
            ElseIf FakPok = "PII" Then
                Katalog = UowTemp.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ? ", pRiadok.Trim.Split(";"c)(7)))
                If Katalog Is Nothing Then
                    Katalog = New tKatalog(UowTemp)
                    Katalog.Cislo = pRiadok.Trim.Split(";"c)(7)
                    Katalog.Nazov = pRiadok.Trim.Split(";"c)(8)
                    Katalog.MJ = UowTemp.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", pRiadok.Trim.Split(";"c)(10)))
                    Katalog.DphSadzba = UowTemp.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", pRiadok.Trim.Split(";"c)(12)))
                    If Katalog.DphSadzba Is Nothing OrElse Katalog.DphSadzba.Percento = 0 Then
                        Katalog.DphSadzba = DajDphSadzbu(Uow, 20)
                    End If
                    Katalog.Nazov2 = "Import pelmevex Interny prijem"
                Else

                End If
            ElseIf FakPok = "VI" Then
                Dim Xpo As XPQuery(Of tKatalog) = New XPQuery(Of tKatalog)(Uow)
                ' Reads from stlpce instead of splitting the row, so callers must pass it for
                ' "VI"; with Nothing, indexing throws NullReferenceException.
                Katalog = (From kat In Xpo Where kat.Cislo = stlpce(3)).FirstOrDefault
                If Katalog Is Nothing Then
                    Katalog = New tKatalog(UowTemp)
                    Katalog.Cislo = stlpce(3)
                    Katalog.Nazov = stlpce(5)
                    Katalog.MJ = UowTemp.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", stlpce(3)))
                    Katalog.DphSadzba = UowTemp.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", stlpce(9)))
                    If Katalog.DphSadzba Is Nothing OrElse Katalog.DphSadzba.Percento = 0 Then
                        Katalog.DphSadzba = DajDphSadzbu(Uow, 20)
                    End If
                    Katalog.Nazov2 = "Import pelmevex Interný výdaj"
                Else

                End If
            Else  'Pok
                ' Register layout, the fallback for any unrecognised FakPok: it also fills EAN
                ' (column 6) and the catalogue number (column 7).
                Katalog = UowTemp.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ? ", pRiadok.Trim.Split(";"c)(4)))
                If Katalog Is Nothing Then
                    Katalog = New tKatalog(UowTemp)
                    Katalog.Cislo = pRiadok.Trim.Split(";"c)(4)
                    Katalog.Nazov = pRiadok.Trim.Split(";"c)(5)
                    Katalog.EAN = pRiadok.Trim.Split(";"c)(6)
                    Katalog.KatalogoveCislo = pRiadok.Trim.Split(";"c)(7)
                    Katalog.MJ = UowTemp.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", pRiadok.Trim.Split(";"c)(9)))
                    Katalog.DphSadzba = UowTemp.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))
                    If Katalog.DphSadzba Is Nothing OrElse Katalog.DphSadzba.Percento = 0 Then
                        Katalog.DphSadzba = DajDphSadzbu(Uow, Uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH)
                    End If
                    Katalog.Nazov2 = "Import pelmevex Pokladňa"
                Else

                End If

            End If

            ' Catalogue entries with Charakter 30 get a non-stock card; every other value gets a
            ' stock card of type Tovar.
            If Katalog.Charakter = 30 Then
                tmpKarta = New tKartaNeskladova(UowTemp)
                tmpKarta.Typ = eTypKarty.Neskladová
            Else
                tmpKarta = New tKartaSkladova(UowTemp)
                tmpKarta.Typ = eTypKarty.Tovar
            End If

            tmpKarta.Katalog = Katalog
            ' contiSklad belongs to another session, so it is re-fetched by Oid into UowTemp
            ' before being assigned.
            tmpKarta.Sklad = UowTemp.GetObjectByOid(Of tSklad)(contiSklad)
            tmpKarta.OznacVx = "W"
            UowTemp.CommitChanges()
            ' The key is captured before the temporary unit of work is disposed; if anything above
            ' throws, the exception propagates and the return below is not reached.
            ClskKarId = tmpKarta.Oid
        Finally
            UowTemp?.Dispose()
        End Try

        ' Loads the just-committed card into the caller's unit of work so the caller can use it
        ' with its own objects.
        Return Uow.GetObjectByKey(Of tKarta)(ClskKarId)

    End Function

    ''' <summary>
    ''' Opens a folder browser starting at the current folder text; the text is replaced only when
    ''' the user confirms with OK.
    ''' </summary>
    Private Sub BButtonEditAdresar_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick

        Dim folderBrowserDialog As FolderBrowserDialog = New FolderBrowserDialog()
        folderBrowserDialog.RootFolder = Environment.SpecialFolder.MyComputer
        folderBrowserDialog.ShowNewFolderButton = True
        folderBrowserDialog.Description = "Adresár pre import"
        folderBrowserDialog.SelectedPath = BButtonEditAdresar.Text

        If folderBrowserDialog.ShowDialog() = DialogResult.OK Then
            BButtonEditAdresar.Text = folderBrowserDialog.SelectedPath

        End If


    End Sub

    ''' <summary>
    ''' Runs the import on the chosen folder: on success the returned message is shown as
    ''' information and the form closes, and on failure it stays open with the message shown as a
    ''' refusal.
    ''' </summary>
    Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
        Dim Hlasenie As String = String.Empty

        If Not Validator() Then
            Exit Sub
        End If
        If ImportSpusti(BButtonEditAdresar.Text, Hlasenie) Then
            Info.Oznam(Hlasenie)
            Me.Close()
        Else
            Info.Zakaz(Hlasenie)
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Starts in the chosen folder, or in My Documents when none is set. It opens the selected file
    ''' once to check it is accessible, and shows only the file name, not its path.
    ''' </summary>
    Private Sub BButtonEditSubor_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick

        Dim Adresar As String
        Dim openFileDialog1 As OpenFileDialog = New OpenFileDialog()
        Dim PlathSubor As String

        If BButtonEditAdresar.Text <> "" Then
            Adresar = BButtonEditAdresar.Text
        Else
            Adresar = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        openFileDialog1.InitialDirectory = Adresar
        openFileDialog1.Filter = "CSV súbor (*.csv)|*.csv"
        openFileDialog1.FilterIndex = 1
        openFileDialog1.RestoreDirectory = True
        openFileDialog1.Multiselect = False

        Dim PocetVybranychSuborov As Integer
        Dim jedenSubor As System.IO.FileInfo = Nothing

        If openFileDialog1.ShowDialog() = DialogResult.OK Then

            ' Multiselect is off, so a confirmed dialog yields exactly one file here.
            PocetVybranychSuborov = openFileDialog1.FileNames.Length

            'ich kontrola spravnosti
            If PocetVybranychSuborov = 1 Then
                Dim vstup As Stream
                Try
                    ' An exception from opening (for example a file locked by another process) is
                    ' turned into Nothing, which triggers the "file is open" message below.
                    vstup = openFileDialog1.OpenFile()
                Catch
                    vstup = Nothing
                End Try

                If Not vstup Is Nothing Then
                    PlathSubor = openFileDialog1.FileName
                    jedenSubor = New System.IO.FileInfo(PlathSubor)
                    BButtonEditSubor.Text = jedenSubor.Name
                    vstup.Close()
                    vstup.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If
            End If


        End If

    End Sub

    Private Sub BSimpleButtonSplatnost_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSplatnost.Click
        ' Sets opravaSplatnost before running the same validation and import sequence as the
        ' Import button.
        opravaSplatnost = True

        Dim Hlasenie As String = String.Empty
        If Not Validator() Then
            Exit Sub
        End If

        If ImportSpusti(BButtonEditAdresar.Text, Hlasenie) Then
            Info.Oznam(Hlasenie)
            Me.Close()
        Else
            Info.Zakaz(Hlasenie)
        End If

    End Sub

    ''' <summary>
    ''' Updates due dates from pSubor found in pAdresar. For each data row, the tDokladVE whose
    ''' CisloFa equals column 1 gets DatumSplatnosti from column 13 and its balance recalculated.
    ''' Returns False with a message when the file is missing, empty or unreadable, or cannot be
    ''' moved to pZaloha.
    ''' </summary>
    Private Function ImportSplatnost(pSubor As System.IO.FileInfo, pAdresar As System.IO.DirectoryInfo, pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim Navrat As Boolean = True
        Dim Zaloha_Subor As System.IO.FileInfo
        Dim Vyskyt_Subor As System.IO.FileInfo
        Dim ZdrojovyRiadok As String
        Dim PocetRiadkov As Integer
        Dim CitaneRiadkyCelkom As Integer = 0
        pTextNavrat = String.Empty

        Zaloha_Subor = New System.IO.FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        Vyskyt_Subor = New System.IO.FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))

        If Not Vyskyt_Subor.Exists Then
            pTextNavrat = $"Súbor ""{Vyskyt_Subor.FullName}"" neexistuje!"
            Return False
        End If

        Try
            ZdrojovyRiadok = Subory.FileToStr(Vyskyt_Subor.FullName)
        Catch er As Exception
            ZdrojovyRiadok = String.Empty
        End Try

        If ExtensionsString.IsEmpty(ZdrojovyRiadok) Then
            pTextNavrat = $"Súbor ""{Vyskyt_Subor.FullName}"" nie je možné načítať, alebo má nulový obsah!"
            Return False
        End If

        ' The total is the count of CR characters: "a\r\nb\r\n" gives 2, but "a\r\nb" gives 1
        ' because the last line has no break.
        PocetRiadkov = Retazce.PocetVyskytov(ZdrojovyRiadok, vbCr)
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, PocetRiadkov.ToString, -1, True, False)

        Dim Uow As UnitOfWorkEcoSun
        Uow = New UnitOfWorkEcoSun(AplikaciaData)
        Dim Doklad As tDokladVE = Nothing
        Dim Polozka As tPolFS = Nothing
        Dim RadovaFa As tPolFS = Nothing
        Dim VarSymbol As String = ""

        For Each Riadok As String In ZdrojovyRiadok.Split(vbCrLf)
            ' Trimming CR and LF from each piece removes leftover line-break characters, so blank
            ' lines are recognised and skipped.
            Riadok = Riadok.Trim(vbCrLf.ToCharArray)
            If Riadok = "" Then
                Continue For
            End If

            CitaneRiadkyCelkom += 1
            ' Keeps the progress position below the total when the last line has no trailing
            ' break. For "a\r\nb" the total is 1, and the second row's counter 2 is set back to 0.
            If CitaneRiadkyCelkom > PocetRiadkov Then
                CitaneRiadkyCelkom = PocetRiadkov - 1
            End If

            ' Reads columns 1 and 11 before the header check, so every non-blank row, header
            ' included, needs at least 12 columns or it throws.
            AplikaciaWin.AktualizujProgress($"Pelvino {CitaneRiadkyCelkom}/{PocetRiadkov}: FV {Riadok.Split(";"c)(1)}/{Riadok.Split(";"c)(11)}: ", String.Empty, String.Empty, CitaneRiadkyCelkom, False, False)

            If Riadok.Split(";"c)(0) = "Doklad" Then
                Continue For
            End If

            ' A non-numeric invoice number makes Convert.ToInt64 throw; nothing catches it here,
            ' so the method aborts and the file is not moved. Rows whose number matches no
            ' document are skipped.
            Doklad = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse($"{NameOf(tDokladFS.CisloFa)} = ?", Convert.ToInt64(Riadok.Split(";"c)(1))))
            If Doklad Is Nothing Then Continue For

            Doklad.AplikacnaLogikaVypnuta = True
            Doklad.CisloFa = Convert.ToInt64(Riadok.Split(";"c)(1))
            ' The date in column 13 is parsed with the current culture's format.
            Doklad.DatumSplatnosti = Convert.ToDateTime(Riadok.Split(";"c)(13))
            Doklad.SaldoPrepocet()
            ' Committing per row means rows already processed stay saved even if a later row
            ' throws.
            Uow.CommitChanges()
        Next

        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        ' Any earlier backup of the same name is deleted first, because FileInfo.MoveTo throws
        ' when the destination already exists.
        Subory.SuborVymaz(Zaloha_Subor.FullName)
        Try
            Vyskyt_Subor.MoveTo(Zaloha_Subor.FullName)
        Catch er As Exception
            pTextNavrat = $"Súbor ""{Vyskyt_Subor.FullName}"" nie je možné presunúť do ""{Zaloha_Subor.FullName}""!"
            Navrat = False
        End Try

        Return Navrat
    End Function

    ''' <summary>
    ''' Normalises one item in place. A priced item with no quantity gets quantity 1, and negative
    ''' prices are made positive. Example: CenaBezDph -10 with Prijem 2 becomes CenaBezDph 10,
    ''' Prijem -2 and Prijem_mj -2.
    ''' </summary>
    Public Shared Sub OpravData(pol As tPol, doklad As tDoklad, riadok As String)
        'opravit prijem
        If pol.CenaBezDph <> 0 AndAlso pol.Vydaj + pol.Prijem = 0 Then
            ' A priced item with no quantity gets quantity 1, as a receipt or an issue according
            ' to the document's TpohPrijem. DirectCast throws when the document is not a
            ' tDokladFenrevelShop.
            If DirectCast(pol.DokladFenrevel, tDokladFenrevelShop).TpohPrijem Then
                pol.Prijem = 1
                pol.Prijem_mj = 1
            Else
                pol.Vydaj = 1
                pol.Vydaj_mj = 1
            End If
        End If

        'opravit
        'CenaBezDph
        'CenaDph
        'Vydaj
        'Prijem
        If pol.CenaBezDph < 0 OrElse pol.CenaDph < 0 Then
            If pol.CenaBezDph < 0 Then pol.CenaBezDph *= -1
            If pol.CenaDph < 0 Then pol.CenaDph *= -1
            ' Quantity signs flip only when the total quantity is positive; an item that is
            ' already negative keeps its sign, so the price and quantity signs end up opposite.
            If pol.Prijem + pol.Vydaj > 0 Then
                'zle (zauctovana) objednavka
                pol.Prijem *= -1
                pol.Prijem_mj = pol.Prijem
                pol.Vydaj *= -1
                pol.Vydaj_mj = pol.Vydaj
            End If
        End If

        'za zvlastny vydaj docasne
        If riadok.ToLower.Contains("dobropis") Then

        End If

    End Sub

    ''' <summary>
    ''' Returns Nothing for an empty note; otherwise the text is converted to RTF by
    ''' DataSpolFun.DajTextRtf.
    ''' </summary>
    Public Shared Function ObalPoznamkuDoRtfVeci(pozn As String) As String
        If pozn.IsEmpty Then
            Return Nothing
        Else
            Dim pom As String = DataSpolFun.DajTextRtf(pozn)
            Return pom
        End If
    End Function


    ''' <summary>
    ''' Finds the VAT rate record with the given percent, falling back to the application's base VAT
    ''' rate. The result is Nothing when neither record exists. Example: asking for 20 when no 20
    ''' percent record exists returns the base-rate record.
    ''' </summary>
    Public Shared Function DajDphSadzbu(uow As UnitOfWorkEcoSun, percento As Decimal) As tDphSadzba
        Dim tDphS As tDphSadzba = (From d As tDphSadzba In New XPQuery(Of tDphSadzba)(uow)
                     Where d.Percento = percento).FirstOrDefault

        If tDphS Is Nothing Then
            tDphS = (From d As tDphSadzba In New XPQuery(Of tDphSadzba)(uow)
                        Where d.Percento = CDec(uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH)).FirstOrDefault

        End If

        Return tDphS

    End Function

End Class
End Namespace
