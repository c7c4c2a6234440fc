' Extends SpravcaRozlozeni for Snap documents with the snx extension and passes loading, saving
' and state checks to a uPanelSnap. RestoreFromXml restores panel controls and loads the document
' while LoadujemRozloenie is raised. It then refreshes the read-only state and clears
' SnapControl's Modified flag so the load does not count as an edit. SaveToXml writes the document
' only when NaozajZapis is True, but it saves control state whenever the target directory exists.
Imports ObneDor.Fw.Data
Imports DevExpress.XtraRichEdit
Imports ObneDor.Fw.Base
Imports System.IO

Public Class SpravcaRozlozeniSnap
    Inherits SpravcaRozlozeni

    Public PanelRepx As uPanelSnap
    ''' <summary>
    ''' Sets the base for this type: snx files, NerobZakladne, Snap processing, the Reporty default
    ''' path, and message strings.
    ''' </summary>
    Public Sub New(lPanel As uPanelSnap)
        MyBase.New(lPanel)
        HladanaExtension = "snx"
        NerobZakladne = True
        PanelRepx = lPanel
        TypSpracovania = eTypSpracovania.Snap
        TypDefaultCesty = ObneDor.Fw.Base.Cesty.eTypDefault.Reporty
        StrDefinicia = My.Resources.šablóna
        StrDefiniciu = My.Resources.šablónu
        StrDefinicie = My.Resources.šablóny0
    End Sub

    Public Overrides Sub MenimRozlozenie()
        PanelRepx.UkladajSnap()
    End Sub

    ''' <summary>
    ''' After a layout change, the read-only state is recomputed and Modified is cleared, the same
    ''' steps that end RestoreFromXml.
    ''' </summary>
    Public Overrides Sub ZmenilRozlozenie()
        PanelRepx.ZistiReadOnly()
        PanelRepx.SnapControl1.Modified = False
    End Sub

    Public Overrides Sub RestoreFromXml(ByVal AktualnyXmlSubor As String)
        If Not String.IsNullOrEmpty(AktualnyXmlSubor) Then
            If My.Computer.FileSystem.FileExists(AktualnyXmlSubor) Then
                Info.Cakaj(True, String.Format(My.Resources.Načítavam_0_2, StrDefiniciu, vbNewLine, AktualnyDefinicnySubor.File))
                ' LoadujemRozloenie is True only while controls and the document load.
                PanelRepx.LoadujemRozloenie = True
                PanelRepx.RestoreControls(AktualnyXmlSubor)
                PanelRepx.LoadniXLM(AktualnyXmlSubor)
                PanelRepx.LoadujemRozloenie = False

                PanelRepx.ZistiReadOnly()
                PanelRepx.SnapControl1.Modified = False
                ' For Designer-type definitions the Navrhar button is enabled only in debug mode;
                ' for every other type it is enabled.
                If AktualnyDefinicnySubor.typObjektu = eTypDefSub.Designer Then
                    If Systemove.IsDebugMode Then
                        PanelRepx.BarButtonNavrhar.Enabled = True
                    Else
                        PanelRepx.BarButtonNavrhar.Enabled = False
                    End If

                Else
                    PanelRepx.BarButtonNavrhar.Enabled = True
                End If
                Info.Cakaj(False, "Pracujem")
            End If

        End If
    End Sub

    Public Overrides Sub SaveToXml(ByVal AktualnyXmlSubor As String, NaozajZapis As Boolean)
        If Not String.IsNullOrEmpty(AktualnyXmlSubor) Then
            If My.Computer.FileSystem.GetFileInfo(AktualnyXmlSubor).Directory.Exists Then
                ' Definitions with typObjektu 3 are written only when NaozajZapis is True.
                If AktualnyDefinicnySubor.typObjektu = 3 And Not NaozajZapis Then Exit Sub
                If NaozajZapis Then
                    ' The document is saved first, then AkySuborLoad records the saved path.
                    PanelRepx.SnapControl1.SaveDocument(AktualnyXmlSubor)
                    PanelRepx.AkySuborLoad = AktualnyXmlSubor

                End If
                PanelRepx.SaveControls(AktualnyXmlSubor)
                Info.Cakaj(False, "Pracujem")
            End If
        End If
    End Sub

End Class
