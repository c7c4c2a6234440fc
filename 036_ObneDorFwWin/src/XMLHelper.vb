' Builds and edits XML documents for several reporting exports, in two modes. The constructor that
' takes a template path copies the template over the target file and loads it into an XmlDocument.
' The Set, Add, Get and Remove methods then edit that document by tag name, index or XPath, and
' SaveXML writes it back. The other constructors delete the target and open a streaming writer,
' then write the XML declaration, root element and schema attributes chosen by an integer index
' and an optional year and month. Callers append content through the Start, End and Element
' helpers and finish with UzatvorXMLText or SaveXMLString. Shared FormatujXML re-indents a
' finished file in place.
Imports System.Collections.Generic
Imports System.IO
Imports System.Text
Imports ObneDor.Fw.Data

Public Class XMLHelper
    ''' <summary>
    ''' In-memory document edited by the DOM methods below; it is set by InitializeXML and again by
    ''' UzatvorXMLText, and stays Nothing after a streaming constructor until UzatvorXMLText is
    ''' called with True.
    ''' </summary>
    Public xmlDoc As Xml.XmlDocument
    ''' <summary>
    ''' Streaming writer for every index except 8001; the Text-suffixed helpers, EndElement and
    ''' ZapisAtributElementText all write through it.
    ''' </summary>
    Public xmlTextZapis As Xml.XmlTextWriter
    ''' <summary>
    ''' Streaming writer used only when the index is 8001; the String-suffixed helpers write through
    ''' it, and SaveXMLString closes it.
    ''' </summary>
    Public xmlWriterString As Xml.XmlWriter
    Dim originalXMLName As String
    Dim targetXMLName As String
    Public Rok As Integer

    ''' <summary>
    ''' Written as the ico attribute of the root element for index 99991; it stays String.Empty
    ''' unless the constructor with in_ICO is used.
    ''' </summary>
    Private ICO As String = String.Empty

    ''' <summary>
    ''' Template mode: InitializeXML puts a writable copy of lOriginalXMLName at lTargetXMLName and
    ''' loads it into xmlDoc for editing.
    ''' </summary>
    Public Sub New(lOriginalXMLName As String, lTargetXMLName As String)
        originalXMLName = lOriginalXMLName
        targetXMLName = lTargetXMLName
        InitializeXML()
    End Sub

    ''' <summary>
    ''' Streaming mode without in_ICO. Omitted in_Rok and in_Mesiac arrive as 0 (Nothing for
    ''' Integer), which later selects the oldest schema branches.
    ''' </summary>
    Public Sub New(lTargetXMLName As String, lTextEncoding As System.Text.Encoding, lTlacakIndex As Integer, Optional in_Rok As Integer = Nothing, Optional in_Mesiac As Integer = Nothing)
        originalXMLName = String.Empty
        targetXMLName = lTargetXMLName
        InitializeXMLText(lTextEncoding, lTlacakIndex, in_Rok, in_Mesiac)
    End Sub

    ''' <summary>
    ''' Same as the previous constructor, but also stores in_ICO for the index 99991 header.
    ''' </summary>
    Public Sub New(lTargetXMLName As String, lTextEncoding As System.Text.Encoding, lTlacakIndex As Integer, in_ICO As String, Optional in_Rok As Integer = Nothing, Optional in_Mesiac As Integer = Nothing)
        originalXMLName = String.Empty
        targetXMLName = lTargetXMLName
        ICO = in_ICO

        ' ICO is assigned first because InitializeXMLText writes it into the header while the root
        ' start tag is still open.
        InitializeXMLText(lTextEncoding, lTlacakIndex, in_Rok, in_Mesiac)
    End Sub


    ''' <summary>
    ''' Replaces the target with a fresh copy of the template and loads it. If the delete or the
    ''' copy throws, the method returns quietly and xmlDoc stays Nothing, so later DOM calls on this
    ''' instance fail unless they check for Nothing, as SetNodeValue(lPole, lNodeText) does.
    ''' </summary>
    Private Sub InitializeXML()

        If My.Computer.FileSystem.FileExists(targetXMLName) Then
            Try
                My.Computer.FileSystem.DeleteFile(targetXMLName)
            Catch ex As Exception
                Exit Sub
            End Try
        End If
        ' After a successful delete this is true, so the copy always follows; CopyFile would throw
        ' if the target were still present, which the delete above prevents.
        If Not My.Computer.FileSystem.FileExists(targetXMLName) Then
            Try
                My.Computer.FileSystem.CopyFile(originalXMLName, targetXMLName)
            Catch ex As Exception
                Exit Sub
            End Try
            Dim fi As New System.IO.FileInfo(targetXMLName)
            ' The copy can keep the template's read-only flag; it must be cleared so that SaveXML
            ' can overwrite the file later.
            If (fi.Exists) AndAlso (fi.Attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                ' Xor clears the bit here because the check above has just confirmed that it is
                ' set.
                fi.Attributes = fi.Attributes Xor FileAttributes.ReadOnly
            End If
        End If
        xmlDoc = New Xml.XmlDocument
        xmlDoc.Load(targetXMLName)

    End Sub
    ''' <summary>
    ''' Opens a new streaming writer on the target and writes the document prologue for the form
    ''' chosen by lTlacakIndex. Elements opened here are left open so that callers can add content
    ''' inside the root. Calls to End methods must balance them, counting the extra nested levels
    ''' for index 99991.
    ''' </summary>
    Private Sub InitializeXMLText(lTextEncoding As System.Text.Encoding, lTlacakIndex As Integer, in_Rok As Integer, in_Mesiac As Integer)

        ' A locked target makes the method return before any writer is created, so both writer
        ' fields stay Nothing and every later write call throws.
        If My.Computer.FileSystem.FileExists(targetXMLName) Then
            Try
                My.Computer.FileSystem.DeleteFile(targetXMLName)
            Catch ex As Exception
                Exit Sub
            End Try
        End If

        'creating the new file 
        Dim xmlSet As New Xml.XmlWriterSettings()
        ' These settings only reach the XmlWriter.Create branch; the XmlTextWriter branch takes
        ' just the encoding and gets its indentation set per case below.
        xmlSet.Indent = True
        xmlSet.Encoding = lTextEncoding
        ' Only one of the two writer fields is assigned, so index 8001 must be driven through the
        ' String methods and every other index through the Text methods.
        If lTlacakIndex = 8001 Then
            xmlWriterString = Xml.XmlWriter.Create(targetXMLName, xmlSet)
        Else
            xmlTextZapis = New Xml.XmlTextWriter(targetXMLName, lTextEncoding)
        End If
        ' zistim casovy interval
        Dim casovyInterval As Integer = 0
        ' Both values must be non-zero; with either left at its default, casovyInterval stays 0
        ' and each version check below falls through to its last branch.
        If in_Rok <> Nothing AndAlso in_Mesiac <> Nothing Then
            ' Concatenates the year with the month padded to two digits into a sortable yyyymm
            ' number, e.g. 2023 and 5 give "2023" & "05" = 202305, and 2024 and 11 give 202411.
            casovyInterval = CInt(in_Rok & CStr(in_Mesiac).PadLeft(2, "0"c))
        End If

        Select Case lTlacakIndex
            Case 304 'RZD 
                ' The schema version for this form comes from the year alone, not from
                ' casovyInterval.
                InicializaciaHlaseniaRZDxml(xmlTextZapis, in_Rok)

            Case 2281 'Dane z popri 'SSPREHL.PREHL.xml'
                xmlTextZapis.WriteStartDocument()
                xmlTextZapis.Formatting = Xml.Formatting.Indented
                xmlTextZapis.Indentation = 2
                xmlTextZapis.WriteComment("Prehľad preddavkov na daň")
                xmlTextZapis.WriteStartElement("dokument")
                xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")

                ' From 202401 on, the newer schema name is used; for example 202403 selects the
                ' v24 file, while 202312 or a missing year or month selects v19.
                If casovyInterval > 0 AndAlso casovyInterval >= 202401 Then
                    xmlTextZapis.WriteAttributeString("xsi", "noNamespaceSchemaLocation", Nothing, "PREHLADv24.xsd")
                Else
                    xmlTextZapis.WriteAttributeString("xsi", "noNamespaceSchemaLocation", Nothing, "PREHLADv19.xsd")
                End If
                ' The attribute is written with an empty prefix and no namespace, so it appears as
                ' a plain unqualified attribute on the root.
                xmlTextZapis.WriteAttributeString(String.Empty, "appendixRemoved", Nothing, "255")

            Case 2110 'Výkaz mesačných poistnych prispevkov 'SSPREHL.MVP.xml'
                xmlTextZapis.WriteStartDocument()
                xmlTextZapis.Formatting = Xml.Formatting.Indented
                xmlTextZapis.Indentation = 2
                xmlTextZapis.WriteComment("Mesačný výkaz poistného a príspevkov")
                ' The root start tag stays open so that the schema attributes below can still be
                ' added to it.
                xmlTextZapis.WriteStartElement("mvpp")

                ' verzia
                If casovyInterval > 0 AndAlso casovyInterval >= 202301 Then
                    xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                    xmlTextZapis.WriteAttributeString("xsi", "schemaLocation", Nothing, "http://socpoist.sk/xsd/mvpp2023 MVPP-v2023.xsd")
                    xmlTextZapis.WriteAttributeString(String.Empty, "xmlns", Nothing, "http://socpoist.sk/xsd/mvpp2023")
                Else
                    If casovyInterval > 0 AndAlso casovyInterval > 202202 Then
                        xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                        xmlTextZapis.WriteAttributeString("xsi", "schemaLocation", Nothing, "http://socpoist.sk/xsd/mvpp2022 MVPP-v2022.xsd")
                        xmlTextZapis.WriteAttributeString(String.Empty, "xmlns", Nothing, "http://socpoist.sk/xsd/mvpp2022")
                    Else
                        If casovyInterval > 0 AndAlso casovyInterval > 202012 Then
                            xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                            xmlTextZapis.WriteAttributeString("xsi", "schemaLocation", Nothing, "http://socpoist.sk/xsd/mvpp2021 MVPP-v2021.xsd")
                            xmlTextZapis.WriteAttributeString(String.Empty, "xmlns", Nothing, "http://socpoist.sk/xsd/mvpp2021")
                        Else
                            If casovyInterval > 0 AndAlso casovyInterval > 202003 Then
                                xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                                xmlTextZapis.WriteAttributeString("xsi", "schemaLocation", Nothing, "http://socpoist.sk/xsd/mvpp2019 MVPP-v2019.xsd")
                                xmlTextZapis.WriteAttributeString(String.Empty, "xmlns", Nothing, "http://socpoist.sk/xsd/mvpp2019")
                            Else
                                xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                                xmlTextZapis.WriteAttributeString("xsi", "schemaLocation", Nothing, "http://socpoist.sk/xsd/mvpp2018 MVPP-v2018.xsd")
                                xmlTextZapis.WriteAttributeString(String.Empty, "xmlns", Nothing, "http://socpoist.sk/xsd/mvpp2018")

                            End If
                        End If
                    End If
                End If
                ' Writing this child element closes the root start tag, so every root attribute
                ' must be written before this call.
                ElementHodnotaText("typDoc", "MVP00001", False)

            Case 2120 'Výkaz vypoctu poistneho 'PPVYK.VPP.xml'
                xmlTextZapis.WriteStartDocument()
                xmlTextZapis.Formatting = Xml.Formatting.Indented
                xmlTextZapis.Indentation = 2
                xmlTextZapis.WriteComment("Výkaz poistného a príspevkov")
                xmlTextZapis.WriteStartElement("vpp")
                ' verzia
                If casovyInterval > 0 AndAlso casovyInterval >= 202212 Then
                    xmlTextZapis.WriteAttributeString(String.Empty, "xmlns", Nothing, "http://socpoist.sk/xsd/vpp2023")
                    xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                    xmlTextZapis.WriteAttributeString("xsi", "schemaLocation", Nothing, "http://socpoist.sk/xsd/vpp2023 VPP-v2023.xsd")
                Else
                    If casovyInterval > 0 AndAlso casovyInterval >= 202202 Then
                        xmlTextZapis.WriteAttributeString(String.Empty, "xmlns", Nothing, "http://socpoist.sk/xsd/vpp2022")
                        xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                        xmlTextZapis.WriteAttributeString("xsi", "schemaLocation", Nothing, "http://socpoist.sk/xsd/vpp2022 VPP-v2022.xsd")
                    Else
                        If casovyInterval > 0 AndAlso casovyInterval >= 202012 Then
                            xmlTextZapis.WriteAttributeString(String.Empty, "xmlns", Nothing, "http://socpoist.sk/xsd/vpp2021")
                            xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                            xmlTextZapis.WriteAttributeString("xsi", "schemaLocation", Nothing, "http://socpoist.sk/xsd/vpp2021 VPP-v2021.xsd")
                        Else
                            If casovyInterval > 0 AndAlso casovyInterval > 202002 Then
                                xmlTextZapis.WriteAttributeString(String.Empty, "xmlns", Nothing, "http://socpoist.sk/xsd/vpp2019")
                                xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                                xmlTextZapis.WriteAttributeString("xsi", "schemaLocation", Nothing, "http://socpoist.sk/xsd/vpp2019 VPP-v2019.xsd")
                            Else
                                xmlTextZapis.WriteAttributeString(String.Empty, "xmlns", Nothing, "http://socpoist.sk/xsd/vpp2018")
                                xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                                xmlTextZapis.WriteAttributeString("xsi", "schemaLocation", Nothing, "http://socpoist.sk/xsd/vpp2018 VPP-v2018.xsd")
                            End If
                        End If
                    End If
                End If
                ' The first child element; as above, it ends the root's attribute list.
                ElementHodnotaText("typDoc", "VPP00001", False)

                'SC Transformace 8
            Case 80002 'UNP ciselnik UNP 01
                ' Fixed single-version header with no date selection; in_Rok and in_Mesiac have no
                ' effect for this index.
                xmlTextZapis.WriteStartDocument()
                xmlTextZapis.Formatting = Xml.Formatting.Indented
                xmlTextZapis.Indentation = 2
                xmlTextZapis.WriteComment("Ročný výkaz o úplných nákladoch práce ÚNP 1-01")
                xmlTextZapis.WriteStartElement("unp")
                xmlTextZapis.WriteAttributeString(String.Empty, "xmlns", Nothing, "http://www.trexima.sk/xsd/unp/1")
                xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                xmlTextZapis.WriteAttributeString("xsi", "schemaLocation", Nothing, "http://www.trexima.sk/xsd/unp/1 unp.xsd")

            Case 99991
                xmlTextZapis.WriteStartDocument()
                xmlTextZapis.Formatting = Xml.Formatting.Indented
                xmlTextZapis.Indentation = 2

                ' Opens four nested elements, each left open: dataPack, dataPackItem, intDoc and
                ' intDocHeader. The caller must write the body and close all four.
                StartPrefixElementText("dat", "dataPack", "dat")
                xmlTextZapis.WriteAttributeString(String.Empty, "version", Nothing, "2.0")
                xmlTextZapis.WriteAttributeString(String.Empty, "id", Nothing, "Usr01")
                ' ICO comes from the third constructor and is String.Empty when another
                ' constructor was used.
                xmlTextZapis.WriteAttributeString(String.Empty, "ico", Nothing, ICO)
                xmlTextZapis.WriteAttributeString(String.Empty, "programVersion", Nothing, $"11804.1 (12.2.2018)")
                xmlTextZapis.WriteAttributeString(String.Empty, "application", Nothing, $"Transformace")
                xmlTextZapis.WriteAttributeString(String.Empty, "note", Nothing, $"Užívateľský export")

                ' A namespace declaration written while the dataPack start tag is still open, so
                ' it lands on that element.
                xmlTextZapis.WriteAttributeString("xmlns", "dat", Nothing, "http://www.stormware.cz/schema/version_2/data.xsd")

                StartPrefixElementText("dat", "dat:dataPackItem", String.Empty)
                xmlTextZapis.WriteAttributeString(String.Empty, "version", Nothing, "2.0")
                xmlTextZapis.WriteAttributeString(String.Empty, "id", String.Empty, "Usr01 (001)")

                StartPrefixElementText("int", "intDoc", "int")
                xmlTextZapis.WriteAttributeString(String.Empty, "version", Nothing, "2.0")

                xmlTextZapis.WriteAttributeString("xmlns", "int", Nothing, "http://www.stormware.cz/schema/version_2/intDoc.xsd")

                StartPrefixElementText("int", "int:intDocHeader", String.Empty)
                ' The namespace declarations are added to intDocHeader, the innermost open start
                ' tag, before any content closes it.
                ZapisAtributovPohoda()

            Case 99971
                xmlTextZapis.WriteStartDocument()
                xmlTextZapis.Formatting = Xml.Formatting.Indented
                xmlTextZapis.Indentation = 2

                ' Writes the same kind of header as index 99991 but with a fixed ico value. It
                ' declares its namespaces on the root and leaves only that root open.
                StartPrefixElementText("dat", "dataPack", "dat")
                xmlTextZapis.WriteAttributeString(String.Empty, "version", Nothing, "2.0")
                xmlTextZapis.WriteAttributeString(String.Empty, "id", Nothing, "Usr01")
                xmlTextZapis.WriteAttributeString(String.Empty, "ico", Nothing, "12345678")
                xmlTextZapis.WriteAttributeString(String.Empty, "programVersion", Nothing, $"11804.1 (12.2.2018)")
                xmlTextZapis.WriteAttributeString(String.Empty, "application", Nothing, $"Transformace")
                xmlTextZapis.WriteAttributeString(String.Empty, "note", Nothing, $"Užívateľský export")
                xmlTextZapis.WriteAttributeString("xmlns", "typ", Nothing, "http://www.stormware.cz/schema/version_2/type.xsd")
                xmlTextZapis.WriteAttributeString("xmlns", "inv", Nothing, "http://www.stormware.cz/schema/version_2/invoice.xsd")
                xmlTextZapis.WriteAttributeString("xmlns", "dat", Nothing, "http://www.stormware.cz/schema/version_2/data.xsd")

            Case 53 'Application for government allowance
                xmlTextZapis.WriteStartDocument()
                xmlTextZapis.Formatting = Xml.Formatting.Indented
                xmlTextZapis.Indentation = 2
                ' Opens the prefixed root and leaves it open; the next line then binds the prefix
                ' on that same start tag.
                StartPrefixElementText("e", "eform", "e")
                xmlTextZapis.WriteAttributeString("xmlns", "e", Nothing, "http://schemas.gov.sk/form/mpsvr.c19.ziadost_fp_kurzarbeit/1.15")

            Case 1301 'ELDP 4113
                xmlTextZapis.WriteStartDocument()
                xmlTextZapis.Formatting = Xml.Formatting.Indented
                xmlTextZapis.Indentation = 2
                xmlTextZapis.WriteComment("ELDP")
                ' Writes a fixed single-version root with its namespace and schema attributes,
                ' then leaves the root open for the caller.
                xmlTextZapis.WriteStartElement("spELDPZec")
                xmlTextZapis.WriteAttributeString(String.Empty, "xmlns", Nothing, "http://socpoist.sk/xsd/eldpzec")
                xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                xmlTextZapis.WriteAttributeString("xsi", "schemaLocation", Nothing, "http://socpoist.sk/xsd/eldpzec ELDP-v2015_1.3.xsd")
            Case 1139 'Registracny list FO
                xmlTextZapis.WriteStartDocument()
                xmlTextZapis.Formatting = Xml.Formatting.Indented
                xmlTextZapis.Indentation = 2
                xmlTextZapis.WriteComment("Registračný list FO")
                xmlTextZapis.WriteStartElement("spRegListZec")
                ' This form's version is picked from today's date through DataSpolFun, not from
                ' in_Rok or in_Mesiac, so the same data exported on different dates can get
                ' different schemas.
                Select Case DataSpolFun.PouzitVerziuRLFO(Today.Date)
                    Case enumVerziaRLFO.Od2023
                        xmlTextZapis.WriteAttributeString(String.Empty, "xmlns", Nothing, "http://socpoist.sk/xsd/rlzec2023")
                        xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                        xmlTextZapis.WriteAttributeString("xsi", "schemaLocation", Nothing, "http://socpoist.sk/xsd/rlzec2023 RLZEC-v2023.xsd")
                    Case enumVerziaRLFO.Od2022_02
                        xmlTextZapis.WriteAttributeString(String.Empty, "xmlns", Nothing, "http://socpoist.sk/xsd/rlzec2022")
                        xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                        xmlTextZapis.WriteAttributeString("xsi", "schemaLocation", Nothing, "http://socpoist.sk/xsd/rlzec2022 RLZEC-v2022.xsd")
                    Case enumVerziaRLFO.Od2021_01
                        xmlTextZapis.WriteAttributeString(String.Empty, "xmlns", Nothing, "http://socpoist.sk/xsd/rlzec2021_1")
                        xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                        xmlTextZapis.WriteAttributeString("xsi", "schemaLocation", Nothing, "http://socpoist.sk/xsd/rlzec2021_1 RLZEC-v2021_1.xsd")
                    Case enumVerziaRLFO.Od2021
                        xmlTextZapis.WriteAttributeString(String.Empty, "xmlns", Nothing, "http://socpoist.sk/xsd/rlzec2021")
                        xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                        xmlTextZapis.WriteAttributeString("xsi", "schemaLocation", Nothing, "http://socpoist.sk/xsd/rlzec2021 RLZEC-v2021.xsd")
                    Case enumVerziaRLFO.Od2019
                        xmlTextZapis.WriteAttributeString(String.Empty, "xmlns", Nothing, "http://socpoist.sk/xsd/rlzec2019")
                        xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                        xmlTextZapis.WriteAttributeString("xsi", "schemaLocation", Nothing, "http://socpoist.sk/xsd/rlzec2019 RLZEC-v2019.xsd")
                    Case enumVerziaRLFO.Od2018
                        xmlTextZapis.WriteAttributeString(String.Empty, "xmlns", Nothing, "http://socpoist.sk/xsd/rlzec2018")
                        xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                        xmlTextZapis.WriteAttributeString("xsi", "schemaLocation", Nothing, "http://socpoist.sk/xsd/rlzec2018 RLZEC-v2018.xsd")
                    ' Any value not listed above gets the 2016 schema; its attributes are written
                    ' in a different order from the other branches.
                    Case Else
                        xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                        xmlTextZapis.WriteAttributeString("xsi", "schemaLocation", Nothing, "http://socpoist.sk/xsd/rlzec2016 RLZEC-v2016.xsd")
                        xmlTextZapis.WriteAttributeString(String.Empty, "xmlns", Nothing, "http://socpoist.sk/xsd/rlzec2016")
                End Select
                ' Writes the fixed document-type child, which closes the root start tag.
                xmlTextZapis.WriteElementString("typDoc", "RLZEC0001")

            Case 8001 'ISCP Trexima iba String
                ' Only this branch uses xmlWriterString. Indentation comes from the settings
                ' passed to XmlWriter.Create, not from the Formatting property used elsewhere.
                xmlWriterString.WriteStartDocument()
                xmlWriterString.WriteComment("ISCP Trexima")
                xmlWriterString.WriteStartElement("iscp")
                xmlWriterString.WriteAttributeString("xmlns", "xs", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                xmlWriterString.WriteAttributeString("iscp", "xmlns", Nothing, "http://www.trexima.sk/xsd/iscp/1")

        End Select
    End Sub

    ''' <summary>
    ''' Writes the prologue for index 304, picking the schema file by year alone. Case Is tests run
    ''' top to bottom, so 2024 and later get v23, 2023 gets v22, 2022 gets v21, 2020 and 2021 get
    ''' v19, and 2019 gets v18. Any year before 2019, including the default 0, matches no case, so
    ''' nothing is written, not even the XML declaration.
    ''' </summary>
    Private Sub InicializaciaHlaseniaRZDxml(ByRef in_xmlTextZapis As System.Xml.XmlTextWriter, in_Rok As Integer)
        Select Case in_Rok
            ' Each branch writes the same prologue and differs only in the schema file name below.
            Case Is >= 2024
                in_xmlTextZapis.WriteStartDocument()
                ' pre hlasenie ktore je nahravane do 2023 tak je alebo JE struktura tvorby xml nasledovna zobrazenie health a dat v texte)
                in_xmlTextZapis.Formatting = Xml.Formatting.Indented
                in_xmlTextZapis.Indentation = 2

                in_xmlTextZapis.WriteComment("Hlásenie RZD")
                in_xmlTextZapis.WriteStartElement("dokument")
                in_xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                in_xmlTextZapis.WriteAttributeString("xsi", "noNamespaceSchemaLocation", Nothing, "HLASENIEv23.xsd")
                in_xmlTextZapis.WriteAttributeString(String.Empty, "appendixRemoved", Nothing, "255")

            Case Is >= 2023
                in_xmlTextZapis.WriteStartDocument()
                ' pre hlasenie ktore je nahravane do 2023 tak je alebo JE struktura tvorby xml nasledovna zobrazenie health a dat v texte)
                in_xmlTextZapis.Formatting = Xml.Formatting.Indented
                in_xmlTextZapis.Indentation = 2

                in_xmlTextZapis.WriteComment("Hlásenie RZD")
                in_xmlTextZapis.WriteStartElement("dokument")
                in_xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                in_xmlTextZapis.WriteAttributeString("xsi", "noNamespaceSchemaLocation", Nothing, "HLASENIEv22.xsd")
                in_xmlTextZapis.WriteAttributeString(String.Empty, "appendixRemoved", Nothing, "255")

            Case Is >= 2022
                in_xmlTextZapis.WriteStartDocument()
                ' pre hlasenie ktore je nahravane do 2023 tak je alebo JE struktura tvorby xml nasledovna zobrazenie health a dat v texte)
                in_xmlTextZapis.Formatting = Xml.Formatting.Indented
                in_xmlTextZapis.Indentation = 2

                in_xmlTextZapis.WriteComment("Hlásenie RZD")
                in_xmlTextZapis.WriteStartElement("dokument")
                in_xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                in_xmlTextZapis.WriteAttributeString("xsi", "noNamespaceSchemaLocation", Nothing, "HLASENIEv21.xsd")
                in_xmlTextZapis.WriteAttributeString(String.Empty, "appendixRemoved", Nothing, "255")

            Case Is >= 2020
                in_xmlTextZapis.WriteStartDocument()
                ' pre hlasenie ktore je nahravane do 2023 tak je alebo JE struktura tvorby xml nasledovna zobrazenie health a dat v texte)
                in_xmlTextZapis.Formatting = Xml.Formatting.Indented
                in_xmlTextZapis.Indentation = 2

                in_xmlTextZapis.WriteComment("Hlásenie RZD")
                in_xmlTextZapis.WriteStartElement("dokument")
                in_xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                in_xmlTextZapis.WriteAttributeString("xsi", "noNamespaceSchemaLocation", Nothing, "HLASENIEv19.xsd")
                in_xmlTextZapis.WriteAttributeString(String.Empty, "appendixRemoved", Nothing, "255")

            Case 2019
                in_xmlTextZapis.WriteStartDocument()
                ' pre hlasenie ktore je nahravane do 2023 tak je alebo JE struktura tvorby xml nasledovna zobrazenie health a dat v texte)
                in_xmlTextZapis.Formatting = Xml.Formatting.Indented
                in_xmlTextZapis.Indentation = 2

                in_xmlTextZapis.WriteComment("Hlásenie RZD")
                in_xmlTextZapis.WriteStartElement("dokument")
                in_xmlTextZapis.WriteAttributeString("xmlns", "xsi", Nothing, "http://www.w3.org/2001/XMLSchema-instance")
                in_xmlTextZapis.WriteAttributeString("xsi", "noNamespaceSchemaLocation", Nothing, "HLASENIEv18.xsd")
                in_xmlTextZapis.WriteAttributeString(String.Empty, "appendixRemoved", Nothing, "255")

        End Select

    End Sub
    ''' <summary>
    ''' Adds the full set of prefix namespace declarations to whatever start tag is currently open
    ''' on xmlTextZapis. It must be called before anything closes that tag; InitializeXMLText calls
    ''' it right after opening intDocHeader.
    ''' </summary>
    Public Sub ZapisAtributovPohoda()
        xmlTextZapis.WriteAttributeString("xmlns", "rsp", Nothing, "http://www.stormware.cz/schema/version_2/response.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "rdc", Nothing, "http://www.stormware.cz/schema/version_2/documentresponse.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "typ", Nothing, "http://www.stormware.cz/schema/version_2/type.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "lst", Nothing, "http://www.stormware.cz/schema/version_2/list.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "lStk", Nothing, "http://www.stormware.cz/schema/version_2/list_stock.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "lAdb", Nothing, "http://www.stormware.cz/schema/version_2/list_addBook.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "acu", Nothing, "http://www.stormware.cz/schema/version_2/accountingunit.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "inv", Nothing, "http://www.stormware.cz/schema/version_2/invoice.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "vch", Nothing, "http://www.stormware.cz/schema/version_2/voucher.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "stk", Nothing, "http://www.stormware.cz/schema/version_2/stock.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "ord", Nothing, "http://www.stormware.cz/schema/version_2/order.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "ofr", Nothing, "http://www.stormware.cz/schema/version_2/offer.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "enq", Nothing, "http://www.stormware.cz/schema/version_2/enquiry.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "vyd", Nothing, "http://www.stormware.cz/schema/version_2/vydejka.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "pri", Nothing, "http://www.stormware.cz/schema/version_2/prijemka.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "bal", Nothing, "http://www.stormware.cz/schema/version_2/balance.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "pre", Nothing, "http://www.stormware.cz/schema/version_2/prevodka.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "vyr", Nothing, "http://www.stormware.cz/schema/version_2/vyroba.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "pro", Nothing, "http://www.stormware.cz/schema/version_2/prodejka.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "con", Nothing, "http://www.stormware.cz/schema/version_2/contract.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "adb", Nothing, "http://www.stormware.cz/schema/version_2/addressbook.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "prm", Nothing, "http://www.stormware.cz/schema/version_2/parameter.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "lCon", Nothing, "http://www.stormware.cz/schema/version_2/list_contract.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "ctg", Nothing, "http://www.stormware.cz/schema/version_2/category.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "ipm", Nothing, "http://www.stormware.cz/schema/version_2/intParam.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "str", Nothing, "http://www.stormware.cz/schema/version_2/storage.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "idp", Nothing, "http://www.stormware.cz/schema/version_2/individualPrice.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "sup", Nothing, "http://www.stormware.cz/schema/version_2/supplier.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "prn", Nothing, "http://www.stormware.cz/schema/version_2/print.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "sEET", Nothing, "http://www.stormware.cz/schema/version_2/sendEET.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "act", Nothing, "http://www.stormware.cz/schema/version_2/accountancy.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "bnk", Nothing, "http://www.stormware.cz/schema/version_2/bank.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "sto", Nothing, "http://www.stormware.cz/schema/version_2/store.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "grs", Nothing, "http://www.stormware.cz/schema/version_2/groupStocks.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "acp", Nothing, "http://www.stormware.cz/schema/version_2/actionPrice.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "csh", Nothing, "http://www.stormware.cz/schema/version_2/cashRegister.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "bka", Nothing, "http://www.stormware.cz/schema/version_2/bankAccount.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "ilt", Nothing, "http://www.stormware.cz/schema/version_2/inventoryLists.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "nms", Nothing, "http://www.stormware.cz/schema/version_2/numericalSeries.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "pay", Nothing, "http://www.stormware.cz/schema/version_2/payment.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "mKasa", Nothing, "http://www.stormware.cz/schema/version_2/mKasa.xsd")
        xmlTextZapis.WriteAttributeString("xmlns", "ftr", Nothing, "http://www.stormware.cz/schema/version_2/filter.xsd")

    End Sub

    ''' <summary>
    ''' Opens an element on xmlWriterString; an empty or null name is skipped silently, so no
    ''' matching EndElementString call should follow it.
    ''' </summary>
    Public Sub StartElementString(in_Element As String)
        If Not String.IsNullOrEmpty(in_Element) Then
            xmlWriterString.WriteStartElement(in_Element)
        End If
    End Sub
    ''' <summary>
    ''' Like StartElementString but on xmlTextZapis; again, skipping an empty name means the caller
    ''' must skip the matching End call too.
    ''' </summary>
    Public Sub StartElementText(in_Element As String)
        If Not String.IsNullOrEmpty(in_Element) Then
            xmlTextZapis.WriteStartElement(in_Element)
        End If
    End Sub

    ''' <summary>
    ''' Writes escaped text into the currently open element on xmlTextZapis.
    ''' </summary>
    Public Sub ZapisText(in_Text As String)
        xmlTextZapis.WriteString(in_Text)
    End Sub
    ''' <summary>
    ''' Opens a prefixed element, binding in_Prefix to in_NS. With the default empty namespace, the
    ''' prefix must already be bound by an open ancestor, as in the 99991 header.
    ''' </summary>
    Public Sub StartPrefixElementText(in_Prefix As String, in_Element As String, Optional in_NS As String = "")
        If Not String.IsNullOrEmpty(in_Element) Then
            xmlTextZapis.WriteStartElement(in_Prefix, in_Element, in_NS)
        End If
    End Sub
    ''' <summary>
    ''' Closes the innermost open element on xmlTextZapis; calls must pair one to one with the Start
    ''' calls, because nothing here tracks depth.
    ''' </summary>
    Public Sub EndElementText()

        xmlTextZapis.WriteEndElement()
    End Sub
    ''' <summary>
    ''' Does the same as EndElementText and writes to the same writer.
    ''' </summary>
    Public Sub EndElement()

        xmlTextZapis.WriteEndElement()
    End Sub
    ''' <summary>
    ''' Closes the innermost open element on xmlWriterString, the counterpart of StartElementString.
    ''' </summary>
    Public Sub EndElementString()

        xmlWriterString.WriteEndElement()
    End Sub
    ''' <summary>
    ''' Writes a complete element on xmlTextZapis. With a value, it writes the element with that
    ''' value; with a null or empty value, it writes an empty element only when in_AjPrazdny is True
    ''' and otherwise writes nothing. For example, ("a", "", True) produces an empty a element,
    ''' while ("a", "", False) produces nothing.
    ''' </summary>
    Public Sub ElementHodnotaText(in_Element As String, in_Hodnota As String, Optional in_AjPrazdny As Boolean = False)
        If Not String.IsNullOrEmpty(in_Element) AndAlso Not String.IsNullOrEmpty(in_Hodnota) Then
            xmlTextZapis.WriteElementString(in_Element, in_Hodnota)
        ElseIf Not String.IsNullOrEmpty(in_Element) AndAlso in_AjPrazdny Then
            xmlTextZapis.WriteElementString(in_Element, String.Empty)
        End If

    End Sub
    ''' <summary>
    ''' Same rules as ElementHodnotaText but on xmlWriterString. The empty case passes in_Hodnota
    ''' through as received instead of substituting String.Empty.
    ''' </summary>
    Public Sub ElementHodnotaString(in_Element As String, in_Hodnota As String, Optional in_AjPrazdny As Boolean = False)
        If Not String.IsNullOrEmpty(in_Element) AndAlso Not String.IsNullOrEmpty(in_Hodnota) Then
            xmlWriterString.WriteElementString(in_Element, in_Hodnota)
        ElseIf Not String.IsNullOrEmpty(in_Element) AndAlso in_AjPrazdny Then
            xmlWriterString.WriteElementString(in_Element, in_Hodnota)
        End If

    End Sub
    ''' <summary>
    ''' All arguments are optional so callers can pass only what they need. An empty element name
    ''' always writes nothing, and an empty value writes only when in_AjPrazdny is True, passing
    ''' in_Hodnota through unchanged.
    ''' </summary>
    Public Sub PrefixElementHodnotaText(Optional in_Prefix As String = Nothing, Optional in_Element As String = Nothing, Optional in_Ns As String = Nothing, Optional in_Hodnota As String = Nothing, Optional in_AjPrazdny As Boolean = False)
        If Not String.IsNullOrEmpty(in_Element) AndAlso Not String.IsNullOrEmpty(in_Hodnota) Then
            xmlTextZapis.WriteElementString(in_Prefix, in_Element, in_Ns, in_Hodnota)
        ElseIf Not String.IsNullOrEmpty(in_Element) AndAlso in_AjPrazdny Then
            xmlTextZapis.WriteElementString(in_Prefix, in_Element, in_Ns, in_Hodnota)

        End If
    End Sub
    ''' <summary>
    ''' This can only add to an element whose start tag is still open, so call it before writing
    ''' that element's content.
    ''' </summary>
    ' s14 g003f: 003's insurers' XML exports omit the prefix and namespace (lXml.ZapisAtributElementText(, "datUplatnenia", , ...)): all Optional
    Public Sub ZapisAtributElementText(Optional in_Prefix As String = Nothing, Optional in_LocalName As String = Nothing, Optional in_Ns As String = Nothing, Optional in_Value As String = Nothing)
        ' Arguments left out arrive as Nothing; with both prefix and namespace Nothing, the writer
        ' emits a plain attribute named in_LocalName.
        xmlTextZapis.WriteAttributeString(in_Prefix, in_LocalName, in_Ns, in_Value)
    End Sub
    ''' <summary>
    ''' Ends streaming mode: it flushes and closes xmlTextZapis so the file is complete on disk.
    ''' With True, it then loads the finished file into xmlDoc and writes it back through SaveXML,
    ''' after which the DOM methods can edit the result.
    ''' </summary>
    Public Sub UzatvorXMLText(lUTF8NoBOM As Boolean)
        xmlTextZapis.Flush()
        xmlTextZapis.Close()
        If lUTF8NoBOM Then
            ' Loading here must come after Close, because the file is only complete and released
            ' once the writer is closed.
            xmlDoc = New Xml.XmlDocument
            xmlDoc.Load(targetXMLName)
            SaveXML()

            Dim xmlSet As New Xml.XmlWriterSettings()
            xmlSet.Encoding = New UTF8Encoding(lUTF8NoBOM)
        End If
    End Sub
    ''' <summary>
    ''' Sets InnerText on every node matched by the XPath in elementName, replacing each node's
    ''' children with a single text node; no match means no change.
    ''' </summary>
    Public Sub ReplaceXMLNode(elementName As String, elementValue As String, Optional koduj As Boolean = False)
        For Each node As Xml.XmlNode In xmlDoc.SelectNodes(elementName)
            node.InnerText = elementValue
        Next
    End Sub

    ''' <summary>
    ''' Writes xmlDoc back over the target path, the same file it was loaded from.
    ''' </summary>
    Public Sub SaveXML()
        xmlDoc.Save(targetXMLName)
    End Sub
    ''' <summary>
    ''' Closing the writer flushes its buffer to the target file; it must be the last call on
    ''' xmlWriterString.
    ''' </summary>
    Public Sub SaveXMLString()
        xmlWriterString.Close()
    End Sub
    ''' <summary>
    ''' Rewrites xmlDoc to the target with indentation. The flag goes to UTF8Encoding's constructor,
    ''' where True makes the writer emit a byte order mark and False omits it.
    ''' </summary>
    Public Sub SaveXML(lUTF8NoBOM As Boolean)
        Dim xmlSet As New Xml.XmlWriterSettings()
        xmlSet.Encoding = New UTF8Encoding(lUTF8NoBOM)
        xmlSet.Indent = True
        ' The Using block disposes the writer, which flushes and releases the file even if Save
        ' throws.
        Using w = Xml.XmlWriter.Create(targetXMLName, xmlSet)
            xmlDoc.Save(w)
        End Using
    End Sub

    ''' <summary>
    ''' Returns the target path given to the constructor, for example so callers can open or move
    ''' the produced file.
    ''' </summary>
    Public Function DajCielovySuborNazovXML() As String
        Return targetXMLName
    End Function
    ''' <summary>
    ''' Returns the trimmed text of the first element with the given tag name in document order. A
    ''' tag that does not occur makes Item(0) return Nothing, so the call throws instead of
    ''' returning an empty string.
    ''' </summary>
    Private Function GetNodeValue(xDoc As Xml.XmlDocument, lPole As String) As String
        Dim result As String = Nothing
        result = xDoc.GetElementsByTagName(lPole).Item(0).InnerText.Trim()
        Return result
    End Function
    ''' <summary>
    ''' Concatenates xPath and lPole without a separator, so xPath must already end in a way that
    ''' forms a valid expression, e.g. "/root/" &amp; "name". Returns String.Empty when nothing
    ''' matches.
    ''' </summary>
    Private Function GetNodeValue(xDoc As Xml.XmlDocument, xPath As String, lPole As String) As String
        Dim xNode As Xml.XmlNodeList = xDoc.SelectNodes(xPath & lPole)
        Dim result As String = String.Empty
        If xNode.Count > 0 Then
            result = xNode(0).InnerText.Trim()
        End If
        Return result
    End Function


    ''' <summary>
    ''' Sets only the first element with the given tag name. It returns quietly when no document is
    ''' loaded or the tag is absent. Null or empty text clears the element; other text is trimmed
    ''' first.
    ''' </summary>
    Public Sub SetNodeValue(lPole As String, lNodeText As String)
        If IsNothing(xmlDoc) Then Return
        Dim xNode As Xml.XmlNodeList = xmlDoc.GetElementsByTagName(lPole)
        If IsNothing(xNode) Then Return
        If xNode.Count > 0 Then
            If String.IsNullOrEmpty(lNodeText) Then
                xNode.Item(0).InnerText = String.Empty
            Else
                ' lNodeText is known to be non-empty in this branch, so the IIf always yields the
                ' trimmed text.
                xNode.Item(0).InnerText = CType(IIf(IsNothing(lNodeText), String.Empty, lNodeText.Trim()), String)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets the first node matched by xPath &amp; lPole, untrimmed. Unlike the two-argument
    ''' overload it does not check for a loaded document, so xmlDoc must be set.
    ''' </summary>
    Public Sub SetNodeValue(xPath As String, lPole As String, lNodeText As String)
        Dim xNode As Xml.XmlNodeList = xmlDoc.SelectNodes(xPath + lPole)
        If xNode.Count > 0 Then
            xNode(0).InnerText = lNodeText
        End If
    End Sub
    ''' <summary>
    ''' lParentIndex counts among all elements named lElementName across the whole document, not
    ''' among parents. An index past the last match makes Item return Nothing and the assignment
    ''' throw.
    ''' </summary>
    Public Sub SetNodeValueByParentIndex(lParentIndex As Integer, lElementName As String, lElementText As String)
        If String.IsNullOrEmpty(lElementText) Then
            xmlDoc.GetElementsByTagName(lElementName).Item(lParentIndex).InnerText = String.Empty
        Else
            xmlDoc.GetElementsByTagName(lElementName).Item(lParentIndex).InnerText = lElementText
        End If
    End Sub
    ''' <summary>
    ''' Sets the first lElementName element whose direct parent is named lParentName, creating it
    ''' under the first lParentName element if none exists. Null or empty text clears it; other text
    ''' is trimmed.
    ''' </summary>
    Public Sub SetNodeValueByParentName(lParentName As String, lElementName As String, lElementText As String)
        Dim lParentExist As Boolean = False
        Dim xNodeList As Xml.XmlNodeList = xmlDoc.GetElementsByTagName(lElementName)
        For Each node As Xml.XmlNode In xNodeList
            If node.ParentNode.Name = lParentName Then
                lParentExist = True
                Exit For
            End If
        Next
        If Not lParentExist Then
            ' The list from GetElementsByTagName is live, so the element appended here shows up in
            ' xNodeList and the second loop below finds it. If no lParentName element exists at
            ' all, AddElement throws.
            AddElement(lParentName, lElementName)
        End If

        For Each node As Xml.XmlNode In xNodeList
            If node.ParentNode.Name = lParentName Then
                If String.IsNullOrEmpty(lElementText) Then
                    node.InnerText = String.Empty
                Else
                    node.InnerText = lElementText.Trim()
                End If
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' Appends a new empty element as the last child of the first element named lParentElement. The
    ''' parent must exist; otherwise Item(0) returns Nothing and AppendChild throws.
    ''' </summary>
    Public Sub AddElement(lParentElement As String, lNewElement As String)
        Dim elm As Xml.XmlElement = xmlDoc.CreateElement(lNewElement)
        Dim xNode As Xml.XmlNode = xmlDoc.GetElementsByTagName(lParentElement).Item(0)
        xNode.AppendChild(elm)
    End Sub
    ''' <summary>
    ''' Appends to the parent at lItemIndex, or to the nearest earlier one if that index is past the
    ''' end. For example, with three parents and index 5 the loop tries 5, 4 and 3, then appends
    ''' under index 2. With no parents at all, xNode ends as Nothing and AppendChild throws.
    ''' </summary>
    Public Sub AddElementByParentIndex(lParentElement As String, lNewElement As String, lItemIndex As Integer)
        Dim lParentIndex As Integer = lItemIndex
        Dim elm As Xml.XmlElement = Nothing
        Dim xNode As Xml.XmlNode = Nothing
        Dim xNewNode As Xml.XmlNode = Nothing

        elm = xmlDoc.CreateElement(lNewElement)
        Do Until lParentIndex < 0
            xNode = xmlDoc.GetElementsByTagName(lParentElement).Item(lParentIndex)
            If Not IsNothing(xNode) Then
                Exit Do
            End If
            lParentIndex -= 1
        Loop
        xNewNode = xNode.AppendChild(elm)
    End Sub
    ''' <summary>
    ''' Returns the appended node, or Nothing when parentNode is Nothing; in that case the created
    ''' element is never attached.
    ''' </summary>
    Public Function AddElementByParentNode(parentNode As Xml.XmlNode, lNewElement As String) As Xml.XmlNode
        Dim elm As Xml.XmlElement = Nothing
        Dim xNewNode As Xml.XmlNode = Nothing

        elm = xmlDoc.CreateElement(lNewElement)
        If Not IsNothing(parentNode) Then
            xNewNode = parentNode.AppendChild(elm)
        End If
        Return xNewNode
    End Function
    ''' <summary>
    ''' Picks the parent by zero-based position among the XPath matches. A position outside that
    ''' range leaves xParentNode Nothing and AppendChild throws.
    ''' </summary>
    Public Function AddElementByParentPath(lParentPath As String, lNewElement As String, lItemIndex As Integer) As Xml.XmlNode
        Dim elm As Xml.XmlElement = Nothing
        Dim xNewNode As Xml.XmlNode = Nothing
        Dim xParentNode As Xml.XmlNode

        Dim xNodeList As Xml.XmlNodeList = xmlDoc.SelectNodes(lParentPath)
        xParentNode = xNodeList.Item(lItemIndex)

        elm = xmlDoc.CreateElement(lNewElement)
        xNewNode = xParentNode.AppendChild(elm)
        Return xNewNode
    End Function
    ''' <summary>
    ''' Appends an attribute with no value to the lItemIndex-th element with that tag name; callers
    ''' set the value afterwards, as SetElementValueByIndexAndAttribute does.
    ''' </summary>
    Public Sub AddAttribute(lElementName As String, lItemIndex As Integer, lAttributeName As String)
        Dim xAttribute As Xml.XmlAttribute = xmlDoc.CreateAttribute(lAttributeName)
        xmlDoc.GetElementsByTagName(lElementName).Item(lItemIndex).Attributes.Append(xAttribute)
    End Sub
    ''' <summary>
    ''' Adds a valued attribute to the lItemIndex-th node matched by the XPath; an out-of-range
    ''' index does nothing.
    ''' </summary>
    Public Sub AddAttributeByElementPath(lElementPath As String, lAttributeName As String, lElementText As String, lItemIndex As Integer)
        Dim xNodeList As Xml.XmlNodeList = xmlDoc.SelectNodes(lElementPath)
        Dim xNode As Xml.XmlNode = xNodeList.Item(lItemIndex)
        If xNode IsNot Nothing Then
            Dim xAttribute As Xml.XmlAttribute = xmlDoc.CreateAttribute(lAttributeName)
            xAttribute.Value = lElementText
            xNode.Attributes.Append(xAttribute)
        End If
    End Sub
    ''' <summary>
    ''' Writes a trimmed attribute value on the element at lItemIndex, creating the attribute first
    ''' when it is missing.
    ''' </summary>
    Public Sub SetElementValueByIndexAndAttribute(lElementName As String, lItemIndex As Integer, lAttributeName As String, lElementText As String)
        Dim iPos As Integer = lItemIndex
        Dim xNodeList As Xml.XmlNodeList = xmlDoc.GetElementsByTagName(lElementName)

        ' An index past the end is clamped to the last element, e.g. two matches and index 5 write
        ' to index 1. With no matches iPos becomes -1, and the guard below skips everything.
        If iPos >= xNodeList.Count Then
            iPos = xNodeList.Count - 1
        End If
        If iPos >= 0 Then
            If xmlDoc.GetElementsByTagName(lElementName).Item(iPos).Attributes(lAttributeName) Is Nothing Then
                AddAttribute(lElementName, iPos, lAttributeName)
            End If
            ' ?.Trim passes Nothing through unchanged for a null lElementText instead of throwing.
            xmlDoc.GetElementsByTagName(lElementName).Item(iPos).Attributes(lAttributeName).InnerText = lElementText?.Trim()
        End If

    End Sub
    ''' <summary>
    ''' Sets the lItemIndex-th lElementName element whose parent is named lParentElement. The count
    ''' runs over matching children in document order, not over parents; a parent without that child
    ''' is not counted. Null or empty text returns at once, so no element is created in that case.
    ''' </summary>
    Public Sub SetElementValueByParentIndex(lParentElement As String, lItemIndex As Integer, lElementName As String, lElementText As String)
        Dim lParentExist As Boolean = False
        Dim xNodeList As Xml.XmlNodeList = xmlDoc.GetElementsByTagName(lElementName)
        Dim lItemCount As Integer = 0
        If String.IsNullOrEmpty(lElementText) Then
            Return
        End If

        For Each node As Xml.XmlNode In xNodeList
            If node.ParentNode.Name = lParentElement Then
                If lItemCount = lItemIndex Then
                    lParentExist = True
                    Exit For
                Else
                    lItemCount += 1
                End If
            End If
        Next
        If Not lParentExist Then
            ' The new element goes under the parent at lItemIndex, or the last existing one before
            ' it, via AddElementByParentIndex. Because xNodeList is live, the second pass sees the
            ' addition.
            AddElementByParentIndex(lParentElement, lElementName, lItemIndex)
        End If

        ' The counter is reset so the second pass counts matches from the start again.
        lItemCount = 0
        For Each node As Xml.XmlNode In xNodeList
            If node.ParentNode.Name = lParentElement Then
                If lItemCount = lItemIndex Then
                    node.InnerText = lElementText.Trim()
                    Exit For
                Else
                    lItemCount += 1
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' XPath positions are 1-based, so the zero-based lParentIndex is shifted. For example, parent
    ''' path "/a/b", index 0 and element "c" give "/a/b[1]/c", which selects the c children of the
    ''' first b. lItemIndex then picks one of those children. If none is at that position, a new
    ''' element is appended to the parent. The parent itself must exist; otherwise
    ''' AddElementByParentNode returns Nothing and the assignment throws.
    ''' </summary>
    Public Sub SetElementValueByParentPath(lParentPath As String, lParentElement As String, lParentIndex As Integer, lItemIndex As Integer, lElementName As String, lElementText As String)
        Dim xNodeList As Xml.XmlNodeList = xmlDoc.SelectNodes(lParentPath & "[" & (lParentIndex + 1) & "]" & "/" & lElementName)
        Dim xNodeListParent As Xml.XmlNodeList = xmlDoc.SelectNodes(lParentPath)
        Dim xNodeParent As Xml.XmlNode
        Dim xNode As Xml.XmlNode = Nothing
        xNodeParent = xNodeListParent.Item(lParentIndex)
        xNode = xNodeList.Item(lItemIndex)
        If xNode Is Nothing Then
            xNode = AddElementByParentNode(xNodeParent, lElementName)
        End If
        xNode.InnerText = lElementText
    End Sub

    ''' <summary>
    ''' The element at lItemIndex must exist; the attribute is looked up by name and removed from
    ''' that element's collection.
    ''' </summary>
    Public Sub RemoveAttribute(lElementName As String, lItemIndex As Integer, lAttributeName As String)
        Dim xAttribute As Xml.XmlAttribute = xmlDoc.GetElementsByTagName(lElementName).Item(lItemIndex).Attributes(lAttributeName)
        xmlDoc.GetElementsByTagName(lElementName).Item(lItemIndex).Attributes.Remove(xAttribute)
    End Sub

    ''' <summary>
    ''' Works on the serialized text: it removes every literal xmlns="" and reparses. Any XmlNode
    ''' references held from before point into the discarded tree.
    ''' </summary>
    Public Sub RemoveEmptyAttributesXmlns()
        xmlDoc.LoadXml(xmlDoc.OuterXml.Replace("xmlns=""""", String.Empty))
    End Sub
    ''' <summary>
    ''' Strips the root's namespace by plain text replacement over the whole serialized document and
    ''' reparses, so every occurrence is removed, in element names, attribute values and text alike.
    ''' Removing the URI leaves empty xmlns="" declarations, which RemoveEmptyAttributesXmlns can
    ''' strip afterwards.
    ''' </summary>
    Public Sub RemoveNamespaces()
        If Not String.IsNullOrEmpty(xmlDoc.DocumentElement.NamespaceURI) Then
            ' Remove prefix
            If xmlDoc.DocumentElement.Prefix <> String.Empty Then
                ' The prefix is removed first, while DocumentElement still reports it; after the
                ' reparse the root has no prefix to read.
                xmlDoc.LoadXml(xmlDoc.OuterXml.Replace(String.Format("{0}:", xmlDoc.DocumentElement.Prefix), String.Empty))
            End If

            ' Remove namespace
            xmlDoc.LoadXml(xmlDoc.OuterXml.Replace(xmlDoc.DocumentElement.NamespaceURI, String.Empty))
        End If
    End Sub
    ''' <summary>
    ''' Returns the trimmed inner text of the lItemIndex-th XPath match, or String.Empty when there
    ''' is none.
    ''' </summary>
    Public Function GetElementValueByPath(lPath As String, lItemIndex As Integer) As String
        Dim result As String = String.Empty
        Dim xNodeList As Xml.XmlNodeList = xmlDoc.SelectNodes(lPath)
        Dim xNode As Xml.XmlNode = Nothing
        xNode = xNodeList.Item(lItemIndex)
        If xNode IsNot Nothing Then
            result = xNode.InnerText.Trim
        End If
        Return result
    End Function
    ''' <summary>
    ''' Uses only the first match of lPath. The path must match a node; otherwise xNode is Nothing
    ''' and reading its text throws. The value returned is the node's Value property.
    ''' </summary>
    Public Function GetElementValueByPath(lPath As String) As String
        Dim result As String = String.Empty
        Dim xNode As Xml.XmlNode = xmlDoc.SelectSingleNode(lPath)
        result = xNode.InnerText.Trim
        result = xNode.Value

        Return result
    End Function
    ''' <summary>
    ''' Selects the parent by zero-based position among lParentPath matches, then evaluates lPath
    ''' relative to that parent. Returns String.Empty if either step finds nothing.
    ''' </summary>
    Public Function GetElementValueByParentPath(lParentPath As String, lParentIndex As Integer, lPath As String) As String
        Dim result As String = String.Empty
        Dim xNodeList As Xml.XmlNodeList = xmlDoc.SelectNodes(lParentPath)
        Dim xNodeParent As Xml.XmlNode = Nothing
        Dim xNode As Xml.XmlNode = Nothing
        xNodeParent = xNodeList.Item(lParentIndex)
        If xNodeParent IsNot Nothing Then
            xNode = xNodeParent.SelectSingleNode(lPath)
            If xNode IsNot Nothing Then
                result = xNode.InnerText.Trim()
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Opens the target file itself, typically after it has been saved or closed.
    ''' </summary>
    Public Sub otvorTargetXml()
        otvorXml(targetXMLName)
    End Sub
    ''' <summary>
    ''' Does nothing if the file is missing. Otherwise it shows a notice with the path and then
    ''' opens the file with the shell's default program for its extension, which UseShellExecute
    ''' enables.
    ''' </summary>
    Private Sub otvorXml(lTargetXMLPathName As String)
        If My.Computer.FileSystem.FileExists(lTargetXMLPathName) Then
            Info.Oznam(New String() {My.Resources.Resources.Bol_vytvorený_XML_súbor & lTargetXMLPathName & "'"})
            Dim pr As New Process
            pr.StartInfo.UseShellExecute = True
            pr.StartInfo.FileName = lTargetXMLPathName
            pr.Start()
        End If
    End Sub

    ''' <summary>
    ''' Re-indents an XML file in place with the given indent and newline characters, a tab and CRLF
    ''' by default. It is Shared, so it needs no instance and works on any path.
    ''' </summary>
    Public Shared Sub FormatujXML(celaCesta As String, Optional ByVal indent As Boolean = True, Optional ByVal indentChars As String = vbTab, Optional ByVal newLineChars As String = vbCrLf)
        Dim xdoc As New Xml.XmlDocument
        ' The file is read completely before the writer below opens the same path, so overwriting
        ' it does not truncate the input first.
        xdoc.Load(celaCesta)

        Dim filename As String = celaCesta

        Dim xmlWriterSettings As New Xml.XmlWriterSettings
        xmlWriterSettings.Indent = indent
        xmlWriterSettings.IndentChars = indentChars
        xmlWriterSettings.NewLineChars = newLineChars

        Using w As Xml.XmlWriter = Xml.XmlWriter.Create(filename, xmlWriterSettings)
            xdoc.Save(w)
        End Using
    End Sub

End Class
