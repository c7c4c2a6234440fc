' Imports a semicolon-separated export file into EcoSun documents. ImportCSV reads the whole file
' and walks it line by line: header rows choose the document kind, and data rows become document
' headers and items inside one unit of work. When processing ends, the file is moved into the
' backup folder. Consecutive rows that share a key column are grouped under one header; when the
' key changes, the matching Resumabler is invoked before a new header is built. VytvorHlavicku and
' VytvorHlavickuPE reuse an existing document with the same number and set the shared opakovane
' field to say which case happened. Option Compare Text makes every = and <> on strings
' case-insensitive, while Contains, Equals and StartsWith stay case-sensitive.
Option Compare Text

Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneCsv_Pelmevex
  Inherits ObneDor.Fw.Win.bXtraForm

  ''' <summary>
  ''' Returns True only when the file was found, read, processed and moved to the backup folder;
  ''' each early failure puts a Slovak message into pTextNavrat and returns False. Exceptions from
  ''' parsing rows or building documents are not caught here, so they leave ImportCSV before the
  ''' file is moved.
  ''' </summary>
  Private Function ImportCSV(pSubor As IO.FileInfo,
                             pAdresar As IO.DirectoryInfo,
                             pZaloha As IO.DirectoryInfo,
                             ByRef pTextNavrat As String) As Boolean

    Dim ret As Boolean = True
    Dim vCelFileName As IO.FileInfo
    Dim vSubor As IO.FileInfo
    Dim vObsahSuboru As String
    Dim vCntRiadkov As Integer
    Dim vCntProgress As Integer = 0
    Dim vPolNum As Integer = 1


    ' Resets these two shared fields for each file, so no value carries over from a previous
    ' import.
    _paramSkladOid = Guid.Empty
    _paramSklad = Nothing

    pTextNavrat = String.Empty

    ' The backup target has the same file name as the source, placed in pZaloha; any file already
    ' at that path is deleted after processing.
    vCelFileName = New IO.FileInfo(IO.Path.Combine(pZaloha.FullName, pSubor.Name))

    ' The source path is rebuilt from pAdresar and the file name, so the folder of pSubor itself
    ' is not used.
    vSubor = New IO.FileInfo(IO.Path.Combine(pAdresar.FullName, pSubor.Name))
    If vSubor.Exists = False Then
      pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", vSubor.FullName)
      Return False
    End If

    ' Read errors are swallowed and treated like an empty file, so both cases return the same
    ' message below.
    Try
      vObsahSuboru = Fw.Base.Subory.FileToStr(vSubor.FullName)
    Catch ex As Exception
      vObsahSuboru = String.Empty
    End Try

    If vObsahSuboru.IsEmpty Then
      pTextNavrat = String.Format("Súbor ""{0}"" nie je možné načítať, alebo má nulový obsah!", vSubor.FullName)
      Return False
    End If

    ' The line count is the number of CR characters and is used only for the progress display; a
    ' last line without a trailing CR is not counted, which is why vCntProgress is clamped further
    ' down.
    vCntRiadkov = Fw.Base.Retazce.PocetVyskytov(vObsahSuboru, vbCr)

    Fw.Win.AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, vCntRiadkov.ToString, -1, True, False)

    ' Vytvorenie pomocných objektov
    Dim vUoW As Data.UnitOfWorkEcoSun = NovyUowImportu()

    Dim mDokladVE As Data.tDokladVE = Nothing
    Dim mPolozkaVE As Data.tPolFS = Nothing

    Dim mDokladCENPO As Data.tDokladCPCD = Nothing
    Dim mPolozkaCENPO As Data.tPolCPCD = Nothing

    Dim mDokladPI As Data.tDokladPI = Nothing
    Dim mPolozkaPI As Data.tPolFS = Nothing

    Dim mDokladPE As Data.tDokladPE = Nothing
    Dim mPolozkaPE As Data.tPolFS = Nothing

    Dim mdoklVI As Data.tDokladVI = Nothing
    Dim mPolozkaVI As Data.tPolFS = Nothing

    Dim mDatumT As Date


#Region "Aktualizácia predošlého riadka..."
    Dim mCisloFA As String = ""          ' 111111 číslo faktúry
    Dim mCisloORG As String = ""         ' cez Org
    Dim mCisloDOK As String = ""         ' 2002380048 číslo celého dokladu
    Dim mcisloOBJ As String = ""
