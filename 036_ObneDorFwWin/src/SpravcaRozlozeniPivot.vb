' Saves and restores the layout of a pivot panel in XML files. RestoreFromXml loads the grid
' layout and the panel's own controls from the given file. It then loads the layout control from a
' companion file, built by DajXmlFileName with a "_Lay" suffix. SaveToXml writes the same three
' pieces, so a saved file can later be restored by RestoreFromXml.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.GlobalConst
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraPivotGrid.Data


Public Class SpravcaRozlozeniPivot
    Inherits SpravcaRozlozeni
    Public PanelPivot As uPanelPivot
    Sub New(ByVal lPanel As uPanelPivot)
        MyBase.New(lPanel)
        HladanaExtension = "xml"
        PanelPivot = lPanel
        TypSpracovania = eTypSpracovania.Pivot
        TypDefaultCesty = Cesty.eTypDefault.Pivot
    End Sub
    ''' <summary>
    ''' Puts the postfix in front of the extension and keeps the directory. For example,
    ''' "C:\d\a.xml" with "_Lay" gives "C:\d\a_Lay.xml".
    ''' </summary>
    Private Function DajXmlFileName(ByVal fname As String, ByVal postfix As String) As String
        Dim f As New FileInfo(fname)
        Return Retazce.AddBs(f.DirectoryName) & f.Name.Replace(f.Extension, "") & postfix & f.Extension
    End Function

    ''' <summary>
    ''' Does nothing when the name is empty or the file does not exist. ZapniParam runs before the
    ''' grid layout is loaded.
    ''' </summary>
    Public Overrides Sub RestoreFromXml(ByVal AktualnyXmlSubor As String)
        If Not String.IsNullOrEmpty(AktualnyXmlSubor) Then
            If My.Computer.FileSystem.FileExists(AktualnyXmlSubor) Then
                PanelPivot.ZapniParam()
                ' BI panels load the layout with default options and then adjust their columns
                ' with UpravBiStlpce. Other panels load the full layout.
                If PanelPivot.BI Then
                    Dim p As New PivotGridOptionsLayout
                    PanelPivot.BPivotGrid.RestoreLayoutFromXml(AktualnyXmlSubor)
                    PanelPivot.UpravBiStlpce()
                Else
                    PanelPivot.BPivotGrid.RestoreLayoutFromXml(AktualnyXmlSubor, DevExpress.Utils.OptionsLayoutBase.FullLayout)
                End If
                PanelPivot.RestoreControls(AktualnyXmlSubor)
                ' The companion layout file is optional. When it is missing, the layout control
                ' keeps its current arrangement.
                Dim layName As String = DajXmlFileName(AktualnyXmlSubor, "_Lay")
                If File.Exists(layName) Then
                    PanelPivot.BLayoutControl1.RestoreLayoutFromXml(layName)
                End If
            End If

        End If


    End Sub

    ''' <summary>
    ''' Writes only when the target directory exists and the grid has not been disposed. The grid is
    ''' always saved with the full layout, even for BI panels.
    ''' </summary>
    Public Overrides Sub SaveToXml(ByVal AktualnyXmlSubor As String, ByVal NaozajZapis As Boolean)

        If Not String.IsNullOrEmpty(AktualnyXmlSubor) Then
            If My.Computer.FileSystem.GetFileInfo(AktualnyXmlSubor).Directory.Exists And Not PanelPivot.BPivotGrid.IsDisposed Then
                PanelPivot.BPivotGrid.SaveLayoutToXml(AktualnyXmlSubor, OptionsLayoutBase.FullLayout)
                PanelPivot.SaveControls(AktualnyXmlSubor)
                PanelPivot.BLayoutControl1.SaveLayoutToXml(DajXmlFileName(AktualnyXmlSubor, "_Lay"))
            End If

        End If
    End Sub

End Class
