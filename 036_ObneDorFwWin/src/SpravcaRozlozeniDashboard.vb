' Extends SpravcaRozlozeni for dashboard layouts stored as XML files, loading them into a
' uPanelDashboard and saving them back. RestoreFromXml first writes out the previous definition
' file, then restores the panel controls. After that it loads the dashboard through either the SQL
' path or the XML path. On the SQL path, UpravXmlDS rewrites the file's ObjectDataSource entries
' so their names match the keys of the panel's ZoznamDataSource. It clones or removes nodes as
' needed, and LoadSQL then reads the rewritten file. SaveToXml writes the dashboard, building one
' from the data helpers when the viewer has none, and it saves control state whenever the target
' directory exists.
Imports ObneDor.Fw.Data
Imports System.Xml
Imports System.IO
Imports ObneDor.Fw.Base

Public Class SpravcaRozlozeniDashboard
    Inherits SpravcaRozlozeni

    Public PanelDash As uPanelDashboard
    Private Nacitavam As Boolean = False
    ''' <summary>
    ''' Sets the base for this type: XML extension, Dashboard processing, the ReportyRozlozenia
    ''' default path, and three resource strings used in messages.
    ''' </summary>
    Public Sub New(lPanel As uPanelDashboard)
        MyBase.New(lPanel)
        HladanaExtension = "XML"
        PanelDash = lPanel
        TypSpracovania = eTypSpracovania.Dashboard
        TypDefaultCesty = ObneDor.Fw.Base.Cesty.eTypDefault.ReportyRozlozenia
        StrDefinicia = My.Resources.šablóna
        StrDefiniciu = My.Resources.šablónu
        StrDefinicie = My.Resources.šablóny
    End Sub


    Public Overrides Sub RestoreFromXml(ByVal AktualnyXmlSubor As String)
        If Not String.IsNullOrEmpty(AktualnyXmlSubor) Then
            If My.Computer.FileSystem.FileExists(AktualnyXmlSubor) Then
                Info.Cakaj(True, String.Format(My.Resources.Načítavam_0_2, StrDefiniciu, vbNewLine, AktualnyDefinicnySubor.File))
                ' The previous definition is saved with NaozajZapis True before the new one loads,
                ' so its pending state is written out first.
                If Not PredoslyDefinicnySubor Is Nothing Then
                    Nacitavam = True
                    SaveToXml(PredoslyDefinicnySubor.FileAndPath, True)
                    Nacitavam = False
                End If
                PanelDash.RestoreControls(AktualnyXmlSubor)

                ' On the SQL path, the file on disk is rewritten before LoadSQL reads it.
                If PanelDash.SQLdata Then
                    UpravXmlDS(AktualnyXmlSubor)
                    PanelDash.LoadSQL(AktualnyXmlSubor)
                Else
                    PanelDash.LoadXML(AktualnyXmlSubor)
                End If

                ' For Designer-type definitions the Navrhar button is enabled only in debug mode;
                ' for every other type it is enabled.
                If AktualnyDefinicnySubor.typObjektu = eTypDefSub.Designer Then
                    If Systemove.IsDebugMode Then
                        PanelDash.BarButtonNavrhar.Enabled = True
                    Else
                        PanelDash.BarButtonNavrhar.Enabled = False
                    End If

                Else
                    PanelDash.BarButtonNavrhar.Enabled = True
                End If
                Info.Cakaj(False, "Pracujem")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Vypocet datasource pri zatvoreni aplikacie. Uprava Xml
    ''' </summary>
    ''' <param name="AktualnyXmlSubor"></param>
    ''' <remarks></remarks>

    Private Sub UpravXmlDS(AktualnyXmlSubor As String)

        ' Load XML document
        Dim xmlDoc As New XmlDocument()
        ' Loads the file, renames, adds or removes ObjectDataSource nodes so there is one per
        ' ZoznamDataSource key, then saves over the same path.
        xmlDoc.Load(AktualnyXmlSubor)

        ' Find the reference to the parent node
        Dim dsNode As XmlNode = xmlDoc.SelectSingleNode("/Dashboard/DataSources")

        ' Get the list of XML nodes
        Dim DsXMLNodes As XmlNodeList = xmlDoc.SelectNodes("/Dashboard/DataSources/ObjectDataSource")
        ' priradeneNode holds the matched XML nodes and priradeneDS the matched keys. The three
        ' passes are: exact name match, then a node name containing the key's second word, then
        ' any leftover node paired with any leftover key.
        Dim priradeneNode As New List(Of XmlNode)
        Dim priradeneDS As New List(Of String)

        PriradDSdoNode(DsXMLNodes, priradeneNode, priradeneDS, 1)
        PriradDSdoNode(DsXMLNodes, priradeneNode, priradeneDS, 2)
        PriradDSdoNode(DsXMLNodes, priradeneNode, priradeneDS, 3)

        ' Each key still unmatched gets a deep copy of the first ObjectDataSource node, named
        ' after the key and given ComponentName "ods" plus the current tick count. This needs at
        ' least one such node in the file.
        If priradeneDS.Count < PanelDash.oDashboardSQLDataHelper.ZoznamDataSource.Count Then
            For Each chyba As KeyValuePair(Of String, DashboardSQLDataSource) In PanelDash.oDashboardSQLDataHelper.ZoznamDataSource
                If Not priradeneDS.Contains(chyba.Key) Then
                    Dim node As XmlNode = xmlDoc.ImportNode(DsXMLNodes(0), True)
                    node.SelectSingleNode("Name").InnerText = chyba.Key
                    For Each atrb As XmlAttribute In node.Attributes
                        If atrb.Name = "ComponentName" Then
                            atrb.Value = "ods" & Date.Now.Ticks.ToString
                        End If
                    Next

                    dsNode.AppendChild(node)
                End If
            Next
        End If

        Dim priradeneVsetkyNode As New List(Of XmlNode)
        ' Removes every original node that no pass matched. For example, with 3 nodes and 2 keys,
        ' the third node is removed after the two matches.
        For i As Integer = DsXMLNodes.Count - 1 To 0 Step -1
            Dim nodeDS As XmlNode = DsXMLNodes(i)
            If Not priradeneNode.Contains(nodeDS) Then dsNode.RemoveChild(nodeDS)

        Next

        ' Save XML document
        xmlDoc.Save(AktualnyXmlSubor)

    End Sub

    ''' <summary>
    ''' In dictionary order, each key is paired with the first unmatched node that passes this
    ''' pass's test. The node's Name text is overwritten with the key, both lists record the pair,
    ''' and Exit For moves on to the next key.
    ''' </summary>
    Private Sub PriradDSdoNode(DsXMLNodes As XmlNodeList, priradeneNode As List(Of XmlNode), priradeneDS As List(Of String), cyklus As Integer)
        ' Returns only when both lists are Nothing.
        If IsNothing(priradeneNode) And IsNothing(priradeneDS) Then Exit Sub
        Dim nodeNameElement As XmlNode

        ' Compare each node with a sequence
        For i As Integer = 0 To PanelDash.oDashboardSQLDataHelper.ZoznamDataSource.Count - 1
            Dim DSuJson As KeyValuePair(Of String, DashboardSQLDataSource) = Enumerable.ElementAt(PanelDash.oDashboardSQLDataHelper.ZoznamDataSource, i)

            ' Compare each node element with a sequence
            For Each Name1Element As XmlNode In DsXMLNodes
                nodeNameElement = Name1Element.SelectSingleNode("Name")
                ' The name is read from a Name child element or, if there is none, from a Name
                ' attribute.
                If IsNothing(nodeNameElement) Then nodeNameElement = Name1Element.SelectSingleNode("@Name")

                Dim porovnajme As Boolean
                Select Case cyklus
                    Case 1
                        porovnajme = nodeNameElement.InnerText = DSuJson.Key
                    Case 2
                        ' Split(" ")(1) runs for every key in pass 2, e.g. "Sales Orders" tests
                        ' for "Orders", so keys are expected to contain a space.
                        porovnajme = nodeNameElement.InnerText.Contains(DSuJson.Key.Split(CChar(" "))(1))
                    Case 3
                        porovnajme = True
                End Select

                If Not priradeneNode.Contains(Name1Element) And Not priradeneDS.Contains(DSuJson.Key) Then
                    If porovnajme Then
                        nodeNameElement.InnerText = DSuJson.Key
                        priradeneNode.Add(Name1Element)
                        priradeneDS.Add(DSuJson.Key)
                        Exit For
                    End If
                End If

            Next Name1Element
        Next i

    End Sub

    Public Overrides Sub SaveToXml(ByVal AktualnyXmlSubor As String, NaozajZapis As Boolean)
        If Not String.IsNullOrEmpty(AktualnyXmlSubor) Then
            If My.Computer.FileSystem.GetFileInfo(AktualnyXmlSubor).Directory.Exists Then
                ' Definitions with typObjektu 3 are written only when NaozajZapis is True; control
                ' state is skipped for them too.
                If AktualnyDefinicnySubor.typObjektu = 3 And Not NaozajZapis Then Exit Sub
                If NaozajZapis Then
                    ' With no dashboard in the viewer, a new one is filled from the SQL or XPO
                    ' helper. Any existing file is then loaded over it, and the result is saved.
                    If PanelDash.DashboardViewer1.Dashboard Is Nothing Then
                        Dim DSDashboard As New DevExpress.DashboardCommon.Dashboard
                        If PanelDash.SQLdata Then
                            PanelDash.oDashboardSQLDataHelper.NaplnControl(DSDashboard)
                        Else
                            PanelDash.oDashboardXpoDataHelper.NaplnControl(DSDashboard)
                        End If
                        PanelDash.DashboardViewer1.Dashboard = DSDashboard
                        If My.Computer.FileSystem.FileExists(AktualnyXmlSubor) Then PanelDash.oDashboardHelper.LoadFromXml(PanelDash.DashboardViewer1, AktualnyXmlSubor)
                        PanelDash.oDashboardHelper.SaveToXml(PanelDash.DashboardViewer1, AktualnyXmlSubor)
                    Else
                        PanelDash.oDashboardHelper.SaveToXml(PanelDash.DashboardViewer1, AktualnyXmlSubor)
                    End If


                    PanelDash.AkySuborLoad = AktualnyXmlSubor
                    ' The companion data-source file name comes from the layout path; only the
                    ' non-SQL path writes data sources to it.
                    Dim LdsFileName As String = SpravcaRozlozeni.GetLDS_FileName(AktualnyXmlSubor)

                    If PanelDash.SQLdata Then
                        'SQL tu nepracujeme
                    Else
                        PanelDash.oDashboardXpoDataHelper.UlozDataSource(LdsFileName)
                    End If

                End If
                ' Control state is saved even when NaozajZapis is False.
                PanelDash.SaveControls(AktualnyXmlSubor)
                Info.Cakaj(False, "Pracujem")
            End If
        End If
    End Sub


End Class