#End Region


    ' Starts as "VE", which matches none of the row branches, so data rows before the first
    ' recognized header row are ignored.
    Dim mTypDokladu As String = "VE"

    ' mFA_podklad, mCP and mVI are invoked whenever their row group changes; all five are invoked
    ' once more after the loop.
    Dim mFA_podklad As New Resumabler(AddressOf VytvorHlavickuFAPODKLAD)
    Dim mCP As New Resumabler(AddressOf VytvorHlavickuCENPO)
    Dim mPrevodky As New Resumabler(AddressOf VytvorHlavickuPrevodky)
    Dim mETIKETY As New Resumabler(AddressOf VytvorHlavickuEtikety)
    Dim mVI As New Resumabler(AddressOf VytvorHlavickuVI)

    ' Splitting on CR alone leaves the LF of CRLF files at the start of the next piece, which the
    ' Trim removes.
    For Each riadok As String In vObsahSuboru.Split(Chr(13))
      ' Vymaž <CR>, <LF>
      riadok = riadok.Trim(vbCrLf.ToCharArray)

      ' An empty line gives a single empty field here and is skipped by the check below.
      Dim pole As String() = riadok.Split(";")

      If riadok = "" Then
        Continue For
      End If

      vCntProgress += 1
      ' Example: a file with 3 CRs whose last line has no CR gives vCntRiadkov = 3 but four data
      ' lines; the fourth raises vCntProgress to 4, which is clamped to 2.
      If vCntProgress > vCntRiadkov Then vCntProgress = vCntRiadkov - 1

      ' Every non-empty line, header rows included, needs at least seven fields, because columns 5
      ' and 6 are read here for the progress text.
      Fw.Win.AplikaciaWin.AktualizujProgress(String.Format("Pelmevex {0}/{1}: FV {2}/{3}: ", vCntProgress, vCntRiadkov, riadok.Split(";")(5), riadok.Split(";")(6)), String.Empty, String.Empty, vCntProgress, False, False)
      ' Header rows only switch the mode in mTypDokladu and produce no document; that mode applies
      ' to all following data rows until another header row is met.
      If riadok.Split(";")(0).Contains("Typ") Then
        ' hlavičku netreba načítavať
        If ParamDobropisy Then
          mTypDokladu = "Dobropisy"
        Else
          mTypDokladu = "Fak"
        End If

      ElseIf lOdkialVECP = "VE" AndAlso (riadok.Split(";")(0).Contains("Ponuka") OrElse
             riadok.Equals("Por. č.;IČO;Odberateľ;Dátum;Č.karty;Názov karty;EAN;Rozš. EAN;Predajná cena;Jednotka;Množstvo;Obj. č.;Poznámka;Splatnosť")) Then
        ' Chosen when the first column contains "Ponuka" or the whole line equals this header
        ' text; Equals ignores Option Compare Text, so the whole-line match is case-sensitive.
        mTypDokladu = "Pok"

      ElseIf riadok.Split(";")(0).Contains("Ponuka") And lOdkialVECP = "CP" Then
        mTypDokladu = "Cep"

      ElseIf riadok.Split(";")(0).Contains("#") And lOdkialVECP = "PE" Then
        mTypDokladu = "Pri"

      ElseIf riadok.Split(";")(0).Contains("Kód dodávateľa") And lOdkialVECP = "PE" Then ' na začiatku riadku je namiesto # text Kód dodávateľa
        mTypDokladu = "Pri"
        vPolNum = 2

      ElseIf {"Objednávka č.", "Poradové číslo"}.Contains(pole(0)) AndAlso lOdkialVECP = "VI" Then
        ' The file name prefix picks the VI variant; if neither prefix matches, mTypDokladu keeps
        ' its previous value and the following rows are handled in the mode that was active
        ' before.
        If pSubor.Name.StartsWith("Spotreba") Then
          mTypDokladu = "VI-250"
        ElseIf pSubor.Name.StartsWith("Prevodky") Then
          mTypDokladu = "PIVI-153/253"
        End If


      Else ' inak toto su faktúry

        ' mCo is the record kind in column 0; the blocks below are separate Ifs, but mTypDokladu
        ' does not change inside them, so at most one of them acts on a row.
        Dim mCo As String = riadok.Split(";")(0)
        ' In Fak mode only rows of kind F, DL or FZ are used; other kinds are skipped without
        ' notice.
        If mTypDokladu = "Fak" And (mCo = "F" Or mCo = "DL" Or mCo = "FZ") Then
          ' For F and FZ rows the grouping key is column 8; for DL rows it is column 1.
          Dim mcisloObjednavky As String = riadok.Split(";")(8)

          If mCo = "DL" Then
            mcisloObjednavky = riadok.Split(";")(1)
          End If

          ' A new header is started when this key differs from mCisloFA, which holds column 1 of
          ' the last added item.
          If mCisloFA <> mcisloObjednavky Then
            ' ----------------------------vyraba hlavicku výdajky FA
            mFA_podklad.Invoke()
            mDokladVE = VytvorHlavicku(vUoW, pSubor.Name, riadok, False)
            mDokladVE.Poznamka = ObalPoznamkuDoRtfVeci("Import Pelmevex " + vCntProgress.ToString("0000"))
          End If
          ' ----------------------------vyraba položku výdajky FA
          If mDokladVE IsNot Nothing Then
            mPolozkaVE = VytvorPolozku(vUoW, riadok, mDokladVE, "Fak", False)
            mDokladVE.Polozky.Add(mPolozkaVE)
            mCisloFA = riadok.Split(";")(1)    ' heslový klúč na rozpoznanie, či 2 a viac riadkov je tá istá faktúra
            mCisloORG = mCisloFA
            mCisloDOK = riadok.Split(";")(8)   ' 2002380048 číslo celého dokladu
            mcisloOBJ = riadok.Split(";")(6)
            ' This runs for every DL item, so it overrides the FA flag that VytvorHlavicku derives
            ' from column 8.
            If mCo = "DL" Then
              mDokladVE.FA = False
              mDokladVE.CisloFa = 0
            End If
          End If

        End If

        ' Credit-note mode groups rows by column 1 through mCisloORG and passes True as the credit
        ' flag to both builders.
        If mTypDokladu = "Dobropisy" Then

          ' budem kontrolovať, či 1 dokl. je to ISTÉ ako v predchozom riadku
          If mCisloORG <> pole(1) Then
            mFA_podklad.Invoke() ' zaviera predchádzajúci mDokladVE
            mDokladVE = VytvorHlavicku(vUoW, pSubor.Name, riadok, True)
            '==POPIS===
            mDokladVE.Poznamka = ObalPoznamkuDoRtfVeci("Import Pelmevex " + vCntProgress.ToString("0000"))
          End If
          ' ----------------------------vyraba položku výdajky FA
          If mDokladVE IsNot Nothing Then

            mPolozkaVE = VytvorPolozku(vUoW, riadok, mDokladVE, "Fak", True)
            mDokladVE.Polozky.Add(mPolozkaVE)

            ' mCisloFA and mCisloDOK both take column 8 here; only mCisloORG drives the grouping
            ' in this mode.
            mCisloFA = riadok.Split(";")(8)
            mCisloORG = riadok.Split(";")(1)
            mCisloDOK = riadok.Split(";")(8)

            mcisloOBJ = riadok.Split(";")(6)
          End If
        End If


        ' Pok mode groups rows by column 0 and builds headers through VytvorHlavickuPok; column 3
        ' is kept in mcisloOBJ.
        If mTypDokladu = "Pok" Then
          If mCisloFA <> riadok.Split(";")(0) Then
            mFA_podklad.Invoke()
            mDokladVE = VytvorHlavickuPok(vUoW, pSubor.Name, riadok)
            mDokladVE.Poznamka = ObalPoznamkuDoRtfVeci("Import Pelmevex " + vCntProgress.ToString("0000"))
          End If
          ' ----------------------------vyraba položku výdajky FA
          If mDokladVE IsNot Nothing Then
            mPolozkaVE = VytvorPolozku(vUoW, riadok, mDokladVE, "Pok", False)
            mDokladVE.Polozky.Add(mPolozkaVE)
            mCisloFA = riadok.Split(";")(0)
            mCisloORG = riadok.Split(";")(0)
            mCisloDOK = riadok.Split(";")(0)

            mcisloOBJ = riadok.Split(";")(3)
          End If

        End If


        ' Cep mode also groups rows by column 0 but uses the CENPO builders and leaves mCisloORG
        ' untouched.
        If mTypDokladu = "Cep" Then
          If mCisloFA <> riadok.Split(";")(0) Then
            mCP.Invoke()
            mDokladCENPO = VytvorHlavickuCenpo(vUoW, pSubor.Name, riadok)
            mDokladCENPO.Poznamka = ObalPoznamkuDoRtfVeci("Import Pelmevex " + vCntProgress.ToString("0000"))
          End If
          If mDokladCENPO IsNot Nothing Then
            mPolozkaCENPO = VytvorPolozkuCenpo(vUoW, riadok, mDokladCENPO, "Cep")
            mDokladCENPO.Polozky.Add(mPolozkaCENPO)
            mCisloFA = riadok.Split(";")(0)
            mCisloDOK = riadok.Split(";")(0)
            mcisloOBJ = riadok.Split(";")(3)
          End If
        End If


        ' Column 6 of each Pri row must parse as a date; otherwise Convert.ToDateTime throws,
        ' using the current culture, and the exception leaves ImportCSV.
        If mTypDokladu = "Pri" Then
          Dim mLenkod As Boolean
          Dim mDatumTxt As String = pole(6)
          Dim mcisloOBJN As String = pole(2)
          Dim mcisloFAN As String = pole(1)
          Dim Druh As String = pole(5)

          ' mcisloOBJ receives the date text here, not an order number.
          mcisloOBJ = mDatumTxt

          mDatumT = Convert.ToDateTime(mcisloOBJ)

          ' Rows dated 1 January, rows with an empty kind in column 5 and rows of kind
          ' "PELMEVEX-Plus položky" become transfer documents; all others become goods receipts.
          mLenkod = ((mDatumT.Day = 1 AndAlso mDatumT.Month = 1) OrElse Druh.IsEmpty) OrElse Druh = "PELMEVEX-Plus položky"

          ' A new Resumabler is built for every Pri row, and it is not among the five invoked
          ' after the loop.
          Dim mPri As New Resumabler(AddressOf VytvorHlavickuPI)

          ' Both branches share the group key in column 1 through mCisloORG, so a new header is
          ' made only when column 1 changes. When consecutive rows switch between the transfer and
          ' receipt branch, the row is added to the last document of that branch, if there is one.
          If mLenkod Then '   (ak je to KOD, cez normalny datum)
            ' začiatok prevodky
            If mCisloORG <> mcisloFAN Then
              mPri.Invoke()
              mDokladPI = VytvorHlavickuPI(vUoW, pSubor.Name, riadok)
              mDokladPI.Poznamka = ObalPoznamkuDoRtfVeci("Import Pelmevex " + vCntProgress.ToString("0000"))
            End If

            If mDokladPI IsNot Nothing Then
              mPolozkaPI = VytvorPolozkuPI(vUoW, riadok, mDokladPI, "PII")
              mDokladPI.Polozky.Add(mPolozkaPI)
              mCisloFA = mcisloOBJN
              mCisloORG = mcisloFAN
              mCisloDOK = mcisloOBJN

            End If

            ' koniec prevodky
          Else
            ' začiatok PE
            If mCisloORG <> mcisloFAN Then
              mPri.Invoke()
              ' Rows that reach this branch have a non-empty column 5 other than "PELMEVEX-Plus
              ' položky", and VytvorHlavickuPE uses that column as the partner name.
              mDokladPE = VytvorHlavickuPE(vUoW, pSubor.Name, riadok)
              mDokladPE.Poznamka = ObalPoznamkuDoRtfVeci("Import Pelmevex " + vCntProgress.ToString("0000"))
            End If
            If mDokladPE IsNot Nothing Then
              mPolozkaPE = VytvorPolozkuPE(vUoW, riadok, mDokladPE, "PII")
              mDokladPE.Polozky.Add(mPolozkaPE)
              mCisloFA = mcisloOBJN
              mCisloORG = mcisloFAN
              mCisloDOK = mcisloOBJN

            End If

            ' koniec PE
          End If

        End If


        ' The two VI modes differ only in the code passed to the header builder: 250 for Spotreba
        ' files and 253 for Prevodky files.
        If {"VI-250", "PIVI-153/253"}.Contains(mTypDokladu) Then
          Dim kodMPAV As Integer = 0

          Select Case mTypDokladu
            Case "VI-250"
              kodMPAV = 250
            Case "PIVI-153/253"
              kodMPAV = 253
          End Select

          ' VI rows are grouped by column 0; the header and item builders receive the already
          ' split fields.
          If mCisloFA <> pole(0) Then
            mVI.Invoke()
            mdoklVI = VytvorHlavickuVI(vUoW, pSubor.Name, pole, kodMPAV)
            mdoklVI.Poznamka = ObalPoznamkuDoRtfVeci("Import Pelmevex " + vCntProgress.ToString("0000"))
          End If
          If mdoklVI IsNot Nothing Then
            mPolozkaVI = VytvorPolozkuVI(vUoW, mdoklVI, pole, riadok)
            mdoklVI.Polozky.Add(mPolozkaVI)
            mCisloFA = pole(0)
            mcisloOBJ = pole(1)
          End If
        End If

      End If
    Next

    ' These calls close the groups still open at the end of the file; mPrevodky and mETIKETY are
    ' invoked only here.
    mFA_podklad.Invoke()
    mPrevodky.Invoke()
    mETIKETY.Invoke()
    mCP.Invoke()
    mVI.Invoke()


    Fw.Win.AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

    ' Hotovo, tak zmažem starý súbor v zálohe a presuniem tam spracovaný súbor
    Fw.Base.Subory.SuborVymaz(vCelFileName.FullName)

    ' If the move fails, the documents have still been processed, and only the returned flag and
    ' message report the failure.
    Try
      vSubor.MoveTo(vCelFileName.FullName)
    Catch ex As Exception
      pTextNavrat = String.Format("Súbor ""{0}"" nie je možné presunúť do ""{1}""!", vSubor.FullName, vCelFileName.FullName)
      ret = False
    End Try

    Return ret


  End Function

  ''' <summary>
  ''' Looks for a VE document whose Cislo equals column 1 as Int64 and returns it unchanged with
  ''' opakovane set to "stary"; otherwise it builds a new one from columns 2 to 8 with opakovane set
  ''' to "novy". Column 1 must be valid Int64 text, or Convert.ToInt64 throws. The new document's
  ''' type comes from the BLookUpEditTypDokladu selection, with code 200-00 as fallback when that
  ''' Oid is not found. Both lookup editors must hold a tDokladTyp, because their Oid is read
  ''' unconditionally.
  ''' </summary>
  Private Function VytvorHlavicku(ByVal Uow As Data.UnitOfWorkEcoSun,
                               ByVal pSuborMeno As String,
                               ByVal pRiadok As String,
                               Optional jeDobropis As Boolean = False) As Data.tDokladVE

    Dim mDoklad As Data.tDokladVE = Nothing
    Dim num As String = pRiadok.Split(";")(8)
    Dim mCisloFA As String = pRiadok.Split(";")(1)


    mDoklad = Uow.FindObject(Of Data.tDokladVE)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), Convert.ToInt64(mCisloFA)))

    If mDoklad Is Nothing Then

      opakovane = "novy"
      mDoklad = New Data.tDokladVE(Uow)
      mDoklad.Oid = Guid.NewGuid()
      Dim mTyp As Data.tDokladTyp = Nothing
      Dim mTypKod As String = "200-Pelmevex"

      mTyp = Uow.FindObject(Of Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), mTypKod))

      Dim mTypOid As Guid = CType(BLookUpEditTypDokladu.EditValue, Data.tDokladTyp).Oid
      Dim mTypX As Data.tDokladTyp = Uow.FindObject(Of Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), mTypOid))
      If mTypX Is Nothing Then
        mTypX = Uow.FindObject(Of Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "200-00"))
      End If
      Dim mTypEuOid As Guid = CType(BLookUpEditTypDokladuEU.EditValue, Data.tDokladTyp).Oid
      Dim mTypEuX As Data.tDokladTyp = Uow.FindObject(Of Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), mTypEuOid))
      If mTypEuX Is Nothing Then
        mTypEuX = Uow.FindObject(Of Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "215-00"))
      End If

      mDoklad.Typ = mTypX
      ' FA is set only when column 8 is neither empty nor "0"; otherwise it keeps its default.
      If num <> String.Empty AndAlso num <> "0" Then mDoklad.FA = True
      mDoklad.DL = True
      ' Column 8 fills VS, CisloOP and CisloKV alike.
      mDoklad.VS = pRiadok.Split(";")(8) '123
      mDoklad.CisloOP = num '3-421321564
      mDoklad.CisloKV = pRiadok.Split(";")(8) 'F201445
      '== hlavička ==
      mDoklad.Datum = Convert.ToDateTime(pRiadok.Split(";")(4))
      ' Column 4 gives both the document date and the tax date, column 5 gives DatumV and column 6
      ' the due date, each parsed with the current culture.
      mDoklad.DatumDanPln = Convert.ToDateTime(pRiadok.Split(";")(4)) '2014-01-31
      mDoklad.DatumV = Convert.ToDateTime(pRiadok.Split(";")(5)) '2014-01-31
      mDoklad.DatumSplatnosti = Convert.ToDateTime(pRiadok.Split(";")(6))


      mDoklad.Popis = pSuborMeno
      mDoklad.CisloExternejOBJ = pRiadok.Split(";")(7)
      mDoklad.Poznamka = ObalPoznamkuDoRtfVeci("Import Pelmevex")
      ' The partner is found by ICO from column 3 when that column is present, then by name from
      ' column 2 without regard to case; otherwise a new organization is created.
      Dim OnZBT As Data.tOrganizacia = Nothing
      If pRiadok.Split(";")(3) <> "" Then OnZBT = Uow.FindObject(Of Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ? ", "ICO"),
           pRiadok.Split(";")(3)))

      If OnZBT Is Nothing Then
        OnZBT = Uow.FindObject(Of Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("lower({0}) = ? ", "Nazov"),
           pRiadok.Split(";")(2).ToLower))
      End If

      ' IdOrganizacie is cut to index_VEv2_cislo characters. SkratenyNazov keeps names shorter
      ' than 500 characters whole and cuts longer ones to 50, so a 600-character name becomes 50
      ' characters.
      If OnZBT Is Nothing Then
        OnZBT = New Data.tOrganizacia(Uow)
        ' kontrola velkosti, nech neprerieši aplikáciu
        If pRiadok.Split(";")(2).Length < index_VEv2_cislo Then
          OnZBT.IdOrganizacie = pRiadok.Split(";")(2)
        Else
          OnZBT.IdOrganizacie = pRiadok.Split(";")(2).Substring(0, index_VEv2_cislo) 'N439673
        End If

        If pRiadok.Split(";")(2).Length < 500 Then
          OnZBT.SkratenyNazov = pRiadok.Split(";")(2)
        Else
          OnZBT.SkratenyNazov = pRiadok.Split(";")(2).Substring(0, 50)
        End If
        OnZBT.Nazov = pRiadok.Split(";")(2)
        OnZBT.ICO = pRiadok.Split(";")(3)

        OnZBT.Poznamka = ObalPoznamkuDoRtfVeci("Import Pelmevex")
      End If

      mDoklad.Organizacia = OnZBT

      ' FakturacnaAdresa is copied only when the organization has one.
      If OnZBT.FakturacnaAdresa IsNot Nothing Then mDoklad.FakturacnaAdresa = mDoklad.Organizacia.FakturacnaAdresa

      mDoklad.ICDPH = OnZBT.ICDPH
    Else
      opakovane = "stary"
    End If

    Return mDoklad

  End Function


  ''' <summary>
  ''' Follows the same pattern as VytvorHlavicku for a receipt: an existing tDokladPE whose Cislo
  ''' equals column 1 is returned as is, otherwise a new one is filled from the row. Rows need at
  ''' least 15 fields, because VS is read from column 14. Column 6 gives all four dates, column 2
  ''' the document number and column 5 the partner name; the second type lookup falls back to code
  ''' 115-00.
  ''' </summary>
  Private Function VytvorHlavickuPE(ByVal Uow As Data.UnitOfWorkEcoSun,
                               ByVal pSuborMeno As String,
                               ByVal pRiadok As String) As Data.tDokladPE

    Dim mDoklad As Data.tDokladPE = Nothing
    Dim pole As String() = pRiadok.Split(";")
    Dim ccisloORG As String = pole(1)
    Dim cisloVOP As String = pole(2)
    Dim VS As String = pole(14)
    Dim mDatum As Date = pole(6).ToDate("", True)
    Dim mOdberatel As String = pole(5)
    Dim mICO As String = pole(3)
    Dim mICDPH As String = pole(4)


    mDoklad = Uow.FindObject(Of Data.tDokladPE)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), Convert.ToInt64(ccisloORG)))

    If mDoklad Is Nothing Then

      opakovane = "novy"
      mDoklad = New Data.tDokladPE(Uow)
      mDoklad.Oid = Guid.NewGuid()
      Dim mTyp As Data.tDokladTyp = Nothing
      Dim mTypKod As String = "100-Pelmevex"

      mTyp = Uow.FindObject(Of Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), mTypKod))

      Dim mTypOid As Guid = CType(BLookUpEditTypDokladu.EditValue, Data.tDokladTyp).Oid
      Dim mTyp1G As Data.tDokladTyp = Uow.FindObject(Of Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), mTypOid))
      If mTyp1G Is Nothing Then
        mTyp1G = Uow.FindObject(Of Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "200-00"))
      End If
      Dim mTypEuOid As Guid = CType(BLookUpEditTypDokladuEU.EditValue, Data.tDokladTyp).Oid
      Dim mTyp2G As Data.tDokladTyp = Uow.FindObject(Of Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), mTypEuOid))
      If mTyp2G Is Nothing Then
        mTyp2G = Uow.FindObject(Of Data.tDokladTyp)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Kod"), "115-00"))
      End If

      Dim mOnZBT As Data.tOrganizacia
      mDoklad.Typ = mTyp1G
      ' FA is True when column 2 converts to a non-zero number through ToLong.
      mDoklad.FA = cisloVOP.ToLong <> 0
      mDoklad.DL = True
      mDoklad.VS = VS
      mDoklad.CisloOP = cisloVOP

      mDoklad.CisloKV = cisloVOP
      '== hlavička ==
      mDoklad.Datum = mDatum
      mDoklad.DatumDanPln = mDatum
      mDoklad.DatumV = mDatum
      mDoklad.DatumSplatnosti = mDatum

      mDoklad.Popis = pSuborMeno
      mDoklad.CisloExternejOBJ = VS
      mDoklad.Poznamka = ObalPoznamkuDoRtfVeci("Import Pelmevex")

      mOnZBT = Nothing
      If mICO <> "" Then mOnZBT = Uow.FindObject(Of Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
            String.Format("{0} = ? ", "ICO"), mICO))

      ' This second lookup matches column 4 against the ICO field, not against ICDPH.
      If mOnZBT Is Nothing Then
        If mICDPH <> "" Then mOnZBT = Uow.FindObject(Of Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
            String.Format("{0} = ? ", "ICO"), mICDPH))
      End If

      If mOnZBT Is Nothing Then
        mOnZBT = Uow.FindObject(Of Data.tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse(
         String.Format("lower({0}) = ? ", "Nazov"), mOdberatel.ToLower))
      End If

      If mOnZBT Is Nothing Then
        ' Names of 500 characters or more are cut to exactly 500 for SkratenyNazov; shorter names
        ' are kept whole.
        mOnZBT = New Data.tOrganizacia(Uow)

        ' kontrola velkosti, nech neprerieši aplikáciu
        If mOdberatel.Length < 500 Then
          mOnZBT.SkratenyNazov = mOdberatel
        Else
          mOnZBT.SkratenyNazov = mOdberatel.Substring(0, 500)
        End If
        mOnZBT.Nazov = mOdberatel
        mOnZBT.ICO = mICO
        mOnZBT.Poznamka = ObalPoznamkuDoRtfVeci("Import Pelmevex")
        mOnZBT.ICDPH = mICDPH
      End If

      mDoklad.Organizacia = mOnZBT
      If mOnZBT.FakturacnaAdresa IsNot Nothing Then mDoklad.FakturacnaAdresa = mDoklad.Organizacia.FakturacnaAdresa
      ' The document's ICDPH follows the organization's, so for an organization that already
      ' exists, column 4 is not applied.
      mDoklad.ICDPH = mOnZBT.ICDPH


    Else
      ' An existing document is returned without any field changes; the caller still overwrites
      ' its note.
      opakovane = "stary"
    End If

    Return mDoklad

  End Function

End Class
End Namespace
