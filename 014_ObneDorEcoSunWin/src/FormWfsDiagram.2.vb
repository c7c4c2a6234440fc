' Builds the node and connector lists for a diagram of an approval workflow, either from a
' workflow definition or from a running workflow instance, and binds them to
' diagramDataBindingController1. Nodes and connectors live in form-level lists and are linked only
' by name: each connector names its ends by the ClassName strings that DajNazovKroku or
' DajNazovKrokuOrg produce, so those strings must match the node names exactly. Both display
' methods first open a new UnitOfWorkEcoSun in uow. Both assign DataSource and ConnectorsSource
' only after the lists are complete.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports System.Windows.Forms
Imports DevExpress.XtraRichEdit.API.Native
Imports System.Collections.Generic
Imports DevExpress.XtraPrinting
Imports ObneDor.Fw.Data


Partial Public Class FormWfsDiagram
    Inherits ObneDor.Fw.Win.bXtraForm

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Chains to the basic constructor so InitializeComponent runs first, then takes the form mode
    ''' from the supplied grid parameters.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        Me.New(lAplikaciaWin)
        Me.GridFormParam = lGridFormParametre
        Me.RezimFormu = GridFormParam.RezimFormu
    End Sub


    ''' <summary>
    ''' Diagram connectors; each one names its ends by node ClassName rather than by object
    ''' reference.
    ''' </summary>
    Dim ListConectov As New List(Of ConnectionData)
    ''' <summary>
    ''' Diagram nodes; ClassName doubles as the key that connectors refer to.
    ''' </summary>
    Dim listOkienok As New List(Of DiagFData)
    ''' <summary>
    ''' Names of nodes already placed outside the normal step loop, keyed by node name, so the same
    ''' end node is not added twice.
    ''' </summary>
    Dim krokyNavyse As New Dictionary(Of String, String)

    Private Sub GridHS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Me.DesignMode Then Exit Sub
    End Sub


    ''' <summary>
    ''' Draws a workflow definition: both end nodes and the main node first, then one node per step
    ''' in ascending step number, with one approval and one rejection connector leaving every step.
    ''' The form-level lists are appended to and are not cleared here.
    ''' </summary>
    Friend Sub ZobrazDefinicieKrokov(ltwfs As tWfsDefinicia)

        uow = New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim schvalne As String = String.Format(My.Resources.Pro_FormWfsDiagram_Schvalne0, ltwfs.Nazov)
        listOkienok.Add(New DiagFData With {.ClassName = schvalne, .Type = ClassType.KoniecOk, .xpobject = ltwfs})
        Dim zamietnute As String = String.Format(My.Resources.Pro_FormWfsDiagram_Zamietnute0, ltwfs.Nazov)
        listOkienok.Add(New DiagFData With {.ClassName = zamietnute, .Type = ClassType.KoniecNo, .xpobject = ltwfs})
        Dim schvalovanie As String = ltwfs.Nazov
        ' An empty definition name falls back to a resource text, so the main node and the start
        ' connector still have a usable key.
        If String.IsNullOrEmpty(schvalovanie) Then
            schvalovanie = My.Resources.Pro_FormWfsDiagram_DefiniciaSchvalovaciehoProcesu
        End If
        listOkienok.Add(New DiagFData With {.ClassName = schvalovanie, .Type = ClassType.Hlavny, .xpobject = ltwfs})
        Dim lastKey As String = String.Empty
        Dim pocitadlo As Integer = 0
        For Each Krok As tWfsDefiniciaKrok In ltwfs.Kroky.OrderBy(Function(x) x.Krok)
            pocitadlo += 1
            lastKey = DajNazovKroku(Krok)
            listOkienok.Add(New DiagFData With {.Cislo = Krok.Krok.ToString, .ClassName = lastKey, .Type = ClassType.Krok, .xpobject = Krok})

            ' Only the lowest-numbered step is joined to the main node.
            If pocitadlo = 1 Then
                ListConectov.Add(New ConnectionData With {.ConnectedTo = lastKey, .ConnectedFrom = schvalovanie, .Type = ConnectorClassType.StartConector})
            End If
            ' Zero means there is no follow-up step, so approval leads straight to the approved
            ' end node; e.g. step 2 with KrokPoSchvaleni = 5 links to step 5, while 0 links to the
            ' approved end.
            If Krok.KrokPoSchvaleni <> 0 Then
                Dim krokpo As tWfsDefiniciaKrok =
                    (From i As tWfsDefiniciaKrok In ltwfs.Kroky Where i.Krok = Krok.KrokPoSchvaleni).FirstOrDefault
                ' A number that matches no existing step gets a placeholder step object in uow,
                ' shown as a NoKrok node with no backing object, so the connector still has a
                ' target.
                If krokpo Is Nothing Then
                    krokpo = New tWfsDefiniciaKrok(uow)
                    krokpo.Krok = Krok.KrokPoSchvaleni
                    krokpo.Nazov = My.Resources.Pro_FormWfsDiagram_NeexistujuciKrokPoSchvaleni
                    listOkienok.Add(New DiagFData With {.Cislo = krokpo.Krok.ToString, .ClassName = DajNazovKroku(krokpo), .Type = ClassType.NoKrok, .xpobject = Nothing})
                End If
                ListConectov.Add(New ConnectionData With {.ConnectedTo = DajNazovKroku(krokpo), .ConnectedFrom = lastKey, .Type = ConnectorClassType.SchvalovaciKonector})
            Else
                ListConectov.Add(New ConnectionData With {.ConnectedTo = schvalne, .ConnectedFrom = lastKey, .Type = ConnectorClassType.Schvalene})
            End If
            ' Rejection routing mirrors approval, falling back to the rejected end node when the
            ' number is zero.
            If Krok.KrokPoZamietnuti <> 0 Then
                Dim krokpo As tWfsDefiniciaKrok =
                    (From i As tWfsDefiniciaKrok In ltwfs.Kroky Where i.Krok = Krok.KrokPoZamietnuti).FirstOrDefault
                If krokpo Is Nothing Then
                    krokpo = New tWfsDefiniciaKrok(uow)
                    krokpo.Krok = Krok.KrokPoZamietnuti
                    krokpo.Nazov = My.Resources.Pro_FormWfsDiagram_NeexistujuciKrokPoZamietnuti
                    listOkienok.Add(New DiagFData With {.Cislo = krokpo.Krok.ToString, .ClassName = DajNazovKroku(krokpo), .Type = ClassType.NoKrok, .xpobject = Nothing})
                End If
                ListConectov.Add(New ConnectionData With {.ConnectedTo = DajNazovKroku(krokpo), .ConnectedFrom = lastKey, .Type = ConnectorClassType.ZamietaciKonector})
            Else
                ListConectov.Add(New ConnectionData With {.ConnectedTo = zamietnute, .ConnectedFrom = lastKey, .Type = ConnectorClassType.Zamietnute})
            End If
        Next
        ' Binding happens only after both lists are filled.
        diagramDataBindingController1.DataSource = listOkienok
        diagramDataBindingController1.ConnectorsSource = ListConectov
    End Sub

    ''' <summary>
    ''' Draws a running workflow instance: the main node, its attachments, and then either the first
    ''' definition step when no steps are recorded yet or the recorded steps with their transitions.
    ''' End nodes appear only once the workflow's state has reached them.
    ''' </summary>
    Friend Sub ZobrazWfsKrokov(ltwfs As tWfs)
        uow = New UnitOfWorkEcoSun(Me.AplikaciaData)

        Dim schvalne As String = String.Format(My.Resources.Pro_FormWfsDiagram_Schvalne0, ltwfs.Popis)
        Dim zamietnute As String = String.Format(My.Resources.Pro_FormWfsDiagram_Zamietnute0, ltwfs.Popis)
        Dim schvalovanie As String = ltwfs.Popis
        If String.IsNullOrEmpty(schvalovanie) Then
            schvalovanie = My.Resources.Pro_FormWfsDiagram_SchvalovaciProces
        End If
        listOkienok.Add(New DiagFData With {.ClassName = schvalovanie, .Type = ClassType.Hlavny, .xpobject = ltwfs})

        '' Prilohy
        Dim lastKey As String = String.Empty
        Dim pocitadlo As Integer = 0
        Dim priloha As String
        Dim i As Integer = 0

        ' Attachment names carry a 1-based counter prefix, so two files with the same name still
        ' give distinct keys, e.g. "1.a.pdf" and "2.a.pdf"; each attachment points at the main
        ' node.
        For Each prilo As Fw.Data.tPrilohaBase In ltwfs.Prilohy
            i += 1
            priloha = String.Format("{0}.{1}", i, prilo.NazovSuboru)
            listOkienok.Add(New DiagFData With {.ClassName = priloha, .Type = ClassType.Priloha, .xpobject = prilo})
            ListConectov.Add(New ConnectionData With {.ConnectedTo = schvalovanie, .ConnectedFrom = priloha, .Type = ConnectorClassType.PrilohaKonektor})
        Next

        '' Kroky 
        If ltwfs.Kroky.Count = 0 Then
            ' With no recorded steps, the lowest-numbered definition step is shown as the start.
            ' First throws if the definition has no steps. Without a definition, only the main
            ' node and the attachments are drawn.
            If ltwfs.Definicia IsNot Nothing Then
                Dim krok As tWfsDefiniciaKrok = (From x In ltwfs.Definicia.Kroky Order By x.Krok).First
                lastKey = DajNazovKroku(krok)
                listOkienok.Add(New DiagFData With {.Cislo = krok.Krok.ToString, .ClassName = lastKey, .Type = ClassType.Krok, .xpobject = krok})
                ' Dictionary.Add throws if this step name is already a key in krokyNavyse.
                krokyNavyse.Add(lastKey, krok.KrokPoSchvaleni.ToString)
                ListConectov.Add(New ConnectionData With {.ConnectedTo = lastKey, .ConnectedFrom = schvalovanie, .Type = ConnectorClassType.StartConector})
                DajKrokZDefincie(ltwfs, schvalne, zamietnute, lastKey, krok)
            End If
        Else
            ' Steps are ordered by the number of their definition step, so lastKey ends up as the
            ' highest-numbered one; e.g. steps 1, 3 and 2 are visited as 1, 2, 3.
            For Each Krok As tWfsKrok In ltwfs.Kroky.OrderBy(Function(x) x.DefiniciaKrok.Krok)
                pocitadlo += 1
                lastKey = DajNazovKrokuOrg(Krok)
                listOkienok.Add(New DiagFData With {.Cislo = Krok.DefiniciaKrok.Krok.ToString, .ClassName = lastKey, .Type = ClassType.KrokOk, .xpobject = Krok})
                If pocitadlo = 1 Then
                    ListConectov.Add(New ConnectionData With {.ConnectedTo = lastKey, .ConnectedFrom = schvalovanie, .Type = ConnectorClassType.StartConector})
                End If

                ' The arrow from the previous step is typed by that step's outcome. A predecessor
                ' in any other state gets no arrow.
                If Not (Krok.ZKroku Is Nothing) Then
                    If Krok.ZKroku.Stav = eWfsStav.Schválené Then
                        ListConectov.Add(New ConnectionData With {.ConnectedTo = lastKey, .ConnectedFrom = DajNazovKrokuOrg(Krok.ZKroku), .Type = ConnectorClassType.SchvalovaciKonector})
                    ElseIf Krok.ZKroku.Stav = eWfsStav.Zamietnuté Then
                        ListConectov.Add(New ConnectionData With {.ConnectedTo = lastKey, .ConnectedFrom = DajNazovKrokuOrg(Krok.ZKroku), .Type = ConnectorClassType.ZamietaciKonector})
                    End If
                End If

                ' The null-conditional call yields Nothing when there is no current step, and If
                ' treats that as false. Only the current step continues with its planned path from
                ' the definition.
                If ltwfs.AktualnyKrok?.Equals(Krok) Then
                    DajKrokZDefincie(ltwfs, schvalne, zamietnute, lastKey, Krok.DefiniciaKrok)
                End If
            Next
            ' A finished workflow ends at the last step in order. The ContainsKey check stops the
            ' end node from being added again if its name is already a key in krokyNavyse.
            If ltwfs.Stav = eWfsStav.Schválené Then
                If Not krokyNavyse.ContainsKey(schvalne) Then
                    krokyNavyse.Add(schvalne, schvalne)
                    listOkienok.Add(New DiagFData With {.ClassName = schvalne, .Type = ClassType.KoniecOk, .xpobject = ltwfs})
                End If
                ListConectov.Add(New ConnectionData With {.ConnectedTo = schvalne, .ConnectedFrom = lastKey, .Type = ConnectorClassType.Schvalene})
            ElseIf ltwfs.Stav = eWfsStav.Zamietnuté Then
                If Not krokyNavyse.ContainsKey(zamietnute) Then
                    krokyNavyse.Add(zamietnute, zamietnute)
                    listOkienok.Add(New DiagFData With {.ClassName = zamietnute, .Type = ClassType.KoniecNo, .xpobject = ltwfs})
                End If
                ListConectov.Add(New ConnectionData With {.ConnectedTo = zamietnute, .ConnectedFrom = lastKey, .Type = ConnectorClassType.Zamietnute})
            End If
        End If
        ' The lists are bound only after all steps and end nodes have been added.
        diagramDataBindingController1.DataSource = listOkienok
        diagramDataBindingController1.ConnectorsSource = ListConectov
    End Sub
End Class
