' Builds a shipment XML export from scanned piece-work tickets grouped by production order, and
' reads print settings from the form's editors. GenerujRallevikXml checks the parameters and loads
' the ticket rows. It maps each row into the nested serialization classes at the end of the file,
' serializes them to UTF-8 and inserts comment blocks as plain text. It then writes the file to a
' temporary folder and copies it into the folder chosen in BButtonEditXmlPriecinok. The temporary
' path is kept in vyexportovaneXml, so the drag label can only offer a file after an export has
' run.
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports System.Linq.Expressions
Imports System.Runtime.CompilerServices
Imports System.IO.Compression
Imports System.Xml.Serialization
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakMzdovyListok
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Returns True first when nothing is checked in the production-order combo, in which case
    ''' every order is loaded. The Oid and Cislo lists are filled from the same pairs, so index i in
    ''' one list matches index i in the other.
    ''' </summary>
    Private Function DajNastaveniaTlaceZvoleneVpOid() As (Boolean, List(Of Guid), List(Of Long))

        Dim params As (Boolean, List(Of (Guid, Long))) = If(BCheckedComboBoxEditVP.GetCheckedValues(True, False, False) Is Nothing,
                (True,
                    (From s In New XPQuery(Of tVyrobnyPrikaz)(Uow)
                     Select (s.Oid, s.Cislo)).ToList),
                (False,
                    (From s In New XPQuery(Of tVyrobnyPrikaz)(Uow)
                     Where BCheckedComboBoxEditVP.GetCheckedValues(True, False, False).Cast(Of Guid).Contains(s.Oid)
                     Select (s.Oid, s.Cislo)).ToList()
                )
            )

        ' The function's return type declares no element names, so callers see only Item1 to
        ' Item3, not these labels.
        Return (VsetkyVP:=params.Item1, ZvoleneVP:=(From x In params.Item2 Select x.Item1).ToList(), ZvoleneCisloVP:=(From x In params.Item2 Select x.Item2).ToList())
    End Function
    Private Function DajNastaveniaTlaceDatumOd() As Date
        Return BDateEditOd.DateTime
    End Function
    Private Function DajNastaveniaTlaceDatumDo() As Date
        Return BDateEditDo.DateTime
    End Function


    Private Class NastaveniaTlaceMzdovyListok
        Public Property Pracovnik As List(Of Guid)
    End Class

    ''' <summary>
    ''' Opens the folder picker at the current text, or at the Desktop when the text is empty.
    ''' Cancelling leaves the text unchanged. The chosen folder is where GenerujRallevikXml copies
    ''' the finished file.
    ''' </summary>
    Private Sub BButtonEditXmlPriecinok_ButtonClick(sender As Object, e As EventArgs) Handles BButtonEditXmlPriecinok.ButtonClick
        Dim dialog As New System.Windows.Forms.FolderBrowserDialog()
        dialog.RootFolder = Environment.SpecialFolder.MyComputer
        dialog.ShowNewFolderButton = True
        dialog.Description = "Adresár pre export"
        If BButtonEditXmlPriecinok.Text.IsEmpty Then
            dialog.SelectedPath = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Else
            dialog.SelectedPath = BButtonEditXmlPriecinok.Text
        End If
        If dialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            BButtonEditXmlPriecinok.Text = dialog.SelectedPath
        End If
    End Sub


    ''' <summary>
    ''' A left-button drag offers the last exported temporary file. Before any export,
    ''' vyexportovaneXml is empty and the drag is refused.
    ''' </summary>
    Private Sub BLabelDragXml_MouseDown(sender As Object, e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            If vyexportovaneXml.IsEmpty() Then
                Info.Zakaz("Žiadny súbor na export")
                Return
            End If

            Dim filesArr As New List(Of String) From {
                vyexportovaneXml
            }
            ' FileDrop expects an array of full paths. With the Copy effect the temporary file
            ' stays in place, so it can be dragged again.
            Dim DataObj As New DataObject(DataFormats.FileDrop, filesArr.ToArray)
            Me.DoDragDrop(DataObj, DragDropEffects.Copy)
        End If
    End Sub

    Private Sub btnGenerovatXml_Click(sender As Object, e As EventArgs) Handles btnGenerovatXml.Click
        GenerujRallevikXml()
    End Sub

    Private Sub GenerujRallevikXml()
        ' Clears the button's old result icon. Failures set the deny icon and a successful copy
        ' sets the grant icon. Declining the overwrite prompt leaves the button with no icon.
        btnGenerovatXml.SetImageNone()

        Dim cisloDodavatela As String = BTextEditXmlCisloDodavatela.Text
        Dim cisloZasielky As String = BTextEditCisloZasielky.Text
        Dim cisloVyrobku As String = BTextEditXmlCisloVyrobku.Text
        Dim validaciaParametrov As (VsetkoVporiadku As Boolean, Message As String) = Validacia()

        If Not validaciaParametrov.VsetkoVporiadku Then
            Info.Zakaz("Kontrola parametrov neprešla: " & validaciaParametrov.Message)
            btnGenerovatXml.SetImageDeny()
            Return
        End If

        AplikaciaWin.WaitKolieskoAKratkyTextStart("Export XML", "Hľadanie úkolových lístkov...", FindForm)
        ' Only the Data of the first report object is used. If the collection is empty, ?. yields
        ' Nothing, which the next check rejects.
        Dim skenovaneUkolovyListky As List(Of tMzdovyListokReportSkenovanePoVP.tMzdovyListokReportSkenovanePoVPData) = PripravKolekciuNaTlac_MzdoveListkySkenovaneVRealomCase_PoVP(True).Cast(Of tMzdovyListokReportSkenovanePoVP)().FirstOrDefault()?.Data
        AplikaciaWin.WaitKolieskoAKratkyTextEnd()
        If skenovaneUkolovyListky Is Nothing OrElse skenovaneUkolovyListky.Count = 0 Then
            Info.Zakaz("Žiadne dáta na export")
            btnGenerovatXml.SetImageDeny()
            Return
        End If

        Dim xmlModel = New RallevikXmlModel() With {
            .Dokument = New IdocXml() With {
                .Informacie = New EdiDc40Xml() With {
                    .CisloDodavatela = cisloDodavatela
                },
                .Polozky = New E1edt20Xml() With {
                    .CisloZasielky = cisloZasielky,
                    .ZoznamPoloziek = New List(Of E1edt37Xml)
                }
            }
        }

        AplikaciaWin.WaitKolieskoAKratkyTextStart("Export XML", "Spracovanie úkolových lístkov...", FindForm)

        ' Closes the wait indicator before showing a message. The loop then keeps going, and the
        ' affected item is still exported, just without CHARG.
        Dim ExportInfo As Action(Of String) = Sub(text)
                                              AplikaciaWin.WaitKolieskoAKratkyTextEnd()
                                              Info.Oznam(text)
                                          End Sub

        ' Sorts by box number, then by the full serial number. Both keys are strings, so "10"
        ' sorts before "9".
        For Each ukolovyListok In skenovaneUkolovyListky.OrderBy(Function(x) x.UkolListCisloBoxu).ThenBy(Function(x) x.UkolListSerioveCisNeorezane)
            Dim pol As New E1edt37Xml() With {
                .CisloBoxu = ukolovyListok.UkolListCisloBoxu,
                .CisloVyrobku = cisloVyrobku,
                .SerioveCislo = New E1edt43Xml() With {
                    .SerioveCisloKomplet = ukolovyListok.UkolListSerioveCisNeorezane,
                    .CisloVyrobku = cisloVyrobku
                }
            }

            ' The middle token between the first and last space becomes CHARG. For example, in "AB
            ' 1234 X" the first space is at 2 and the last at 7, so Substring(3, 4) gives "1234".
            Dim cisloStr As String = ukolovyListok.UkolListSerioveCisNeorezane
            Dim prvaMedzera As Integer = cisloStr.IndexOf(" ")
            Dim poslednaMedzera As Integer = cisloStr.LastIndexOf(" ")

            If prvaMedzera = -1 Then
                ExportInfo($"Export časti sériového čísla - chyba - chýba prvá medzera (Úkolový lístok so sériovým číslom: {cisloStr})")
            ElseIf poslednaMedzera = -1 Then
                ExportInfo($"Export časti sériového čísla - chyba - chýba posledná medzera (Úkolový lístok so sériovým číslom: {cisloStr})")
            ElseIf poslednaMedzera <= prvaMedzera Then
                ExportInfo($"Export časti sériového čísla - chyba - len jedna medzera alebo zlý formát (Úkolový lístok so sériovým číslom: {cisloStr})")
            ElseIf poslednaMedzera - prvaMedzera <= 1 Then
                ExportInfo($"Export časti sériového čísla - chyba - medzi medzerami nie je žiadny text (Úkolový lístok so sériovým číslom: {cisloStr})")
            Else
                Dim textMedzi As String = cisloStr.Substring(prvaMedzera + 1, poslednaMedzera - prvaMedzera - 1)
                pol.SerioveCislo.DruheCisloZoSeriovehoCisla = textMedzi
            End If
            ' Every item is added, even after a format error. A Nothing CHARG value is simply left
            ' out by XmlSerializer.
            xmlModel.Dokument.Polozky.ZoznamPoloziek.Add(pol)
        Next

        AplikaciaWin.WaitKolieskoAKratkyTextEnd()

        Dim tempFilename As String = $"{cisloZasielky}.xml"
        Dim tempFilepath As String = IO.Path.Combine(ADE.Cesty.TempNewGuid, tempFilename)
        ' The path is stored and shown on the label before the file is written, so the drag source
        ' points at the file of this run.
        vyexportovaneXml = tempFilepath
        BLabelDragXml.Text = tempFilename

        AplikaciaWin.WaitKolieskoAKratkyTextStart("Export XML", "Vypĺňanie tagov v XML súbore...", FindForm)
        ' UTF8Encoding(False) writes no byte order mark into the memory stream. The stream is
        ' decoded to a string so the text edits below can be made.
        Dim settings As New Xml.XmlWriterSettings With {
            .Encoding = New System.Text.UTF8Encoding(False),
            .Indent = True
        }
        Dim serializer As New Xml.Serialization.XmlSerializer(GetType(RallevikXmlModel))
        Dim xmlString As String
        Using ms As New IO.MemoryStream()
            Using writer As Xml.XmlWriter = Xml.XmlWriter.Create(ms, settings)
                serializer.Serialize(writer, xmlModel)
            End Using

            xmlString = System.Text.Encoding.UTF8.GetString(ms.ToArray())
        End Using

        ' Works on the exact opening tag the serializer emits and puts two XML comments right
        ' after it. The model holds one E1EDT20, so there is one match.
        xmlString = xmlString.Replace("<E1EDT20>", "<E1EDT20>" & vbCrLf &
            "            <!--  here the script fills in the shipment number  -->" & vbCrLf &
            "            <!--  here the script fills in the container data  -->")
        ' Indents the closing IDOC tag and adds a commented-out packing-hierarchy sample before
        ' it. Because it sits inside a comment, it does not change the document structure.
        xmlString = xmlString.Replace("</IDOC>", "    </IDOC>" & vbCrLf &
            "            <!--  JALVALIX specific node for packing hierarchy, if needed" & vbCrLf &
            "            <JALVALIX><PACKING><NAME>CARTON456</NAME><PACKING><NAME isStorageUnit=""true"">#StorageUnit#</NAME><PACKING><NAME>#ContainerBox#</NAME></PACKING>" & vbCrLf &
            "                    </PACKING>" & vbCrLf &
            "                </PACKING>" & vbCrLf &
            "            </JALVALIX> -->")

        ' Encoding.UTF8 writes its preamble here, so the saved file starts with a UTF-8 byte order
        ' mark.
        IO.File.WriteAllText(tempFilepath, xmlString, System.Text.Encoding.UTF8)
        AplikaciaWin.WaitKolieskoAKratkyTextEnd()

        Dim vystupnyAdresar As String = BButtonEditXmlPriecinok.Text
        Dim vystupnyFile As String = IO.Path.Combine(vystupnyAdresar, tempFilename)
        ' File.Copy without overwrite fails on an existing target, so the old file is deleted
        ' first. Declining returns with the temporary file still available for dragging.
        If IO.File.Exists(vystupnyFile) Then
            If Info.Yn("Súbor s rovnakým názvom už existuje, prepísať?") Then
                IO.File.Delete(vystupnyFile)
            Else
                Return
            End If
        End If
        Threading.Thread.Sleep(100)
        IO.File.Copy(tempFilepath, vystupnyFile)
        btnGenerovatXml.SetImageGrant()
    End Sub

    ''' <summary>
    ''' Both overloads call Uow.DajUowRok with the same fixed arguments. The AppRok version passes
    ''' only its Rok.
    ''' </summary>
    Private ReadOnly Property UowRok(rok As Integer) As UnitOfWorkEcoSun
        Get
            Return Uow.DajUowRok(rok, False, "1")
        End Get
    End Property

    Private ReadOnly Property UowRok(rok As AppRok) As UnitOfWorkEcoSun
        Get
            Return Uow.DajUowRok(rok.Rok, False, "1")
        End Get
    End Property

#Region "Serialization classes"

    ''' <summary>
    ''' The XML names come from the attributes, not the property names. Lists marked with XmlElement
    ''' are written as repeated E1EDT37 elements with no wrapper element.
    ''' </summary>
    <XmlRoot("SHPMNT05")>
    Public Class RallevikXmlModel
        <XmlElement("IDOC")>
        Public Property Dokument As IdocXml
    End Class

    Public Class IdocXml
        <XmlElement("EDI_DC40")>
        Public Property Informacie As EdiDc40Xml

        <XmlElement("E1EDT20")>
        Public Property Polozky As E1edt20Xml
    End Class

    Public Class EdiDc40Xml
        <XmlElement("SNDPRN")>
        Public Property CisloDodavatela As String
    End Class

    Public Class E1edt20Xml
        <XmlElement("EXTI1")>
        Public Property CisloZasielky As String

        <XmlElement("E1EDT37")>
        Public Property ZoznamPoloziek As List(Of E1edt37Xml)
    End Class

    ''' <summary>
    ''' EXIDV appears at two levels: here it holds the box number, and inside E1EDT43 it holds the
    ''' full serial number.
    ''' </summary>
    Public Class E1edt37Xml
        <XmlElement("EXIDV")>
        Public Property CisloBoxu As String
        <XmlElement("VHILM_KU")>
        Public Property CisloVyrobku As String
        <XmlElement("E1EDT43")>
        Public Property SerioveCislo As E1edt43Xml
    End Class

    ''' <summary>
    ''' MATNR repeats the product number that is also written as VHILM_KU in the parent item.
    ''' </summary>
    Public Class E1edt43Xml
        <XmlElement("EXIDV")>
        Public Property SerioveCisloKomplet As String
        <XmlElement("MATNR")>
        Public Property CisloVyrobku As String
        <XmlElement("CHARG")>
        Public Property DruheCisloZoSeriovehoCisla As String
    End Class

#End Region

End Class
End Namespace
