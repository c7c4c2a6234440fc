' Runs an Ecosun XML export or import, chosen by the operation kind passed to the base class, and
' returns one result object that the steps fill in. Export builds an EcosunXML object holding
' format version 3, the settings and the documents, writes it to a timestamped XML file and keeps
' a copy in the export history folder.
Imports System.Text

Partial Public Class EcoSunXmlExportImport
    Inherits EcosunXmlBase

    Private Const VerziaEcosunXml As Integer = 3

    Public Sub New(pADE As AplikaciaDataEcosun,
                   pDruhOperacie As eEcosunXmlDruhOperacie,
                   pTypZaznamu As List(Of Type),
                   pParametre As EcosunXmlStruktury.EcosunXmlParametre,
                   pSpusteneCezGui As Boolean,
                   pProgBarInit As Action(Of String, Integer),
                   pProgBarUpdate As Action(Of String, Integer),
                   pProgBarClose As Action)
        MyBase.New(pADE, pDruhOperacie, pTypZaznamu, pParametre, pSpusteneCezGui, pProgBarInit, pProgBarUpdate, pProgBarClose)
    End Sub

    ''' <summary>
    ''' If the operation kind is neither export nor import, the result is returned as created, with
    ''' nothing filled in.
    ''' </summary>
    Public Function Spusti() As EcosunXmlStruktury.EcosunXmlResult
        Dim navrat As New EcosunXmlStruktury.EcosunXmlResult
        If JeDruhOperacieExport(DruhOperacie) Then
            SpustiExport(navrat)
        ElseIf JeDruhOperacieImport(DruhOperacie) Then
            SpustiImport(navrat)
        End If
        Return navrat
    End Function

    Private Sub SpustiExport(sprava As EcosunXmlStruktury.EcosunXmlResult)
        Log("Export spustený")

        Dim eXml As New EcosunXmlStruktury.EcosunXML
        eXml.VerziaEcosunXml = VerziaEcosunXml

        eXml.Nastavenia = Export_DajNastavenia()
        eXml.Doklady = Export_DajDokladyNaExport(sprava)

        Dim serializerOdlozeneDoklady As New Xml.Serialization.XmlSerializer(GetType(EcosunXmlStruktury.EcosunXML))
        ' The timestamp goes down to the second, and a same-named file is overwritten because
        ' append is False.
        Dim filename As String = IO.Path.Combine(Parametre.Export_Cesta, $"EcosunXML_{Now.ToString("yyyy_MM_dd_HH_mm_ss")}.xml")

        Using writer As New IO.StreamWriter(filename, False, System.Text.Encoding.GetEncoding(1250))
            serializerOdlozeneDoklady.Serialize(writer, eXml)
        End Using

        ' File.Copy without the overwrite flag throws if the history folder already holds a file
        ' of that name.
        IO.File.Copy(filename, IO.Path.Combine(CestaPriecinokHistoriaOdlozeneXML_Export(), New IO.FileInfo(filename).Name))

        sprava.Export_ZoznamSuborovExport.Add(filename)
        ' The count comes from the list that was serialized, so it matches the documents written.
        sprava.PocetVyexportovanychDokladov = eXml.Doklady.Count
    End Sub

    Private Function Export_DajNastavenia() As EcosunXmlStruktury.EcosunXmlNastavenia
        Dim navrat As New EcosunXmlStruktury.EcosunXmlNastavenia

        navrat.VlastnaMena = NaplnMenu(ADE.Nastavenia.Global.DomacaMena)

        Return navrat
    End Function

End Class
