' Imports Obsalia CSV files into sales documents through a form where the user picks a folder and
' a CSV file. The import button runs Validator, then ImportSpusti1, which checks the folder,
' creates its Zaloha backup subfolder and requires the configured supplier organization before
' calling ImportCSV. ImportCSV walks the file row by row: HDS rows create or find a document
' header, POS rows add items to the current header, and COV rows recalculate and commit it. After
' the rows are processed, the file is moved into Zaloha. ImportSpusti follows the same path for
' every CSV in the folder. Option Compare Text makes the string comparisons below, including the
' row-type Select Case, case-insensitive.
Option Compare Text
Imports System.ComponentModel.DataAnnotations
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Skins
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.XpoEcoSun
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Zapis
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.UnitOfWorkSun
Imports ObneDor.Fw.Data.XPObjectObneDor
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Public Class ImportIneObsalia
  Inherits bXtraForm
#Region " Properties, premenne "
  Dim lodkial As String
  Dim lObjektImportu As XPObjectObneDor
  Sub New()

    ' Toto volanie vyzaduje dizajner.
    InitializeComponent()

  End Sub

  ''' <summary>
  ''' Passes the application object to the base form, keeps the origin text and the optional import
  ''' object, and takes the icon from the main form.
  ''' </summary>
  Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal odkial As String,
         Optional ByVal objektImportu As XPObjectObneDor = Nothing)
    MyBase.New(lAplikaciaWin)
    ' Toto volanie vyzaduje dizajner.
    InitializeComponent()
    ' Pridaj do kodu prislusnu inicializaciu.
    lodkial = odkial
    lObjektImportu = objektImportu
    Icon = AplikaciaWin.MainForm.Icon
  End Sub

#End Region

