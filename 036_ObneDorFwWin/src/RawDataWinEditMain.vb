' Opens raw-data editors for a table, either a grid or a vertical editor, or shows a warning when
' neither is permitted. The constructor used decides the grid's source: one stores a SQL command,
' the other an Oid and class info. The grid opens in debug mode or whenever a SQL command is set,
' while the vertical editor needs debug mode.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.Fw.Base

Public Class RawDataWinEditMain
    Dim oAplikaciawin As AplikaciaWin
    Dim tablename As String
    Dim Oid As String
    Dim SqlCommand As String
    Dim ClassInfo As XPClassInfo
    ''' <summary>
    ''' Oid and ClassInfo stay Nothing here, so the grid is built from the SQL command.
    ''' </summary>
    Sub New(ByVal lAplikaciawin As AplikaciaWin, ByVal lsqlCommand As String, ByVal ltablename As String, ByVal lnic As Boolean)

        oAplikaciawin = lAplikaciawin
        tablename = ltablename
        SqlCommand = lsqlCommand

    End Sub

    Public Sub New(lAplikaciawin As AplikaciaWin, ltablename As String, lOid As String, xPClassInfo As XPClassInfo)
        oAplikaciawin = lAplikaciawin
        tablename = ltablename
        Me.Oid = lOid
        Me.ClassInfo = xPClassInfo
    End Sub

    Public Sub ShowGridEditor(dialog As Boolean)

        If Systemove.IsDebugMode Or Not ExtensionsString.IsEmpty(SqlCommand) Then
            Dim rdwe As RawDataGridEditor
            ' An empty command means the Oid constructor was used, so the grid opens on the table
            ' and Oid.
            If ExtensionsString.IsEmpty(SqlCommand) Then
                rdwe = New RawDataGridEditor(oAplikaciawin, tablename, Oid)
            Else
                rdwe = New RawDataGridEditor(oAplikaciawin, SqlCommand, tablename, False)
            End If

            If dialog = True Then
                rdwe.ShowDialog()
            Else
                rdwe.Show()
            End If
            rdwe = Nothing
        Else
            ZobrazVystrahu()
        End If

    End Sub

    Private Sub ZobrazVystrahu()
        Info.Vystraha({My.Resources.Resources.Nemáte_opravnenie_na_túto_voľb, My.Resources.Resources.Vývojársky_mód_nebol_zapnutý0})
    End Sub


    Public Sub ShowVertikalEditor(dialog As Boolean)
        If Systemove.IsDebugMode Then
            Dim rdwe As New RawDataVertikalEditor(oAplikaciawin, tablename, Oid, ClassInfo)
            If dialog = True Then
                rdwe.ShowDialog()
            Else
                rdwe.Show()
            End If
            rdwe.Dispose()
            rdwe = Nothing
        Else
            ZobrazVystrahu()
        End If

    End Sub

    Sub Disposed()
    End Sub

End Class
