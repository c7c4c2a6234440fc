' Saves and restores report layouts stored in repx files for a report panel. RestoreFromXml loads
' the report, applies the saved control values, and builds the document only when there is data.
' It then sets the window title and enables or disables the designer button according to the type
' of the current definition file. SaveToXml and zmenPopisky decide, based on NaozajZapis and
' whether the file is the default one, how much of the layout gets written.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.GlobalConst
Imports System.IO

Public Class SpravcaRozlozeniRepx
    Inherits SpravcaRozlozeni
    Public PanelRepx As uPanelRpx

    Sub New(ByVal lPanel As uPanelRpx)
        MyBase.New(lPanel)
        HladanaExtension = "repx"
        ' The flag is copied from the panel when the manager is created, so later changes on the
        ' panel are not seen here.
        NerobZakladne = lPanel.NerobZakladne
        PanelRepx = lPanel
        TypSpracovania = eTypSpracovania.Report
        TypDefaultCesty = Cesty.eTypDefault.Report
    End Sub


    Public Overrides Sub RestoreFromXml(ByVal AktualnyXmlSubor As String)
        If Not String.IsNullOrEmpty(AktualnyXmlSubor) Then
            If My.Computer.FileSystem.FileExists(AktualnyXmlSubor) Then
                ' When the designer is called from outside, loading and building the report are
                ' skipped. The title and the designer button below are still updated.
                If Not PanelRepx.ReportPreview.VolamZvonkaDesigner Then
                    PanelRepx.ReportProgressInfo(True)
                    PanelRepx.ReportSun.LoadLayout(AktualnyXmlSubor)
                    PanelRepx.ReportSun.ZaktualizujParametre(PanelRepx.ReportSun)
                    PanelRepx.RestoreControls(AktualnyXmlSubor)
                    Dim naozajVykreslovat As Boolean = True
                    ' A data source that is an XPO collection with no items skips CreateDocument.
                    ' Any other kind of source is always built.
                    If TypeOf PanelRepx.ReportSun.DataSource Is DevExpress.Xpo.XPBaseCollection Then
                        If DirectCast(PanelRepx.ReportSun.DataSource, DevExpress.Xpo.XPBaseCollection).Count = 0 Then
                            naozajVykreslovat = False
                        End If
                    End If
                    If naozajVykreslovat Then
                        Try
                            PanelRepx.ReportSun.CreateDocument()
                        Catch ex As Exception
                            ' A build error is shown in the error form together with the file
                            ' name, and the progress indicator is still switched off afterwards.
                            GlobalError.ShowErrorForm(ex, oAplikaciaWin, AktualnyXmlSubor)
                        Finally

                        End Try
                    End If
                    PanelRepx.ReportProgressInfo(False)
                End If
                ' The window title uses the report's Name when DisplayName is empty.
                If String.IsNullOrEmpty(PanelRepx.ReportSun.DisplayName) Then
                    PanelRepx.ParentForm.Text = PanelRepx.ReportSun.Name
                Else
                    PanelRepx.ParentForm.Text = PanelRepx.ReportSun.DisplayName
                End If
                ' The designer for the default definition file is enabled only in debug mode. For
                ' all other types it is always enabled.
                If AktualnyDefinicnySubor.typObjektu = eTypDefSub.Prednastaveny Then
                    If Systemove.IsDebugMode Then
                        PanelRepx.BarButtonNavrhar.Enabled = True
                    Else
                        PanelRepx.BarButtonNavrhar.Enabled = False
                    End If

                Else
                    PanelRepx.BarButtonNavrhar.Enabled = True
                End If
            End If

        End If


    End Sub
    ''' <summary>
    ''' An empty name from the prompt leaves everything unchanged. Otherwise it saves with
    ''' NaozajZapis True, so the new DisplayName is written even to the default file.
    ''' </summary>
    Public Overrides Sub zmenPopisky()
        Dim nazov As String = ZadajPopiskuPreRozlozenie()
        If Not String.IsNullOrEmpty(nazov) Then
            PanelRepx.ReportSun.DisplayName = nazov
            SaveToXml(AktualnyXmlSubor, True)
            PanelRepx.ParentForm.Text = PanelRepx.ReportSun.DisplayName
        End If
    End Sub
    Public Overrides Sub SaveToXml(ByVal AktualnyXmlSubor As String, ByVal NaozajZapis As Boolean)
        If Not String.IsNullOrEmpty(AktualnyXmlSubor) Then
            If My.Computer.FileSystem.GetFileInfo(AktualnyXmlSubor).Directory.Exists Then
                ' The default file is left untouched unless the write is forced. In every other
                ' case the control values are saved, but the report layout itself is written only
                ' when NaozajZapis is True.
                If AktualnyDefinicnySubor.typObjektu = eTypDefSub.Prednastaveny And Not NaozajZapis Then

                Else
                    If NaozajZapis Then
                        PanelRepx.ReportSun.SaveLayout(AktualnyXmlSubor, True)
                    End If
                    PanelRepx.SaveControls(AktualnyXmlSubor)
                End If


            End If

        End If
    End Sub




End Class
