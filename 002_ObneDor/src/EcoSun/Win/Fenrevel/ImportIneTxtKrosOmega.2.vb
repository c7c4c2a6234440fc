' Imports order records from the .txt files in a chosen directory, parsing each file as XML.
' Validator checks the directory typed into BButtonEditAdresar. ImportSpusti walks the top-level
' .txt files and calls ImportXML for each one, then joins their error texts and a success count
' into one message. ImportXML loads the file, hands every OBJEDNAVKY/OBJEDNAVKA element to
' VytvorDokladXML by index, updates the progress display and finally deletes the file. InitValues
' fills the warehouse, document-type and card lookups through the form-level unit of work luow.
Imports DevExpress.Images
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO
Imports System.Data.Common
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Fenrevel
Imports System.Net.NetworkInformation
Imports System.Data.SqlClient
Imports ObneDor.Fw.Data.SqlAdonetPomocnik
Imports System.Xml
Imports DevExpress.Utils.MVVM.UI.Interactions

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneTxtKrosOmega
    Inherits ObneDor.Fw.Win.bXtraForm

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The parameters odkial and objektImportu are only stored in fields here. InitValues runs
    ''' after InitializeComponent because it binds lookup editors that InitializeComponent creates.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal odkial As String, Optional objektImportu As XPObjectObneDor = Nothing)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        lodkial = odkial
        lObjektImportu = objektImportu
        InitValues()
        Me.Icon = AplikaciaWin.MainForm.Icon
    End Sub

    Private Sub InitValues()
        luow = New UnitOfWorkEcoSun(AplikaciaData)
        SpolFun.BindXpoLookupView(Me.BLookUpEditSklad, "Cislo", DataSpolFun.GetView(Of tSklad)(luow, Nothing, Nothing), "Typ!", {"Cislo", "Nazov"}, , , , "EditValueObject")

        'Typ dokladu 200 Dodahojky prijem 
        Dim lDokladTypPrijem As New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 200"))
        ' Each document-type lookup lists only the tDokladTyp rows whose movement code matches its
        ' criteria: 200 here, then 215 and 217 below. The lookups return Oid as their value.
        SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladu, "Kod", lDokladTypPrijem, "Oid", {"Kod", "Nazov"})
        'Typ dokladu 215 takze zaradi to ako prijem
        Dim lDokladTypPrijemEU As New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 215"))
        SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladuEU, "Kod", lDokladTypPrijemEU, "Oid", {"Kod", "Nazov"})
        'Typ dokladu 217 Proformy
        Dim lDokladTypPrijemEUmimo As New XPCollectionSun(luow, GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Kod = 217"))
        SpolFun.BindXpoLookup(Me.BLookUpEditTypDokladuEUmimo, "Kod", lDokladTypPrijemEUmimo, "Oid", {"Kod", "Nazov"})

        ' Cards go through a server-mode source rather than a full collection. The search lookup
        ' shows their warehouse, catalogue number and name.
        Dim lDataSourceServerModeKarta As New XPServerCollectionSourceSun(luow, GetType(tKarta))
        SpolFun.BindSearchLookUpEdit(BLookUpEditKarta, "Katalog.Cislo", lDataSourceServerModeKarta, "Oid", {"Sklad.Cislo", "Katalog.Cislo", "Katalog.Nazov"}, , , "")
    End Sub
    ''' <summary>
    ''' Returns False on the first failed check and moves focus back to the directory editor, so the
    ''' user can correct it.
    ''' </summary>
    Private Function Validator() As Boolean
        If BButtonEditAdresar.Text.IsEmpty Then
            Info.Zakaz("Nie je zadaný adresár pre import!")
            BButtonEditAdresar.Select()
            Return False
        ElseIf Not My.Computer.FileSystem.DirectoryExists(BButtonEditAdresar.Text) Then
            Info.Zakaz("Zadaný adresár neexistuje!")
            BButtonEditAdresar.Select()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Returns True only when every file imported without error. pTextNavrat carries one line per
    ''' failed file, then the success count.
    ''' </summary>
    Private Function ImportSpusti(ByVal pAdresar As String, ByRef pTextNavrat As String) As Boolean
        Dim lTextChybovyVypis = String.Empty
        Dim lImportUspech = True
        pTextNavrat = String.Empty

        Dim lAdresar As New DirectoryInfo(pAdresar)
        Dim lAdresarZaloha As New DirectoryInfo(Path.Combine(lAdresar.FullName, "Zaloha"))
        Dim lPocetDoklOk = 0
        Dim lSubor As FileInfo

        If Not Subory.AdresarKontrola(lAdresar.FullName) Then
            pTextNavrat = $"Adresár ""{lAdresar.FullName}"" neexistuje!"
            Return False
        End If

        If Not Subory.AdresarKontrolaVytvor(lAdresarZaloha.FullName, True) Then
            pTextNavrat = $"Nie je možné vytvoriť adresár ""{lAdresarZaloha.FullName}""!"
            Return False
        End If

        ' Only the top directory is searched, so files already in the Zaloha subfolder are not
        ' picked up again.
        Dim lSubory = lAdresar.GetFiles("*.txt", SearchOption.TopDirectoryOnly)
        If lSubory.Count = 0 Then
            pTextNavrat = $"Adresár ""{lAdresar.FullName}"" neobsahuje žiadne TXT súbory!"
            Return False
        End If

        ' This local unit of work shadows the form-level luow inside this method.
        Dim luow As New UnitOfWorkEcoSun(AplikaciaData)

        For Each lSubor In lSubory
            lTextChybovyVypis = String.Empty
            'Prvy vstup je subor, druhy adresar odkial bral subor a treti zaloha
            If Not Me.ImportXML(lSubor, lAdresar, lAdresarZaloha, lTextChybovyVypis) Then
                pTextNavrat = String.Format("{0}{1}{2}", pTextNavrat, lTextChybovyVypis, vbCrLf)
                lImportUspech = False
            Else
                lPocetDoklOk += 1
            End If
        Next

        pTextNavrat = $"{pTextNavrat}{vbCrLf}Počet naimportovaných súborov: {lPocetDoklOk}."
        ' Example: three files, one failing with message E, gives "E" and "Počet naimportovaných
        ' súborov: 2." with False returned. If no file fails, the leading line break is trimmed
        ' away.
        pTextNavrat = pTextNavrat.Trim(vbCrLf.ToCharArray())
        Return lImportUspech
    End Function

    ''' <summary>
    ''' Works on the copy of the file in pAdresar with the same name as pSubor, and reports a
    ''' missing file through pTextNavrat.
    ''' </summary>
    Private Function ImportXML(ByVal pSubor As FileInfo, ByVal pAdresar As DirectoryInfo, ByVal pZaloha As DirectoryInfo, ByRef pTextNavrat As String) As Boolean
        Dim lImportUspech = True
        Dim hesloXML = "abcd"         'meni sa

        pTextNavrat = String.Empty

        'nastavenie suborov
        Dim lSubovZaloha As New FileInfo(Path.Combine(pZaloha.FullName, pSubor.Name))
        Dim lSunFileTotalXML As New FileInfo(Path.Combine(pAdresar.FullName, pSubor.Name))
        If Not lSunFileTotalXML.Exists Then
            pTextNavrat = $"Súbor ""{lSunFileTotalXML.FullName}"" neexistuje!"
            Return False
        End If

        Dim lSunFileTotalXMLSpracovane As New FileInfo(lSunFileTotalXML.FullName)
        ' lXml is a form field. VytvorDokladXML receives it together with xmlDoc, so both must be
        ' set before the loop.
        lXml = New XMLHelper(lSunFileTotalXML.FullName, Path.Combine(pZaloha.FullName, "Sprac_" & lSunFileTotalXMLSpracovane.Name))

        Dim j As Integer = 0
        Dim pocet As Integer = 3

        xmlDoc = New XmlDocument()
        ' With no resolver, Load does not fetch external resources referenced by the document.
        xmlDoc.XmlResolver = Nothing
        xmlDoc.Load(lSunFileTotalXML.FullName)

        'zisti pocet pre progress bar
        Dim elementy As XmlNodeList
        ' Counts the records so the loop and the progress display know the total. Zero records
        ' skips the loop entirely.
        elementy = xmlDoc.SelectNodes("//OBJEDNAVKY/OBJEDNAVKA")
        pocet = elementy.Count

        'progress bar zaciatok!!!
        AplikaciaWin.AktualizujProgress(pSubor.FullName, String.Empty, pocet.ToString, -1, True, False)
        For j = 0 To pocet - 1
            If j = 0 Then
                'progress bar chceme skryt
            Else
                AplikaciaWin.AktualizujProgress($"DemoMarket {j}/{pocet}", String.Empty, String.Empty, j, False, False)
            End If
            ' The record is read through lXml by the same path and index j that xmlDoc counted.
            Dim zaznam As String = lXml.GetElementValueByPath("//OBJEDNAVKY/OBJEDNAVKA", j)
            If zaznam.IsEmpty Then
            End If

            VytvorDokladXML(zaznam, lXml, j, xmlDoc)
        Next

        AplikaciaWin.AktualizujProgress(String.Empty, String.Empty, String.Empty, -3, False, False)

        'progress bar koniec

        Subory.SuborVymaz(lSubovZaloha.FullName)
        ' After all records are processed, both the same-named file in Zaloha and the source file
        ' are deleted.
        Subory.SuborVymaz(lSunFileTotalXML.FullName)


        Return lImportUspech
    End Function

End Class
End Namespace
