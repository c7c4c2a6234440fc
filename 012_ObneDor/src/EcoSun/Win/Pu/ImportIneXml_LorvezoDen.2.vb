' Imports XML files of cash-register documents from a chosen directory into the journal of
' accounting documents. ImportSpusti checks the directory, makes sure it has a "Zaloha" subfolder,
' and passes each top-level *.xml file to ImportXML. ImportXML reads the "Doklady/Doklad" nodes.
' For every document that is not yet in the database it builds a header through
' VytvorHlavickuXmlDennik and adds one item per "Radek" node, then commits. The form-level fields
' lXml, xmlDoc and luow are replaced for each file, so files must be processed one at a time.
Imports System.IO
Imports System.Linq
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.SpolFun


Namespace EcoSun.Win.Pu
Partial Public Class ImportIneXml_LorvezoDen
    Inherits bXtraForm

    ''' <summary>
    ''' Pri tvorbe sa automaticky nenatiahne udaj
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Keeps the origin text and the optional import object in fields, then fills the lookup, so
    ''' InitializeComponent must run first.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal odkial As String, Optional ByVal objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        lodkial = odkial
        lObjektImportu = objektImportu
        InitValues()
        Me.Icon = DirectCast(AplikaciaWin.MainForm, DevExpress.XtraEditors.XtraForm).Icon
    End Sub

    Private Sub InitValues()
        ' The unit of work is only a local, but the collection and the lookup bound to it keep it
        ' in use for as long as the form needs it.
        Dim luow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim lPokladne As New XPCollectionSun(luow, GetType(tPokladna))
        ' Lists every tPokladna object, showing Cislo and Nazov in the dropdown and storing the
        ' Oid as the value.
        BindXpoLookup(BLookUpEditSklad, "Cislo", lPokladne, "Oid", {"Cislo", "Nazov"}, Nothing, 0)
    End Sub


    ''' <summary>
    ''' Returns False at the first failed check after showing a message and focusing the folder box,
    ''' so the user can correct the input straight away.
    ''' </summary>
    Private Function Validator() As Boolean
        If BButtonEditAdresar.Text.IsEmpty Then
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
    ''' Returns False if a precondition fails or if at least one file fails. Files that fail do not
    ''' stop the loop, and pTextNavrat collects their messages followed by the count of files that
    ''' succeeded.
    ''' </summary>
    Private Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean
        ImportSpusti = True
        pTextNavrat = String.Empty

        Dim TextNavratSuboru As String = String.Empty
        Dim lAdresar As New DirectoryInfo(pAdresar)
        Dim lAdresarZaloha As New DirectoryInfo(Path.Combine(lAdresar.FullName, "Zaloha"))

        ' Existencia adresarov
        If Not Subory.AdresarKontrola(lAdresar.FullName) Then
            pTextNavrat = String.Format("Adresár ""{0}"" neexistuje!", lAdresar.FullName)
            Return False
        End If
        ' Creates the backup subfolder if it is missing. The import does not start when it cannot
        ' be created.
        If Not Subory.AdresarKontrolaVytvor(lAdresarZaloha.FullName, True) Then
            pTextNavrat = String.Format("Nie je možné vytvoriť adresár ""{0}""!", lAdresarZaloha.FullName)
            Return False
        End If

        ' Only the top level is scanned, so XML files already in the backup subfolder are never
        ' picked up again.
        Dim lFileArray() As FileInfo = lAdresar.GetFiles("*.xml", SearchOption.TopDirectoryOnly)
        If lFileArray.Count = 0 Then
            pTextNavrat = String.Format("Adresár ""{0}"" neobsahuje žiadne XML súbory!", lAdresar.FullName)
            Return False
        End If

        Dim ii As Integer
        For Each lFile As FileInfo In lFileArray
            TextNavratSuboru = String.Empty
            If Not ImportXML(lFile, lAdresar, lAdresarZaloha, TextNavratSuboru) Then
                ' Each failure message ends with a newline, so several failing files give one
                ' message per line.
                pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, TextNavratSuboru, vbNewLine)
                ImportSpusti = False
            Else
                ii += 1
            End If
        Next
        pTextNavrat = String.Format("{0}{1}Počet naimportovaných súborov: {2}.", pTextNavrat, vbNewLine, ii)
        ' Trim removes CR and LF characters from both ends. With no failures the text "\r\nPočet
        ' naimportovaných súborov: 3." becomes just the count sentence.
        pTextNavrat = pTextNavrat.Trim(vbNewLine.ToCharArray)
    End Function

    Private Function ImportXML(ByVal pSubor As FileInfo, ByVal pAdresar As DirectoryInfo, ByVal pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        ImportXML = True
        pTextNavrat = String.Empty
        Dim _file_zaloha As New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim _file_import As New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))
        If Not _file_import.Exists Then
            pTextNavrat = String.Format("Súbor ""{0}"" neexistuje!", _file_import.FullName)
            Return False
        End If
        Dim _file_imp_pre_sprac As New FileInfo(_file_import.FullName)
        ' The helper gets the source path and a "Sprac_"-prefixed path of the same name inside the
        ' backup folder.
        lXml = New XMLHelper(_file_import.FullName, Path.Combine(pZaloha.FullName, "Sprac_" & _file_imp_pre_sprac.Name))


        Dim i As Integer
        Dim j As Integer = 3
        Dim ii As Integer


        xmlDoc = New System.Xml.XmlDocument()
        ' There is no Try block here, so malformed XML throws out of ImportXML and ImportSpusti
        ' and stops the remaining files too.
        xmlDoc.Load(_file_import.FullName)
        luow = New UnitOfWorkEcoSun(AplikaciaData)

        ' Only a root element named "Doklady" is read. Any other root leaves the loop unrun, and
        ' the file is still deleted and counted as imported.
        Dim listData As Xml.XmlNodeList = xmlDoc.SelectNodes("Doklady")
        If listData.Count > 0 Then
            Dim listDataPack As Xml.XmlNode = listData.Item(0)
            Dim listDataPackDoklad As Xml.XmlNodeList = listDataPack.SelectNodes("Doklad")
            If listDataPackDoklad.Count > 0 Then
                j = listDataPackDoklad.Count
                AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, j.ToString, -1, True, False)
                For i = 0 To listDataPackDoklad.Count - 1
                    Dim listDataPackDoklad0 As Xml.XmlNode = listDataPackDoklad.Item(i) ' Doklad
                    ' The first document gets no per-document progress update; only the earlier
                    ' call with the total count covers it.
                    If i = 0 Then
                    Else
                        AplikaciaWin.AktualizujProgress(String.Format("Lorvezo-pokladna {0}/{1}: {2}", i, j, listDataPackDoklad0("Cis_Dok").InnerText), String.Empty, String.Empty, i, False, False)
                    End If
                    Dim Druh As String
                    Dim Cislo As String
                    ' Cis_Dok must have exactly 8 characters: a 2-character kind, then a 6-digit
                    ' number. For example, "PD001234" gives Druh "PD" and Cislo 1234. Any other
                    ' length skips the document silently.
                    If listDataPackDoklad0("Cis_Dok").InnerText.Length = 8 Then
                        Druh = listDataPackDoklad0("Cis_Dok").InnerText.Substring(0, 2)
                        Cislo = listDataPackDoklad0("Cis_Dok").InnerText.Substring(2, 6)
                    Else
                        Continue For
                    End If
                    ' Matches on the number and on the Druh of the linked kind of document, so the
                    ' same number under two kinds counts as two documents. This makes rerunning a
                    ' file skip documents that were already imported.
                    Dim _doklad_nasiel = luow.FindObject(Of tDennikDoklad)(
                        CriteriaOperator.Parse(String.Format("{0}= ? And ({1}.{2} = ?) ",
                                                             "CisloDokladu",
                                                             "DruhDokladu", "Druh"),
                                                             CLng(Cislo),
                                                             Druh))
                    If _doklad_nasiel Is Nothing Then
                        Dim _doklad = VytvorHlavickuXmlDennik(luow, listDataPackDoklad0)
                        If _doklad IsNot Nothing Then
                            Dim listDataPackDokladRadek As Xml.XmlNodeList = listDataPackDoklad0.SelectNodes("Radek")
                            If listDataPackDokladRadek.Count > 0 Then
                                For ii = 0 To listDataPackDokladRadek.Count - 1
                                    Dim ldataPackDokladRadek As Xml.XmlNode = listDataPackDokladRadek.Item(ii)
                                    Dim _polozka = VytvorPolozkuXmlDennik(luow, ldataPackDokladRadek, _doklad, Druh)
                                    If _polozka IsNot Nothing Then
                                        _doklad.Polozky.Add(_polozka)
                                    End If
                                Next
                            End If
                        End If
                        _doklad.Prepocet()
                        ' The flag is set after Prepocet has run, so the recalculation happens
                        ' with the application logic still enabled.
                        _doklad.AplikacnaLogikaVypnuta = True
                        _doklad.CisloDokladu = CLng(Cislo)
                        ' Each document is committed on its own, so documents imported before a
                        ' later exception stay saved.
                        luow.CommitChanges()
                    Else
                        ' Existuje uz
                        Continue For
                    End If
                Next
                AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)
            End If
        End If
        Subory.SuborVymaz(_file_zaloha.FullName)
        ' The source file is removed after processing, so the same file is not read again on the
        ' next run.
        Subory.SuborVymaz(_file_import.FullName)
        Return True
    End Function


    ''' <summary>
    ''' Returns the existing document unchanged if one already has this number and kind. Otherwise
    ''' it returns a new, uncommitted document in louw with a fresh Oid, the number, the kind and
    ''' the date.
    ''' </summary>
    Private Function VytvorHlavickuXmlDennik(louw As UnitOfWorkEcoSun, listDataPackDoklad0 As Xml.XmlNode) As tDennikDoklad

        ' Cislo je v tvare DFFFFF, kde prve dve pismena su druh a dalsich sest cislo
        ' tzn. Cis_Dok="VF000001"
        Dim lCislo = listDataPackDoklad0("Cis_Dok").InnerText.Substring(2, 6)
        Dim newDennikDoklad = louw.FindObject(Of tDennikDoklad)(
            CriteriaOperator.Parse(String.Format("{0}= ? And ({1}.{2} = ?) ",
                                                    "CisloDokladu",
                                                    "DruhDokladu", "Druh"),
                                                    CLng(lCislo),
                                                    listDataPackDoklad0("Cis_Dok").InnerText.Substring(0, 2)))
        If newDennikDoklad Is Nothing Then
            newDennikDoklad = New tDennikDoklad(louw)
            newDennikDoklad.Oid = Guid.NewGuid

            newDennikDoklad.CisloDokladu = CLng(lCislo)
            Dim newDruhuctDokladu = louw.FindObject(Of tDruhUctDokladu)(
                CriteriaOperator.Parse(String.Format("{0} = ?", "Druh"),
                                                        listDataPackDoklad0("Cis_Dok").InnerText.Substring(0, 2)))
            If newDruhuctDokladu Is Nothing Then
                ' ZMENA. Ak nenajde tDruhUctDokladu(Druh="DF") založit!
                Using puowDruh As New UnitOfWorkEcoSun(louw.AplikaciaData)
                    newDruhuctDokladu = New tDruhUctDokladu(puowDruh)
                    newDruhuctDokladu.Druh = listDataPackDoklad0("Cis_Dok").InnerText.Substring(0, 2)
                    newDruhuctDokladu.Nazov = listDataPackDoklad0("Cis_Dok").InnerText.Substring(0, 2)
                    puowDruh.CommitChanges()
                End Using

            End If
            ' Loads the kind again through louw because an XPO reference must point to an object
            ' in the same session as the document that holds it. The copy from puowDruh cannot be
            ' assigned.
            newDruhuctDokladu = louw.FindObject(Of tDruhUctDokladu)(
                CriteriaOperator.Parse(String.Format("{0} = ?", "Druh"),
                                                  listDataPackDoklad0("Cis_Dok").InnerText.Substring(0, 2)))
            newDennikDoklad.DruhDokladu = newDruhuctDokladu

            ' The date must match "dd.MM.yyyy" exactly, for example "05.03.2021". With no provider
            ' given the current culture is used, and any other form throws FormatException.
            newDennikDoklad.Datum = DateTime.ParseExact(listDataPackDoklad0("Datum").InnerText,
                                                        "dd.MM.yyyy",
                                                        Nothing)

        End If

        Return newDennikDoklad
    End Function

End Class

End Namespace
