' Exports quarterly labour statistics questionnaires as XML and prepares a filled PDF form with
' optional XML output. The three questionnaire writers share one flow: ask for a folder into the
' shared field tempUserDirectory, map the quarter to a period, fill section modules from
' lRiadokVykazu or a decimal array plus the current user's contact data, and serialize the object
' graph with XmlSerializer into an indented UTF-8 file. TlacPolozkuZKolekciePoloziek sets
' tempUserDirectory to the user's report folder, builds the PDF/FDF from a template, then either
' calls TlacPolozkuXMLText or opens the FDF. TlacPolozkuXMLText may replace that folder with one
' the user picks. Because tempUserDirectory is a field, each method sees whatever folder the
' previous one left behind.
Imports System.Collections.Generic
Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports System.Xml
Imports System.Xml.Serialization
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils.Commands
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class TlacakStatistiky
  Inherits TlacakEcoSun

  ''' <summary>
  ''' Writes questionnaire A for one quarter; the file name joins the application year and quarter,
  ''' so year 2026 and quarter 3 give PracA_2_04_2026_3.xml. Hours, minutes and the twenty Tab5
  ''' values are read from lRiadokVykazu.
  ''' </summary>
  Private Sub PracaA2_04_2026_XML(in_RiadokVykazu As StatVykazPraca, ByVal lKvartal As Integer)

    Dim lNazovSuboru As String = String.Format("PracA_2_04_{0}_{1}.xml", AplikaciaData.ROT.AppRok.Rok, lKvartal)
    Dim UserDir As New System.Windows.Forms.FolderBrowserDialog
    With UserDir
      .Description = $"pre uloženie súboru: {lNazovSuboru}."
      ' Cancelling the dialog leaves tempUserDirectory as it was, so a folder chosen in an earlier
      ' export is reused silently.
      If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
        tempUserDirectory = .SelectedPath
      End If
    End With

    ' The export is skipped only when no folder has ever been stored in tempUserDirectory.
    If Not String.IsNullOrEmpty(tempUserDirectory) Then
      Dim xmlBody As New XmlSerializer(GetType(PracaA204_2026.questionnaire))
      Dim statistiky As New PracaA204_2026.questionnaire
      ' These two strings are the questionnaire header items; ItemsElementName, set just before
      ' serialization, supplies the element names for them by position.
      statistiky.Items = New String() {"Štatistika", "Zistovanie"}
      ' Quarters outside 1 to 4 match no case, so period keeps the default value of its enum type.
      Select Case lKvartal
        Case 1
          statistiky.period = PracaA204_2026.period_4.Item1
        Case 2
          statistiky.period = PracaA204_2026.period_4.Item2
        Case 3
          statistiky.period = PracaA204_2026.period_4.Item3
        Case 4
          statistiky.period = PracaA204_2026.period_4.Item4
      End Select
      ' Each module wrapper must be created before its module_data is assigned, or the chained
      ' property access throws a NullReferenceException.
      statistiky.section_SE011469 = New PracaA204_2026.questionnaireSection_SE011469
      statistiky.section_SE011469.module_00002 = New PracaA204_2026.questionnaireSection_SE011469Module_00002
      Dim module_00002 As New PracaA204_2026.module_data_00002
      module_00002.AR1394 = lRiadokVykazu.Hodiny
      module_00002.AR1395 = lRiadokVykazu.Minuty
      statistiky.section_SE011469.module_00002.module_data = module_00002

      statistiky.section_SE011469.module_00005 = New PracaA204_2026.questionnaireSection_SE011469Module_00005
      Dim lPolCinnostiModule_00005 As New PracaA204_2026.module_data_00005
      ' Under a culture that writes a decimal comma, a value such as 12,5 is turned into 12.5, so
      ' the XML always carries a dot separator.
      lPolCinnostiModule_00005.AA1431 = lRiadokVykazu.Tab5_1.ToString.Replace(",", ".")
      lPolCinnostiModule_00005.AA1449 = lRiadokVykazu.Tab5_2.ToString.Replace(",", ".")
      lPolCinnostiModule_00005.AA1538 = lRiadokVykazu.Tab5_3.ToString.Replace(",", ".")
      lPolCinnostiModule_00005.AA1546 = lRiadokVykazu.Tab5_4.ToString.Replace(",", ".")
      lPolCinnostiModule_00005.AE9387 = lRiadokVykazu.Tab5_5.ToString.Replace(",", ".")
      lPolCinnostiModule_00005.AJ8892 = lRiadokVykazu.Tab5_6.ToString.Replace(",", ".")
      lPolCinnostiModule_00005.AM5083 = lRiadokVykazu.Tab5_7.ToString.Replace(",", ".")
      lPolCinnostiModule_00005.AM5482 = lRiadokVykazu.Tab5_8.ToString.Replace(",", ".")
      lPolCinnostiModule_00005.AO2697 = lRiadokVykazu.Tab5_9.ToString.Replace(",", ".")
      lPolCinnostiModule_00005.AO2701 = lRiadokVykazu.Tab5_10.ToString.Replace(",", ".")
      lPolCinnostiModule_00005.AO2719 = lRiadokVykazu.Tab5_11.ToString.Replace(",", ".")
      lPolCinnostiModule_00005.AQ1813 = lRiadokVykazu.Tab5_12.ToString.Replace(",", ".")
      lPolCinnostiModule_00005.AQ3988 = lRiadokVykazu.Tab5_13.ToString.Replace(",", ".")
      lPolCinnostiModule_00005.AQ5716 = lRiadokVykazu.Tab5_14.ToString.Replace(",", ".")
      lPolCinnostiModule_00005.AQ6218 = lRiadokVykazu.Tab5_15.ToString.Replace(",", ".")
      lPolCinnostiModule_00005.AQ6219 = lRiadokVykazu.Tab5_16.ToString.Replace(",", ".")
      lPolCinnostiModule_00005.AR0083 = lRiadokVykazu.Tab5_17.ToString.Replace(",", ".")
      lPolCinnostiModule_00005.AR1403 = lRiadokVykazu.Tab5_18.ToString.Replace(",", ".")
      lPolCinnostiModule_00005.AR1450 = lRiadokVykazu.Tab5_19.ToString.Replace(",", ".")
      lPolCinnostiModule_00005.AR1451 = lRiadokVykazu.Tab5_20.ToString.Replace(",", ".")
      statistiky.section_SE011469.module_00005.module_data = lPolCinnostiModule_00005

      statistiky.section_SE011469.module_MO100307 = New PracaA204_2026.questionnaireSection_SE011469Module_MO100307
      Dim module_MO100307 As New PracaA204_2026.module_data_MO100307
      ' The contact module always describes the logged-in user, not the reporting unit.
      module_MO100307.DA5356 = AplikaciaData.AktualnyUzivatel.CeleMeno
      module_MO100307.DA5357 = AplikaciaData.AktualnyUzivatel.Telefon
      module_MO100307.DA5358 = AplikaciaData.AktualnyUzivatel.Mail
      statistiky.section_SE011469.module_MO100307.module_data = module_MO100307

      statistiky.section_SE011469.module_MO100387 = New PracaA204_2026.questionnaireSection_SE011469Module_MO100387
      Dim module_MO100387 As New PracaA204_2026.module_data_MO100387
      ' Empty strings are written by XmlSerializer as empty elements, so these four fields appear
      ' in the file with no content instead of being left out.
      module_MO100387.DA6050 = ""
      module_MO100387.DA6051 = ""
      module_MO100387.DA6052 = ""
      module_MO100387.DA6053 = ""
      statistiky.section_SE011469.module_MO100387.module_data = module_MO100387

      ' Indentation only affects readability; UTF-8 matches the Slovak text in Items and in user
      ' names.
      Dim settings As New XmlWriterSettings()
      settings.Indent = True
      settings.Encoding = Encoding.UTF8

      Dim lCelyXMLSubor As String = Path.Combine(tempUserDirectory, lNazovSuboru)
      ' FileMode.Create overwrites an existing file with the same name without asking.
      Dim stream As New FileStream(lCelyXMLSubor, FileMode.Create)
      ' The choice identifiers must be in place before Serialize runs, because the serializer
      ' reads them to name the Items entries.
      statistiky.ItemsElementName = New PracaA204_2026.ItemsChoiceType() {PracaA204_2026.ItemsChoiceType.addCode, PracaA204_2026.ItemsChoiceType.identifier, PracaA204_2026.ItemsChoiceType.reportingUnitCode}
      Dim writer As XmlWriter = XmlWriter.Create(stream, settings)
      xmlBody.Serialize(writer, statistiky)
      ' Closing the writer first flushes its buffered XML into the stream before the stream itself
      ' is closed.
      writer.Close()
      stream.Close()
    End If

  End Sub

  ''' <summary>
  ''' Writes questionnaire B. Each module is built as a list of loose XmlElement objects placed in
  ''' an Any array instead of typed properties. lUkazov143 must hold at least 11 values, or indexing
  ''' past its end throws IndexOutOfRangeException.
  ''' </summary>
  Private Sub PracaB2_04_2026_XML(lUkazov143 As Decimal(), ByVal lKvartal As Integer)

    Dim lNazovSuboru As String = String.Format("PracB_2_04_{0}_{1}.xml", AplikaciaData.ROT.AppRok.Rok, lKvartal)
    Dim UserDir As New System.Windows.Forms.FolderBrowserDialog
    With UserDir
      .Description = $"pre uloženie súboru: {lNazovSuboru}."
      If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
        tempUserDirectory = .SelectedPath
      End If
    End With

    If Not String.IsNullOrEmpty(tempUserDirectory) Then
      Dim xmlBody As New XmlSerializer(GetType(PracaB204_2026.questionnaire))
      Dim statistiky As New PracaB204_2026.questionnaire
      statistiky.Items = New String() {"Štatistika", "Zistovanie"}
      Select Case lKvartal
        Case 1
          statistiky.period = PracaB204_2026.period_4.Item1
        Case 2
          statistiky.period = PracaB204_2026.period_4.Item2
        Case 3
          statistiky.period = PracaB204_2026.period_4.Item3
        Case 4
          statistiky.period = PracaB204_2026.period_4.Item4
      End Select

      statistiky.section_SE016575 = New PracaB204_2026.questionnaireSection_SE016575
      Dim lModuleStd As New PracaB204_2026.module_data
      ' The array index sets the field: 0 goes to AA1431, 1 to AR1450, through 10 to AR1403. This
      ' order must match whatever fills lUkazov143.
      lModuleStd.AA1431 = lUkazov143(0).ToString.Replace(",", ".")
      lModuleStd.AR1450 = lUkazov143(1).ToString.Replace(",", ".")
      lModuleStd.AR1451 = lUkazov143(2).ToString.Replace(",", ".")
      lModuleStd.AJ8892 = lUkazov143(3).ToString.Replace(",", ".")
      lModuleStd.AO2701 = lUkazov143(4).ToString.Replace(",", ".")
      lModuleStd.AQ5716 = lUkazov143(5).ToString.Replace(",", ".")
      lModuleStd.AO2697 = lUkazov143(6).ToString.Replace(",", ".")
      lModuleStd.AQ3988 = lUkazov143(7).ToString.Replace(",", ".")
      lModuleStd.AO2719 = lUkazov143(8).ToString.Replace(",", ".")
      lModuleStd.AM5083 = lUkazov143(9).ToString.Replace(",", ".")
      lModuleStd.AR1403 = lUkazov143(10).ToString.Replace(",", ".")
      ' The XmlDocument acts only as a factory for elements. The serializer writes each element in
      ' the order it was added to listMods, which is the order the questionnaire expects.
      Dim xmlModuleStd As New Xml.XmlDocument
      Dim listMods As New List(Of XmlElement)
      Dim modStd1 As XmlElement = xmlModuleStd.CreateElement("AA1431")
      modStd1.InnerText = lModuleStd.AA1431
      listMods.Add(modStd1)

      Dim modStd3 As XmlElement = xmlModuleStd.CreateElement("AR1450")
      modStd3.InnerText = lModuleStd.AR1450
      listMods.Add(modStd3)

      Dim modStd4 As XmlElement = xmlModuleStd.CreateElement("AR1451")
      modStd4.InnerText = lModuleStd.AR1451
      listMods.Add(modStd4)

      Dim modStd5 As XmlElement = xmlModuleStd.CreateElement("AJ8892")
      modStd5.InnerText = lModuleStd.AJ8892
      listMods.Add(modStd5)

      Dim modStd6 As XmlElement = xmlModuleStd.CreateElement("AO2701")
      modStd6.InnerText = lModuleStd.AO2701
      listMods.Add(modStd6)

      Dim modStd7 As XmlElement = xmlModuleStd.CreateElement("AQ5716")
      modStd7.InnerText = lModuleStd.AQ5716
      listMods.Add(modStd7)

      Dim modStd8 As XmlElement = xmlModuleStd.CreateElement("AO2697")
      modStd8.InnerText = lModuleStd.AO2697
      listMods.Add(modStd8)

      Dim modStd9 As XmlElement = xmlModuleStd.CreateElement("AQ3988")
      modStd9.InnerText = lModuleStd.AQ3988
      listMods.Add(modStd9)

      Dim modStd10 As XmlElement = xmlModuleStd.CreateElement("AO2719")
      modStd10.InnerText = lModuleStd.AO2719
      listMods.Add(modStd10)

      Dim modStd11 As XmlElement = xmlModuleStd.CreateElement("AM5083")
      modStd11.InnerText = lModuleStd.AM5083
      listMods.Add(modStd11)

      Dim modStd12 As XmlElement = xmlModuleStd.CreateElement("AR1403")
      modStd12.InnerText = lModuleStd.AR1403
      listMods.Add(modStd12)

      ' Any receives a snapshot array, so adding to listMods afterwards would not change the
      ' output.
      statistiky.section_SE016575.module_00143 = New PracaB204_2026.questionnaireSection_SE016575Module_00143
      statistiky.section_SE016575.module_00143.Any = listMods.ToArray

      Dim lModuleKontrol As New PracaB204_2026.module_data
      lModuleKontrol.DA6050 = ""
      lModuleKontrol.DA6051 = ""
      lModuleKontrol.DA6052 = ""
      lModuleKontrol.DA6053 = ""
      ' Builds four DA6050 to DA6053 elements for module_MO100387, each created from its own
      ' document and collected in listKontrol.
      Dim xmlModuleKontrol As New Xml.XmlDocument
      Dim listKontrol As New List(Of XmlElement)
      Dim modKon0 As XmlElement = xmlModuleKontrol.CreateElement("DA6050")
      modKon0.InnerText = lModuleStd.DA6050
      listKontrol.Add(modKon0)

      Dim modKon1 As XmlElement = xmlModuleKontrol.CreateElement("DA6051")
      modKon1.InnerText = lModuleStd.DA6051
      listKontrol.Add(modKon1)

      Dim modKon2 As XmlElement = xmlModuleKontrol.CreateElement("DA6052")
      modKon2.InnerText = lModuleStd.DA6052
      listKontrol.Add(modKon2)

      Dim modKon3 As XmlElement = xmlModuleKontrol.CreateElement("DA6053")
      modKon3.InnerText = lModuleStd.DA6053
      listKontrol.Add(modKon3)
      statistiky.section_SE016575.module_MO100387 = New PracaB204_2026.questionnaireSection_SE016575Module_MO100387
      statistiky.section_SE016575.module_MO100387.Any = listKontrol.ToArray

      ' Copies the current user's name, phone and mail into DA5356 to DA5358 elements for the
      ' contact module.
      Dim lModuleVP As New PracaB204_2026.module_data
      lModuleVP.DA5356 = AplikaciaData.AktualnyUzivatel.CeleMeno
      lModuleVP.DA5357 = AplikaciaData.AktualnyUzivatel.Telefon
      lModuleVP.DA5358 = AplikaciaData.AktualnyUzivatel.Mail
      Dim xmlVP As New Xml.XmlDocument
      Dim listVP As New List(Of XmlElement)
      Dim modVP0 As XmlElement = xmlVP.CreateElement("DA5356")
      modVP0.InnerText = lModuleVP.DA5356
      listVP.Add(modVP0)

      Dim modVP1 As XmlElement = xmlVP.CreateElement("DA5357")
      modVP1.InnerText = lModuleVP.DA5357
      listVP.Add(modVP1)

      Dim modVP2 As XmlElement = xmlVP.CreateElement("DA5358")
      modVP2.InnerText = lModuleVP.DA5358
      listVP.Add(modVP2)
      statistiky.section_SE016575.module_MO100307 = New PracaB204_2026.questionnaireSection_SE016575Module_MO100307
      statistiky.section_SE016575.module_MO100307.Any = listVP.ToArray

      Dim lModuleCinnost As New PracaB204_2026.module_data
      lModuleCinnost.DA5460 = lRiadokVykazu.HlavnaCinnost
      Dim xmlCinnost As New Xml.XmlDocument
      Dim listCinnost As New List(Of XmlElement)
      Dim modCinnost0 As XmlElement = xmlCinnost.CreateElement("5460")
      modCinnost0.InnerText = lModuleCinnost.DA5460
      statistiky.section_SE016575.module_MO100340 = New PracaB204_2026.questionnaireSection_SE016575Module_MO100340
      statistiky.section_SE016575.module_MO100340.Any = listCinnost.ToArray

      ' Hours and minutes from lRiadokVykazu become the AR1394 and AR1395 elements of
      ' module_00002.
      Dim lModuleHodiny As New PracaB204_2026.module_data
      lModuleHodiny.AR1394 = lRiadokVykazu.Hodiny
      lModuleHodiny.AR1395 = lRiadokVykazu.Minuty
      Dim xmlHodiny As New Xml.XmlDocument
      Dim listHodiny As New List(Of XmlElement)
      Dim modHodiny0 As XmlElement = xmlHodiny.CreateElement("AR1394")
      modHodiny0.InnerText = lModuleHodiny.AR1394
      listHodiny.Add(modHodiny0)
      Dim modHodiny1 As XmlElement = xmlHodiny.CreateElement("AR1395")
      modHodiny1.InnerText = lModuleHodiny.AR1395
      listHodiny.Add(modHodiny1)
      statistiky.section_SE016575.module_00002 = New PracaB204_2026.questionnaireSection_SE016575Module_00002
      statistiky.section_SE016575.module_00002.Any = listHodiny.ToArray

      Dim settings As New XmlWriterSettings()
      settings.Indent = True
      settings.Encoding = Encoding.UTF8

      ' The file name pattern matches PracaB2_04_XML's, so exporting both into the same folder
      ' leaves only the file written last.
      Dim lCelyXMLSubor As String = Path.Combine(tempUserDirectory, lNazovSuboru)
      Dim stream As New FileStream(lCelyXMLSubor, FileMode.Create)
      statistiky.ItemsElementName = New PracaB204_2026.ItemsChoiceType() {PracaB204_2026.ItemsChoiceType.addCode, PracaB204_2026.ItemsChoiceType.identifier, PracaB204_2026.ItemsChoiceType.reportingUnitCode}
      Dim writer As XmlWriter = XmlWriter.Create(stream, settings)
      xmlBody.Serialize(writer, statistiky)
      writer.Close()
      stream.Close()
    End If

  End Sub

  ''' <summary>
  ''' Writes questionnaire B using the typed module classes from the enclosing namespace instead of
  ''' Any arrays. The lUkazov143 index mapping matches PracaB2_04_2026_XML, and at least 11 values
  ''' are required.
  ''' </summary>
  Private Sub PracaB2_04_XML(lUkazov143 As Decimal(), ByVal lKvartal As Integer)

    Dim lNazovSuboru As String = String.Format("PracB_2_04_{0}_{1}.xml", AplikaciaData.ROT.AppRok.Rok, lKvartal)
    Dim UserDir As New System.Windows.Forms.FolderBrowserDialog
    With UserDir
      .Description = $"pre uloženie súboru: {lNazovSuboru}."
      If .ShowDialog = System.Windows.Forms.DialogResult.OK Then
        tempUserDirectory = .SelectedPath
      End If
    End With

    If Not String.IsNullOrEmpty(tempUserDirectory) Then
      Dim xmlBody As New XmlSerializer(GetType(questionnaire))
      Dim statistiky As New questionnaire
      statistiky.Items = New String() {"Štatistika", "Zistovanie"}
      Select Case lKvartal
        Case 1
          statistiky.period = period_4.Item1
        Case 2
          statistiky.period = period_4.Item2
        Case 3
          statistiky.period = period_4.Item3
        Case 4
          statistiky.period = period_4.Item4
      End Select

      statistiky.section_SE016575 = New questionnaireSection_SE016575
      statistiky.section_SE016575.module_00143 = New Module00143Data
      ' Each typed module is created and then filled property by property; the comma-to-dot
      ' replacement keeps decimals readable by the receiving schema.
      statistiky.section_SE016575.module_00143.AA1431 = lUkazov143(0).ToString.Replace(",", ".")
      statistiky.section_SE016575.module_00143.AR1450 = lUkazov143(1).ToString.Replace(",", ".")
      statistiky.section_SE016575.module_00143.AR1451 = lUkazov143(2).ToString.Replace(",", ".")
      statistiky.section_SE016575.module_00143.AJ8892 = lUkazov143(3).ToString.Replace(",", ".")
      statistiky.section_SE016575.module_00143.AO2701 = lUkazov143(4).ToString.Replace(",", ".")
      statistiky.section_SE016575.module_00143.AQ5716 = lUkazov143(5).ToString.Replace(",", ".")
      statistiky.section_SE016575.module_00143.AO2697 = lUkazov143(6).ToString.Replace(",", ".")
      statistiky.section_SE016575.module_00143.AQ3988 = lUkazov143(7).ToString.Replace(",", ".")
      statistiky.section_SE016575.module_00143.AO2719 = lUkazov143(8).ToString.Replace(",", ".")
      statistiky.section_SE016575.module_00143.AM5083 = lUkazov143(9).ToString.Replace(",", ".")
      statistiky.section_SE016575.module_00143.AR1403 = lUkazov143(10).ToString.Replace(",", ".")

      statistiky.section_SE016575.module_MO100387 = New ModuleMO100387Data
      statistiky.section_SE016575.module_MO100387.DA6050 = ""
      statistiky.section_SE016575.module_MO100387.DA6051 = ""
      statistiky.section_SE016575.module_MO100387.DA6052 = ""
      statistiky.section_SE016575.module_MO100387.DA6053 = ""

      statistiky.section_SE016575.module_MO100307 = New ModuleMO100307Data
      statistiky.section_SE016575.module_MO100307.DA5356 = AplikaciaData.AktualnyUzivatel.CeleMeno
      statistiky.section_SE016575.module_MO100307.DA5357 = AplikaciaData.AktualnyUzivatel.Telefon
      statistiky.section_SE016575.module_MO100307.DA5358 = AplikaciaData.AktualnyUzivatel.Mail

      statistiky.section_SE016575.module_MO100340 = New ModuleMO100340Data
      statistiky.section_SE016575.module_MO100340.DA5460 = lRiadokVykazu.HlavnaCinnost
      ' Dots are removed from the SK NACE code, so a value written as 12.34 is sent as 1234.
      statistiky.section_SE016575.module_MO100340.DA5459 = lRiadokVykazu.SkNace.Replace(".", "")
      statistiky.section_SE016575.module_00002 = New Module00002Data
      statistiky.section_SE016575.module_00002.AR1394 = lRiadokVykazu.Hodiny
      statistiky.section_SE016575.module_00002.AR1395 = lRiadokVykazu.Minuty

      Dim settings As New XmlWriterSettings()
      settings.Indent = True
      settings.Encoding = Encoding.UTF8

      Dim lCelyXMLSubor As String = Path.Combine(tempUserDirectory, lNazovSuboru)
      Dim stream As New FileStream(lCelyXMLSubor, FileMode.Create)
      statistiky.ItemsElementName = New ItemsChoiceType() {ItemsChoiceType.addCode, ItemsChoiceType.identifier, ItemsChoiceType.reportingUnitCode}
      Dim writer As XmlWriter = XmlWriter.Create(stream, settings)
      xmlBody.Serialize(writer, statistiky)
      writer.Close()
      stream.Close()
    End If

  End Sub


  ''' <summary>
  ''' Fills a PDF form for one item. It picks the export source, makes sure the target PDF exists in
  ''' the user's folder by copying the template, and writes the FDF. It then either produces the UNP
  ''' XML report or lets the user open the FDF. On a failed copy it sets Nepokracuj and returns
  ''' before any FDF work.
  ''' </summary>
  Private Sub TlacPolozkuZKolekciePoloziek(pracPomer As tPamPracovnyPomer, lDirectoryName As String, lOriginalPDFName As String, lOriginalFDFName As String, lTargetPDFName As String, lTargetFDFName As String, lShowAfterCreate As Boolean, ByRef lAke As Integer, lOdkialTlacim As Integer)

    'Nastavim zdrojovy objekt pre export
    If oTlacakParametreEcoSun IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso oTlacakTree.PovolenyGridPanel IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel IsNot Nothing Then
      ' The type check is exact, so only a panel whose runtime type is exactly PovolenyGridPanel
      ' exports from the panel with MainCollection; anything else, including a derived type, falls
      ' back to the unit of work.
      If oTlacakParametreEcoSun.Panel.GetType Is oTlacakTree.PovolenyGridPanel Then
        lStatExportPDF.SetSourceObject(oTlacakParametreEcoSun.Panel, MainCollection)
      Else
        lStatExportPDF.SetSourceObject(Uow)
      End If
    Else
      lStatExportPDF.SetSourceObject(Uow)
    End If

    'Ak je rozsah alebo bol vyvolany z objektu, vsunem ho ako typovany
    If Not IsNothing(pracPomer) Then lStatExportPDF.sourceObject = pracPomer

    'Nastavim adresare pre cielove a vstupne subory
    tempUserDirectory = AplikaciaData.Cesty.UsersDir(lDirectoryName, False, AplikaciaData.AktualnyUzivatel.LoginMeno, "", False)
    ' The cleaned path is stored back into the shared tempUserDirectory, which later steps and
    ' TlacPolozkuXMLText use as their starting folder.
    tempUserDirectory = Retazce.OdstranDiakritiku(tempUserDirectory)
    Subory.AdresarKontrolaVytvor(tempUserDirectory)
    ' The source PDF and FDF come from tempDirectory, while the filled outputs go to the user
    ' folder. The same names are combined again below, so these paths must stay in step.
    lStatExportPDF.InitializeFiles(Path.Combine(tempDirectory, lOriginalPDFName), Path.Combine(tempDirectory, lOriginalFDFName), Path.Combine(tempUserDirectory, lTargetPDFName), Path.Combine(tempUserDirectory, lTargetFDFName), True)
    lStatExportPDF.PripravParam(lAke, 1, 1, False, Me)


    'Ak subor neexistuje v default-nom adresari, skopiruje sa tam.
    If Not My.Computer.FileSystem.FileExists(Path.Combine(tempUserDirectory, lTargetPDFName)) Then
      ' The template is copied only when the target PDF is missing, so an existing user copy is
      ' kept and reused.
      Try
        My.Computer.FileSystem.CopyFile(Path.Combine(tempDirectory, lOriginalPDFName), Path.Combine(tempUserDirectory, lTargetPDFName))
      Catch ex As Exception
        ' Returning here skips FDF creation; Nepokracuj is left set for the caller to read.
        Nepokracuj = True
        Exit Sub
      End Try
    End If

    'Vyplnim udaje do formulara
    lStatExportPDF.lFdf.NahradUF(lOriginalPDFName, lTargetPDFName, False)
    ' Vytvorfdf runs after NahradUF so the generated FDF refers to the target PDF name instead of
    ' the template name.
    lStatExportPDF.Vytvorfdf()

    ' When the UNP checkbox is ticked, the XML report is produced instead of opening the FDF; the
    ' report name joins VykazUNP with the application year, for example VykazUNP_2026.xml.
    If BCheckEditUNP101.Checked Then
      Dim lNazovZostavy As String = String.Concat("VykazUNP", "_", Uow.AplikaciaData.ROT.AppRok.Rok)
      ' TlacPolozkuXMLText shows its own folder dialog, but if it is cancelled the user folder
      ' prepared above is still in tempUserDirectory and is used.
      Me.TlacPolozkuXMLText("VykazUNP_XML", String.Concat(lNazovZostavy, ".xml"), True, 80002, 8000)
    Else
      Dim dlg As New OpenFileDialog() With {
           .InitialDirectory = tempUserDirectory,
           .FileName = lTargetFDFName
      }
      ' The dialog only confirms the action: on OK the target FDF in tempUserDirectory is opened
      ' through the shell, not the path returned by the dialog.
      If dlg.ShowDialog() = DialogResult.OK Then
        Dim Prizpusob As New Process()
        Prizpusob.StartInfo.UseShellExecute = True
        Prizpusob.StartInfo.FileName = Path.Combine(tempUserDirectory, lTargetFDFName)
        Prizpusob.Start()
        Dim InfoOSubore As FileInfo
        InfoOSubore = My.Computer.FileSystem.GetFileInfo(Path.Combine(tempUserDirectory, lTargetFDFName))
        ' The read-only flag is cleared on the FDF after its viewer has started.
        InfoOSubore.IsReadOnly = False
        ' Blocks this thread until the started viewer process exits.
        Prizpusob.WaitForExit()
      End If
      dlg.Dispose()
    End If

  End Sub

  ''' <summary>
  ''' Writes an XML report through ExportToXMLPam into a folder the user picks, adding a numeric
  ''' prefix when the name is taken. It can then announce the file and open it. If no folder has
  ''' ever been set, it returns without exporting.
  ''' </summary>
  Private Sub TlacPolozkuXMLText(lDirectoryName As String, lTargetXMLName As String, lShowAfterCreate As Boolean, ByVal lAke As Integer, lOdkialTlacim As Integer)

    Dim FolderDoc As New FolderBrowserDialog
    ' As in the questionnaire writers, cancelling keeps the previous tempUserDirectory, which may
    ' be the folder set by TlacPolozkuZKolekciePoloziek.
    If FolderDoc.ShowDialog = DialogResult.OK Then
      tempUserDirectory = FolderDoc.SelectedPath
    End If

    If String.IsNullOrEmpty(tempUserDirectory) Then
      Exit Sub
    End If

    Dim exportXML As ExportToXMLPam = New ExportToXMLPam(AplikaciaData)

    'Nastavim zdrojovy objekt pre export
    If oTlacakParametreEcoSun IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel IsNot Nothing AndAlso oTlacakTree.PovolenyGridPanel IsNot Nothing AndAlso oTlacakParametreEcoSun.Panel IsNot Nothing Then
      ' Both branches pass MainCollection; only the first object differs between the matching
      ' panel and the unit of work.
      If oTlacakParametreEcoSun.Panel.GetType Is oTlacakTree.PovolenyGridPanel Then
        exportXML.SetSourceObject(oTlacakParametreEcoSun.Panel, MainCollection)
      Else
        exportXML.SetSourceObject(Uow, MainCollection)
      End If
    Else
      exportXML.SetSourceObject(Uow, MainCollection)
    End If

    'NASTAVIT CESTU NA DEFAULTNE HODNOTY
    Dim lDir = AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.kAdrVykazy, EnumDefDir.kVystupnyDir)

    'Kontrola vstupneho a vystupneho suboru
    Dim i As Integer = 0
    Dim sPDFName As String = lTargetXMLName

    'V default-nom adresari mi kontrola zisti, ci uz existuje subor s rovnakym menom. Potom zober dalsi s nizsim cislom.
    While My.Computer.FileSystem.FileExists(Path.Combine(tempUserDirectory, sPDFName))
      ' Numbers are tried upward until a free name is found: if VykazUNP_2026.xml and
      ' (1)VykazUNP_2026.xml both exist, the file becomes (2)VykazUNP_2026.xml.
      i += 1
      sPDFName = "(" & CStr(i) & ")" & lTargetXMLName
    End While
    If i > 0 Then
      lTargetXMLName = sPDFName
    End If

    ' The text output is opened with UTF-8 encoding, and oTlacakTree.Index is passed through to
    ' the exporter.
    exportXML.InitializeFilesText(Path.Combine(tempUserDirectory, lTargetXMLName), System.Text.Encoding.UTF8, oTlacakTree.Index, False)
    ' lAke is passed as the first argument of ReplaceAllNodes, so the value supplied by the caller
    ' (80002 from the UNP path) determines what is exported.
    exportXML.ReplaceAllNodes(lAke, 1, Nothing, Nothing)

    If lShowAfterCreate Then

      ' The message shows the final name, including any numeric prefix added above.
      Info.Oznam("Bol vytvorený XML súbor '" & Path.Combine(tempUserDirectory, lTargetXMLName) & "'")

      Dim dlg As New OpenFileDialog() With {
           .InitialDirectory = tempUserDirectory,
           .Filter = "XML súbory (*.xml)|*.xml",
           .FilterIndex = 1,
           .FileName = lTargetXMLName
      }
      If dlg.ShowDialog() = DialogResult.OK Then
        Dim Prizpusob As New Process()
        Prizpusob.StartInfo.UseShellExecute = True
        ' After OK, dlg.FileName is already a rooted path, so Path.Combine returns it unchanged
        ' and the file the user picked is opened.
        Prizpusob.StartInfo.FileName = Path.Combine(tempUserDirectory, dlg.FileName)
        Prizpusob.Start()
        ' Blocks until the program that opened the XML file exits.
        Prizpusob.WaitForExit()
      End If
      dlg.Dispose()
    End If

  End Sub


End Class

End Namespace