#Region "Metody"
  ''' <summary>
  ''' Checks only the folder field. Each failure shows a prohibition message, puts focus back on the
  ''' editor and returns False. The file name is checked later by ImportCSV.
  ''' </summary>
  Private Function Validator() As Boolean

    If BButtonEditAdresar.Text.IsEmpty() Then
      Info.Zakaz("Nie je zadaný adresár pre import!")
      BButtonEditAdresar.Select()
      Return False
    End If

    If Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
      Info.Zakaz("Zadaný adresár neexistuje!")
      BButtonEditAdresar.Select()
      Return False
    End If

    Return True

  End Function

  ''' <summary>
  ''' Imports every CSV in the top level of the folder, so the files already moved into Zaloha are
  ''' not picked up again. Each failed file adds its message on its own line and clears the overall
  ''' result, while successes are only counted. For example, with one failing file whose message is
  ''' "X" and one good file, the text becomes "X", an empty line, then "Počet naimportovaných
  ''' súborov: 1.". The final Trim strips the CR/LF characters left at either end, including the
  ''' leading newline when nothing failed.
  ''' </summary>
  Private Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean

    Dim lTextNavrat As String = String.Empty
    Dim lStav As Boolean = True
    Dim lPocetSuborov As Integer

    pTextNavrat = String.Empty

    Dim lDirectory As New DirectoryInfo(pAdresar)

    Dim lDirectoryZaloha As New DirectoryInfo(Path.Combine(lDirectory.FullName, "Zaloha"))

    If Not Subory.AdresarKontrola(lDirectory.FullName) Then
      pTextNavrat = $"Adresár ""{lDirectory.FullName}"" neexistuje!"
      Return False
    End If
    If Not Subory.AdresarKontrolaVytvor(lDirectoryZaloha.FullName, True) Then
      pTextNavrat = $"Nie je možné vytvoriť adresár ""{lDirectoryZaloha.FullName}""!"
      Return False
    End If
    Dim lListFileInfo() As System.IO.FileInfo = lDirectory.GetFiles("*.csv", System.IO.SearchOption.TopDirectoryOnly)
    If lListFileInfo.Count = 0 Then
      pTextNavrat = $"Adresár ""{lDirectory.FullName}"" neobsahuje žiadne CSV súbory!"
      Return False
    End If

    Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
    Dim lIdOrganizacie As String = lUow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ObsaliaIdOrganizacie
    ' The organization is looked up here only as a precondition. VytvorHlavickuObsalia looks it up
    ' again in the unit of work that owns the imported objects, because XPO objects cannot be
    ' mixed across units of work.
    Dim lorganizacia As tOrganizacia = lUow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{tOrganizacia.FIELD.IdOrganizacie}= ? ", lIdOrganizacie))
    If lorganizacia Is Nothing Then
      pTextNavrat = $"Chýba ID dodávateľa: Systém - Nastavenia - Oasis - Zákaznícke nastavenia."
      Return False
    End If

    For Each bSuborInfo As FileInfo In lListFileInfo
      lTextNavrat = String.Empty
      If Not ImportCSV(bSuborInfo, lDirectory, lDirectoryZaloha, lTextNavrat, lorganizacia) Then
        pTextNavrat = $"{pTextNavrat}{lTextNavrat}{ControlChars.NewLine}"
        lStav = False
      Else
        lPocetSuborov += 1
      End If
    Next

    pTextNavrat = $"{pTextNavrat}{ControlChars.NewLine}Počet naimportovaných súborov: {lPocetSuborov}."
    pTextNavrat = pTextNavrat.Trim(ControlChars.NewLine.ToCharArray)
    Return lStav

  End Function

  ''' <summary>
  ''' Single-file variant of ImportSpusti. The count in the result text can only be 0 or 1.
  ''' </summary>
  Private Function ImportSpusti1(ByVal pAdresar As String, ByVal pSubor As String, ByRef pTextNavrat As String) As Boolean

    Dim lTextNavrat As String = String.Empty
    Dim lStav As Boolean = True
    Dim lPocetSuborov As Integer

    pTextNavrat = String.Empty
    ' pSubor may be a bare file name, which FileInfo resolves against the current directory.
    ' ImportCSV uses only its Name and joins it with pAdresar, so the file is always taken from
    ' the chosen folder.
    Dim lFile As New FileInfo(pSubor)
    Dim lDirectory As New DirectoryInfo(pAdresar)

    Dim lDirectoryZaloha As New DirectoryInfo(Path.Combine(lDirectory.FullName, "Zaloha"))

    If Not Subory.AdresarKontrola(lDirectory.FullName) Then
      pTextNavrat = $"Adresár ""{lDirectory.FullName}"" neexistuje!"
      Return False
    End If
    If Not Subory.AdresarKontrolaVytvor(lDirectoryZaloha.FullName, True) Then
      pTextNavrat = $"Nie je možné vytvoriť adresár ""{lDirectoryZaloha.FullName}""!"
      Return False
    End If

    Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)
    Dim lIdOrganizacie As String = lUow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ObsaliaIdOrganizacie
    Dim lorganizacia As tOrganizacia = lUow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{tOrganizacia.FIELD.IdOrganizacie}= ? ", lIdOrganizacie))
    If lorganizacia Is Nothing Then
      pTextNavrat = $"Chýba ID dodávateľa: Systém - Nastavenia - Oasis - Zákaznícke nastavenia."
      Return False
    End If

    lTextNavrat = String.Empty
    If Not ImportCSV(lFile, lDirectory, lDirectoryZaloha, lTextNavrat, lorganizacia) Then
      pTextNavrat = $"{pTextNavrat}{lTextNavrat}{ControlChars.NewLine}"
      lStav = False
    Else
      lPocetSuborov += 1
    End If
    pTextNavrat = $"{pTextNavrat}{ControlChars.NewLine}Počet naimportovaných súborov: {lPocetSuborov}."
    pTextNavrat = pTextNavrat.Trim(ControlChars.NewLine.ToCharArray)
    Return lStav

  End Function


#Region "Metody pre Obsalia"

  ''' <summary>
  ''' The backup target has the same name as the source file, inside Zaloha. Any read error is
  ''' swallowed and reported the same way as an empty file.
  ''' </summary>
  Private Function ImportCSV(ByVal pSubor As System.IO.FileInfo, ByVal pAdresar As System.IO.DirectoryInfo, ByVal pZaloha As System.IO.DirectoryInfo, ByRef pTextNavrat As String, ByVal lorganizacia As tOrganizacia) As Boolean
    Dim lStav As Boolean = True
    pTextNavrat = String.Empty

    Dim lFileZaloha As New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
    Dim lFile As New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))

    If Not lFile.Exists Then
      pTextNavrat = $"Súbor ""{lFile.FullName}"" neexistuje!"
      Return False
    End If
    Dim lSuborStr As String
    Try
      lSuborStr = Subory.FileToStr(lFile.FullName)
    Catch ex As Exception
      lSuborStr = String.Empty
    End Try
    If lSuborStr.IsEmpty Then
      pTextNavrat = $"Súbor ""{lFile.FullName}"" nie je možné načítať, alebo má nulový obsah!"
      Return False
    End If

    ' The row count only sets the progress total. It counts CR characters, and for LF-only files
    ' it counts LF characters minus one, so three LF characters give 2.
    Dim lPocetRiadkov As Integer = Retazce.PocetVyskytov(lSuborStr, vbCr)
    If lPocetRiadkov = 0 Then lPocetRiadkov = Retazce.PocetVyskytov(lSuborStr, vbLf) - 1

    AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, lPocetRiadkov.ToString, -1, True)

    ' All headers and items from this file are created in this unit of work. Only COV rows commit
    ' it, so rows after the last COV are not saved by this method.
    Dim lUow As New UnitOfWorkEcoSun(AplikaciaData)

    Dim lAktualnaHlavickaDoklad As tDokladPE = Nothing
    Dim lRiadokBodku As String
    Dim lPocet As Integer

    ' Splitting on LF leaves a trailing CR on each line of a CRLF file, but that CR lands in the
    ' last field, not in the record type in field 0.
    For Each i As String In lSuborStr.Split(ControlChars.Lf) ' potom sa nacitali riadky jeden po druhom.
      lRiadokBodku = i.Trim(ControlChars.Lf)
      lPocet += 1
      AplikaciaWin.AktualizujProgress($"{lRiadokBodku.Split(";"c)(0)}: {lPocet}/{lPocetRiadkov}", String.Empty, String.Empty, lPocet)
      Select Case lRiadokBodku.Split(";"c)(0)
        Case Is = "HDS"
          lAktualnaHlavickaDoklad = VytvorHlavickuObsalia(lRiadokBodku, lUow)
        Case Is = "POS"
          ' A POS row needs an earlier HDS row, because VytvorPolozkuObsalia reads the unit of
          ' work from the header it is given.
          VytvorPolozkuObsalia(lRiadokBodku, lAktualnaHlavickaDoklad)
        Case Is = "COV"
          If lAktualnaHlavickaDoklad IsNot Nothing Then
            lAktualnaHlavickaDoklad.Prepocet()
            lUow.CommitChanges()
          End If
        Case Else
      End Select
      Dim hh As String = ""
    Next
    AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3)

    ' Any older backup with the same name is deleted first, because FileInfo.MoveTo throws when
    ' the destination already exists. If the move fails, the data committed above stays in the
    ' database, and only the file stays where it was.
    Subory.SuborVymaz(lFileZaloha.FullName)
    Try
      lFile.MoveTo(lFileZaloha.FullName)
    Catch ex As Exception
      pTextNavrat = $"Súbor ""{lFile.FullName}"" nie je možné presunúť do ""{lFileZaloha.FullName}""!"
      lStav = False
    End Try

    Return lStav
  End Function


  ''' <summary>
  ''' Field 2 (the document number, with its quotes removed) and the configured organization pick an
  ''' existing document. If one is found, it is returned unchanged, so the following POS rows add
  ''' items to it.
  ''' </summary>
  Private Function VytvorHlavickuObsalia(ByVal pRiadok As String, Uow As UnitOfWorkEcoSun) As tDokladPE
    Dim luzivatel As tUzivatel = Me.AplikaciaData.AktualnyUzivatelFromUnit(Uow)
    Dim lIdOrganizacie As String = Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ObsaliaIdOrganizacie
    Dim lorganizacia As tOrganizacia = Uow.FindObject(Of tOrganizacia)(CriteriaOperator.Parse($"{tOrganizacia.FIELD.IdOrganizacie}= ? ", lIdOrganizacie))
    Dim lCisloDokladu As String = pRiadok.Split(";"c)(2).Replace("""", "")
    Dim lObsalia As tDokladPE = Uow.FindObject(Of tDokladPE)(CriteriaOperator.Parse($"{tDokladPE.FIELD.VS}= ? and Organizacia.IdOrganizacie=? ", lCisloDokladu, Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ObsaliaIdOrganizacie))
    If lObsalia Is Nothing Then
      lObsalia = New tDokladPE(Uow)
      lObsalia.Oid = Guid.NewGuid
      lObsalia.Organizacia = lorganizacia
      lObsalia.FakturacnaAdresa = lorganizacia.FakturacnaAdresa
      lObsalia.VS = pRiadok.Split(";"c)(2).Replace("""", "")
      ' VS keeps the six characters that start at index 2, so "AB123456XY" gives "123456". Numbers
      ' shorter than eight characters make Substring throw.
      lObsalia.VS = lObsalia.VS.Substring(2, 6)
      lObsalia.CisloKV = pRiadok.Split(";"c)(2).Replace("""", "")

      lObsalia.VS_DL = pRiadok.Split(";"c)(2).Replace("""", "")
      lObsalia.FA = True
      lObsalia.DL = True
      ' Field 3 must be exactly yyyyMMdd, for example "20240115", or ParseExact throws
      ' FormatException. The same date fills all four date fields.
      lObsalia.Datum = DateTime.ParseExact(pRiadok.Split(";"c)(3).Replace("""", ""), "yyyyMMdd", Nothing)
      lObsalia.DatumDanPln = DateTime.ParseExact(pRiadok.Split(";"c)(3).Replace("""", ""), "yyyyMMdd", Nothing)
      lObsalia.DatumV = DateTime.ParseExact(pRiadok.Split(";"c)(3).Replace("""", ""), "yyyyMMdd", Nothing)
      lObsalia.DatumP = DateTime.ParseExact(pRiadok.Split(";"c)(3).Replace("""", ""), "yyyyMMdd", Nothing)
      lObsalia.CisloExternejOBJ = pRiadok.Split(";"c)(13).Replace("""", "")
      Dim typ As tDokladTyp = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{tDokladTyp.FIELD.Kod} = ?", Uow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ObsaliaTypDokladu))
      ' Uses the document type configured in GlobalOasis, falling back to the code "100-00". If
      ' neither exists, Typ is set to Nothing.
      If typ Is Nothing Then typ = Uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{tDokladTyp.FIELD.Kod} = ?", "100-00"))
      lObsalia.Typ = typ
    End If

    Return lObsalia

  End Function

  ''' <summary>
  ''' Builds one item from a POS row: field 3 is the catalog number, 5 the name text, 6 the
  ''' quantity, 9 the price and 40 the VAT percentage.
  ''' </summary>
  Private Sub VytvorPolozkuObsalia(ByVal pRiadok As String, ByVal pOasisHlavicka As tDokladPE)
    Dim lUow As UnitOfWorkEcoSun = pOasisHlavicka.Uow

    Dim lObsaliaPol As New tPolFS(lUow)
    lObsaliaPol.SetDokladFenrevel(pOasisHlavicka)

    Dim lKarta As tKarta
    Dim lKatalForm As String = ""
    lKatalForm = pRiadok.Split(";"c)(3).Replace("""", "")

    Dim lSkl As tSklad = lUow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{tSklad.FIELD.Cislo}= ? ", "00"))

    Dim lSkl1 As String = ""
    Dim lSklP1 As String = lUow.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ObsaliaSklad
    ' A ';' is appended when missing, so splitting always yields a final empty element. For
    ' example, "01;02" becomes "01;02;", which gives "01", "02" and "".
    lSklP1 = lSklP1 & If(lSklP1.Substring(lSklP1.Length - 1, 1) = ";", "", ";")

    Dim x As Integer = 0
    ' Tries each configured warehouse in order and stops at the first one holding a card for this
    ' catalog number. A code that matches no warehouse resets lSkl to warehouse 00. Unless a card
    ' was found earlier, the trailing empty element therefore leaves lSkl on 00 when no warehouse
    ' has an empty number.
    For x = 0 To lSklP1.Split(";"c).Count - 1 Step 1
      lSkl1 = lSklP1.Split(";"c)(x)
      lSkl = lUow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{tSklad.FIELD.Cislo}= ? ", lSkl1))
      If lSkl Is Nothing Then
        lSkl = lUow.FindObject(Of tSklad)(CriteriaOperator.Parse($"{tSklad.FIELD.Cislo}= ? ", "00"))
      Else
        lKarta = lUow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{tKarta.FIELD.Katalog}.{tKatalog.FIELD.Cislo} = ? And ({tKarta.FIELD.Sklad}.{tSklad.FIELD.Cislo} = ?)", lKatalForm, lSkl.Cislo))
        If lKarta IsNot Nothing Then Exit For
      End If
    Next

    ' The card is looked up again in whichever warehouse the loop ended on. When it is missing,
    ' the card with catalog number "." in that warehouse stands in, and the item name carries the
    ' original catalog number plus field 5.
    lKarta = lUow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{tKarta.FIELD.Katalog}.{tKatalog.FIELD.Cislo} = ? And ({tKarta.FIELD.Sklad}.{tSklad.FIELD.Cislo} = ?)", lKatalForm, lSkl.Cislo))
    If lKarta Is Nothing Then
      lKarta = lUow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{tKarta.FIELD.Katalog}.{tKatalog.FIELD.Cislo} = ? And ({tKarta.FIELD.Sklad}.{tSklad.FIELD.Cislo} = ?)", ".", lSkl.Cislo))
      lObsaliaPol.SkladKarta = lKarta
      lObsaliaPol.Nazov = lKatalForm & " " & pRiadok.Split(";"c)(5).Replace("""", "")
    Else
      lObsaliaPol.SkladKarta = lKarta
    End If
    ' Needs a card from one of the lookups above, since the unit comes from that card's catalog.
    lObsaliaPol.MJ = lObsaliaPol.SkladKarta.Katalog.MJ
    lObsaliaPol.DphSadzba = lUow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{tDphSadzba.FIELD.Percento} = ?", Convert.ToDecimal("0")))
    ' Decimal points are turned into commas before Convert.ToDecimal, which parses with the
    ' current culture. In a comma-decimal culture, "20.00" becomes "20,00" and then 20.
    lObsaliaPol.DphSadzba = lUow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{tDphSadzba.FIELD.Percento} = ?", Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(";"c)(40).Replace("""", ""), ".", ","))))
    lObsaliaPol.Prijem = Convert.ToDecimal(pRiadok.Split(";"c)(6).Replace("""", ""))
    lObsaliaPol.CenaDph = Convert.ToDecimal(Retazce.ChrTran(pRiadok.Split(";"c)(9).Replace("""", ""), ".", ","))
    ' Field 9 fills the VAT-inclusive price, and the same value is copied into both prices without
    ' VAT.
    lObsaliaPol.CenaBezDph = lObsaliaPol.CenaDph
    lObsaliaPol.CmCenaBezDph = lObsaliaPol.CenaDph
    pOasisHlavicka.Polozky.Add(lObsaliaPol)
  End Sub

#End Region

#End Region

#Region "Udalosti"
  Private Sub BButtonEditAdresar_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditAdresar.ButtonClick
    Dim dialog As New FolderBrowserDialog
    With dialog
      .RootFolder = Environment.SpecialFolder.MyComputer
      .ShowNewFolderButton = True
      .Description = "Adresár pre import"
      .SelectedPath = BButtonEditAdresar.Text
      If .ShowDialog = DialogResult.OK Then
        BButtonEditAdresar.Text = dialog.SelectedPath
      End If
    End With
  End Sub

  ''' <summary>
  ''' On failure the message is shown and the form stays open for another try. On success an info
  ''' message is shown and the form closes.
  ''' </summary>
  Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
    Dim lTextNavrat As String = String.Empty
    If Not Validator() Then Exit Sub
    If Not ImportSpusti1(BButtonEditAdresar.Text, BButtonEditSubor.Text, lTextNavrat) Then
      Info.Zakaz(lTextNavrat)
      Exit Sub
    Else
      Info.Oznam(lTextNavrat)
    End If

    Close()

  End Sub

  Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
    Close()
  End Sub

  ''' <summary>
  ''' Starts in the chosen folder, or in My Documents when none is set. Opening the file as a stream
  ''' tests whether it can be read, and a failure is reported as the file being open elsewhere. Only
  ''' the file name is stored, so the import looks for it in the folder entered above.
  ''' </summary>
  Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
    Dim PoziadajSubor As OpenFileDialog = New OpenFileDialog()
    Dim lFullFileName As String
    Dim lSubor As FileInfo
    Dim lStream As Stream

    Dim lAdresar As String

    If BButtonEditAdresar.Text <> "" Then
      lAdresar = Me.BButtonEditAdresar.Text
    Else
      lAdresar = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
    End If

    PoziadajSubor.InitialDirectory = lAdresar
    PoziadajSubor.Filter = "CSV súbor (*.csv)|*.csv"
    PoziadajSubor.FilterIndex = 1
    PoziadajSubor.RestoreDirectory = True
    PoziadajSubor.Multiselect = False
    If PoziadajSubor.ShowDialog = System.Windows.Forms.DialogResult.OK Then
      lSubor = Nothing
      Dim lPocetSuborov As Integer = PoziadajSubor.FileNames.Length
      If lPocetSuborov = 1 Then

        Try

          lStream = PoziadajSubor.OpenFile

        Catch

          lStream = Nothing

        End Try

        If Not (lStream Is Nothing) Then

          lFullFileName = PoziadajSubor.FileName
          lSubor = New FileInfo(lFullFileName)
          Me.BButtonEditSubor.Text = lSubor.Name
          lStream.Close()
          lStream.Dispose()

        Else

          MsgBox("Súbor má niekto otvorený ...")

        End If
      End If
    End If
  End Sub

#End Region

End Class
End Namespace
