' Builds and shows a diagram of a workflow definition. DajKrokZDefincie walks the definition's
' steps and fills listOkienok with node records (DiagFData) and ListConectov with edge records
' (ConnectionData). krokyNavyse is shared by all calls and holds the names of nodes already added.
' The diagram binding controller turns each record into a shape or connector, picking a template
' by its Type. Right-clicking a node opens its object read-only, or opens the attachment file for
' attachments. The close button rolls back uow before closing.
Imports System.ComponentModel
Imports DevExpress.Spreadsheet.Functions
Imports DevExpress.Utils.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraDiagram
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraPdfViewer
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraRichEdit
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Interfaces
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class FormWfsDiagram
    Inherits bXtraForm

    ''' <summary>
    ''' Follows both the approval and the rejection target of tWfsKrok and adds an edge from prvok
    ''' for each one on every call. A target of 0 ends that branch at the shared approved end node
    ''' (lSchvalene) or rejected end node (lZmietnute). A target number not found in the definition
    ''' gets a placeholder step shown as NoKrok, with no recursion. Recursion runs only when a node
    ''' name is new to krokyNavyse, which stops loops between steps.
    ''' </summary>
    Private Sub DajKrokZDefincie(ltwfs As tWfs, lSchvalene As String, lZmietnute As String, prvok As String, tWfsKrok As tWfsDefiniciaKrok)
        Dim krok As tWfsDefiniciaKrok

        If tWfsKrok.KrokPoSchvaleni <> 0 Then
            krok = ltwfs.Definicia.Kroky.FirstOrDefault(Function(x) x.Krok = tWfsKrok.KrokPoSchvaleni)
            If krok Is Nothing Then
                ' The placeholder exists only to produce a label. Its node's xpobject is Nothing,
                ' so a right-click on it only shows a message.
                krok = New tWfsDefiniciaKrok(uow)
                krok.Krok = tWfsKrok.KrokPoSchvaleni
                krok.Nazov = My.Resources.Pro_FormWfsDiagram_ChybajuciKrokPoSchvaleni

                ' The key is the display label, so Krok 5 named "Kontrola" is keyed "[5]Kontrola".
                ' Steps with the same number and name share one node.
                If Not krokyNavyse.ContainsKey(DajNazovKroku(krok)) Then
                    krokyNavyse.Add(DajNazovKroku(krok), tWfsKrok.KrokPoSchvaleni.ToString)
                    listOkienok.Add(New DiagFData With {.Cislo = krok.Krok.ToString, .ClassName = DajNazovKroku(krok), .Type = ClassType.NoKrok, .xpobject = Nothing})
                End If
            Else
                If Not krokyNavyse.ContainsKey(DajNazovKroku(krok)) Then
                    krokyNavyse.Add(DajNazovKroku(krok), tWfsKrok.KrokPoSchvaleni.ToString)
                    listOkienok.Add(New DiagFData With {.Cislo = krok.Krok.ToString, .ClassName = DajNazovKroku(krok), .Type = ClassType.Krok, .xpobject = krok})

                    ' The node is registered before the recursion, so a later step that points
                    ' back here finds the key and does not descend again.
                    DajKrokZDefincie(ltwfs, lSchvalene, lZmietnute, DajNazovKroku(krok), krok)
                End If
            End If

            ' The edge is added even when the target node already existed, so several steps can
            ' point to one node. Its endpoint strings must match a node's ClassName.
            ListConectov.Add(New ConnectionData With {.ConnectedTo = DajNazovKroku(krok), .ConnectedFrom = prvok, .Type = ConnectorClassType.SchvalovaciKonector})
        Else
            If Not krokyNavyse.ContainsKey(lSchvalene) Then
                ' End nodes are keyed by their label alone, so every finished branch meets at a
                ' single approved node.
                krokyNavyse.Add(lSchvalene, lSchvalene)
                listOkienok.Add(New DiagFData With {.ClassName = lSchvalene, .Type = ClassType.KoniecOk, .xpobject = ltwfs})
            End If

            ListConectov.Add(New ConnectionData With {.ConnectedTo = lSchvalene, .ConnectedFrom = prvok, .Type = ConnectorClassType.Schvalene})
        End If

        ' The rejection branch mirrors the approval branch, using KrokPoZamietnuti, the rejected
        ' end node and rejection connectors.
        If tWfsKrok.KrokPoZamietnuti <> 0 Then
            krok = ltwfs.Definicia.Kroky.FirstOrDefault(Function(x) x.Krok = tWfsKrok.KrokPoZamietnuti)
            If krok Is Nothing Then
                krok = New tWfsDefiniciaKrok(uow)
                krok.Krok = tWfsKrok.KrokPoZamietnuti
                krok.Nazov = My.Resources.Pro_FormWfsDiagram_NeexistujuciKrokPoZamietnuti
                If Not krokyNavyse.ContainsKey(DajNazovKroku(krok)) Then
                    krokyNavyse.Add(DajNazovKroku(krok), tWfsKrok.KrokPoZamietnuti.ToString)
                    listOkienok.Add(New DiagFData With {.Cislo = krok.Krok.ToString, .ClassName = DajNazovKroku(krok), .Type = ClassType.NoKrok, .xpobject = Nothing})
                End If
            Else
                If Not krokyNavyse.ContainsKey(DajNazovKroku(krok)) Then
                    krokyNavyse.Add(DajNazovKroku(krok), tWfsKrok.KrokPoZamietnuti.ToString)
                    listOkienok.Add(New DiagFData With {.Cislo = krok.Krok.ToString, .ClassName = DajNazovKroku(krok), .Type = ClassType.Krok, .xpobject = krok})

                    DajKrokZDefincie(ltwfs, lSchvalene, lZmietnute, DajNazovKroku(krok), krok)
                End If
            End If

            ListConectov.Add(New ConnectionData With {.ConnectedTo = DajNazovKroku(krok), .ConnectedFrom = prvok, .Type = ConnectorClassType.ZamietaciKonector})
        Else
            If Not krokyNavyse.ContainsKey(lZmietnute) Then
                krokyNavyse.Add(lZmietnute, lZmietnute)
                listOkienok.Add(New DiagFData With {.ClassName = lZmietnute, .Type = ClassType.KoniecNo, .xpobject = ltwfs})
            End If

            ListConectov.Add(New ConnectionData With {.ConnectedTo = lZmietnute, .ConnectedFrom = prvok, .Type = ConnectorClassType.Zamietnute})
        End If

    End Sub

    ''' <summary>
    ''' Adds the run order to the label. For example, PoradieKroku 2, Krok 5 and Nazov "Kontrola"
    ''' give "(2) - [5]Kontrola".
    ''' </summary>
    Private Shared Function DajNazovKrokuOrg(tWfsDefiniciaKrok As tWfsKrok) As String
        Return "(" & tWfsDefiniciaKrok.PoradieKroku.ToString & ") - [" & tWfsDefiniciaKrok.DefiniciaKrok.Krok.ToString & "]" & tWfsDefiniciaKrok.DefiniciaKrok.Nazov
    End Function
    ''' <summary>
    ''' For example, Krok 5 and Nazov "Kontrola" give "[5]Kontrola". This string is both the node
    ''' key and the connector endpoint.
    ''' </summary>
    Private Shared Function DajNazovKroku(tWfsDefiniciaKrok As tWfsDefiniciaKrok) As String
        Return "[" & tWfsDefiniciaKrok.Krok.ToString & "]" & tWfsDefiniciaKrok.Nazov
    End Function

    ''' <summary>
    ''' Maps each connector type to a template name. Both approval types use "Schvaleny" and both
    ''' rejection types use "Zamietnuty". Any type not listed leaves e.Connector unset.
    ''' </summary>
    Private Sub diagramDataBindingController1_GenerateConnector(sender As Object, e As DiagramGenerateConnectorEventArgs) Handles diagramDataBindingController1.GenerateConnector
        If CType(e.DataObject, ConnectionData).Type = ConnectorClassType.StartConector Then
            e.Connector = e.CreateConnectorFromTemplate("Startovaci")
        ElseIf CType(e.DataObject, ConnectionData).Type = ConnectorClassType.PrilohaKonektor Then
            e.Connector = e.CreateConnectorFromTemplate("Priloha")
        ElseIf CType(e.DataObject, ConnectionData).Type = ConnectorClassType.SchvalovaciKonector Then
            e.Connector = e.CreateConnectorFromTemplate("Schvaleny")
        ElseIf CType(e.DataObject, ConnectionData).Type = ConnectorClassType.ZamietaciKonector Then
            e.Connector = e.CreateConnectorFromTemplate("Zamietnuty")
        ElseIf CType(e.DataObject, ConnectionData).Type = ConnectorClassType.Schvalene Then
            e.Connector = e.CreateConnectorFromTemplate("Schvaleny")
        ElseIf CType(e.DataObject, ConnectionData).Type = ConnectorClassType.Zamietnute Then
            e.Connector = e.CreateConnectorFromTemplate("Zamietnuty")
        End If
    End Sub

    ''' <summary>
    ''' Each node type picks the template of the same name, so the diagram's templates must carry
    ''' these exact names.
    ''' </summary>
    Private Sub diagramDataBindingController1_GenerateItem(sender As Object, e As DiagramGenerateItemEventArgs) Handles diagramDataBindingController1.GenerateItem
        If CType(e.DataObject, DiagFData).Type = ClassType.Hlavny Then
            e.Item = e.CreateItemFromTemplate("Hlavny")
        ElseIf CType(e.DataObject, DiagFData).Type = ClassType.Priloha Then
            e.Item = e.CreateItemFromTemplate("Priloha")
        ElseIf CType(e.DataObject, DiagFData).Type = ClassType.KrokOk Then
            e.Item = e.CreateItemFromTemplate("KrokOk")
        ElseIf CType(e.DataObject, DiagFData).Type = ClassType.Krok Then
            e.Item = e.CreateItemFromTemplate("Krok")
        ElseIf CType(e.DataObject, DiagFData).Type = ClassType.NoKrok Then
            e.Item = e.CreateItemFromTemplate("NoKrok")
        ElseIf CType(e.DataObject, DiagFData).Type = ClassType.KoniecOk Then
            e.Item = e.CreateItemFromTemplate("KoniecOk")
        ElseIf CType(e.DataObject, DiagFData).Type = ClassType.KoniecNo Then
            e.Item = e.CreateItemFromTemplate("KoniecNo")
        End If
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        ' Discards pending changes in uow, including placeholder steps created while building the
        ' diagram.
        uow.RollbackTransaction()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Acts only on a right-click over a node bound to DiagFData. Nodes with no xpobject, such as
    ''' placeholders, are handled by the NoKrok message or ignored.
    ''' </summary>
    Private Sub diagramControl1_MouseUp(sender As Object, e As MouseEventArgs) Handles diagramControl1.MouseUp
        If e.Button = MouseButtons.Right Then
            Dim item = diagramControl1.CalcHitItem(e.Location)
            If item IsNot Nothing AndAlso item.DataContext IsNot Nothing AndAlso TypeOf item.DataContext Is DiagFData Then
                Dim data As DiagFData = CType(item.DataContext, DiagFData)
                If data.Type = ClassType.NoKrok Then
                    MessageBox.Show(String.Format(My.Resources.Pro_FormWfsDiagram_NexxistujuciKrok0, data.ClassName))
                Else
                    If data.xpobject IsNot Nothing Then
                        Dim editobj As XPObjectObneDor = data.xpobject
                        If TypeOf editobj Is tPriloha Then
                            OtvorPrilohu(CType(editobj, tPriloha).Oid)
                        Else
                            ' Opens the step or workflow object in view-only mode
                            ' (EditMod.LenPrehliadanie).
                            AplikaciaWin.MainForm.SpustEditOknoEditObj(editobj, Nothing, AplikaciaWin, Nothing, EditMod.LenPrehliadanie, Nothing, Nothing, "", Nothing, Nothing, Nothing, True)
                        End If
                    End If
                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' The first call creates the panel and a separate unit of work of the application's configured
    ''' type. Later calls reuse both. The attachment is loaded by Oid into a one-item collection,
    ''' bound to the panel, and then opened.
    ''' </summary>
    Public Sub OtvorPrilohu(lNajdenyObjekt As Guid)

        If luPanelFile Is Nothing Then
            luPanelFile = New uPanelGridFile
            uowprepriolohy = CType(Activator.CreateInstance(AplikaciaWin.AplikaciaData.SpolocneAppData.TypUow, AplikaciaWin.AplikaciaData), UnitOfWorkSun)
        End If

        Dim tc As New XPCollectionSun(uowprepriolohy, GetType(tPrilohaBase), False)
        ' Looking the attachment up in uowprepriolohy keeps it apart from the diagram's uow, which
        ' is rolled back on close.
        Dim tcp As tPrilohaBase = CType(uowprepriolohy.GetObjectByKey(GetType(tPrilohaBase), lNajdenyObjekt), tPrilohaBase)
        tc.Add(tcp)

        luPanelFile.InitAsParent(tc, Nothing, AplikaciaWin, False, False, Nothing)

        luPanelFile.op.OtvorPrilohu(False)

    End Sub


End Class

''' <summary>
''' Node record: Cislo is the step number as text, ClassName is the unique label that connectors
''' refer to, and xpobject is what a right-click opens.
''' </summary>
Public Class DiagFData
    Public Property Cislo As String
    Public Property ClassName As String
    Public Property Type As ClassType
    Public xpobject As XPObjectObneDor
End Class
''' <summary>
''' Edge record. Both endpoints hold the ClassName strings of node records.
''' </summary>
Public Class ConnectionData
    Public Property ConnectedFrom As Object
    Public Property ConnectedTo As Object
    Public Property Type As ConnectorClassType
End Class
