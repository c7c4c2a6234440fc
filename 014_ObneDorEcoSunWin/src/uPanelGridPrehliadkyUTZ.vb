' Colors the rows of an inspection grid panel and passes grid changes on to its containers. Rows
' flagged TrebaPrehliadku, and rows whose Termin falls before today plus a configured number of
' days while Datum matches the expression's `?`, get salmon text. SetRowStyle is overridden so
' these conditions follow the base styles, and it runs after base PoInit and on every data source
' change. Focus and row-count changes of the grid are raised again as the panel's own events.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base.Interfaces
Imports ObneDor.Fw.Win

Public Class uPanelGridPrehliadkyUTZ
    Inherits uPanelGrid


    Public Overrides Sub SetBarBackgroundColor()
        BarBackgroundColor = Konstanty.BackColorPrehliadka
    End Sub

    ''' <summary>
    ''' Rebuilds the row styling each time the grid is given new data.
    ''' </summary>
    Private Sub GridView_DataSourceChanged(sender As Object, e As EventArgs) Handles GridView.DataSourceChanged
        SetRowStyle()
    End Sub
    Public Overrides Sub PoInit()
        MyBase.PoInit()
        SetRowStyle()
    End Sub

    Public Overrides Sub SetRowStyle()
        ' Base styles are applied first, so the color conditions here are added after them.
        MyBase.SetRowStyle()
        SetRowColors()
    End Sub

    Private Sub SetRowColors()
        Dim stylePrehliadky As New bStyleFormatConditionStatic
        With stylePrehliadky
            .ApplyToRow = True
            .Appearance.ForeColor = Color.Salmon
            .Appearance.Options.UseForeColor = True
            .Condition = FormatConditionEnum.Expression
            .Expression = "[TrebaPrehliadku] = true"
            AddFormatCondition(stylePrehliadky)
        End With
        Dim styleTermin = New bStyleFormatConditionStatic
        With styleTermin
            .ApplyToRow = True
            .Appearance.ForeColor = Color.Salmon
            .Appearance.Options.UseForeColor = True
            .Condition = FormatConditionEnum.Expression
            ' The day count is fixed into the string when the condition is built, so with
            ' UpozornovatDni = 14 the text reads "[Termin] < AddDays(Now(),14) and [Datum]= ?"; a
            ' later settings change shows only after SetRowStyle runs again. The cast fails if
            ' oAplikaciaData is not an AplikaciaDataEcosun.
            .Expression = $"[Termin] < AddDays(Now(),{CType(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.UpozornovatDni}) and [Datum]= ?"
            AddFormatCondition(styleTermin)
        End With
    End Sub

    Public Event ZmenaRiadkovGridu(sender As Object, e As EventArgs)

    ''' <summary>
    ''' Handlers receive the panel itself rather than event arguments, so they read the focused row
    ''' from it.
    ''' </summary>
    Public Delegate Sub ZmenaRiadkuEventHandler(PanelGrid As uPanelGridPrehliadkyUTZ)
    Public Event ZmenaRiadku As ZmenaRiadkuEventHandler
    ''' <summary>
    ''' Public, so callers can raise the notification directly as well as through RowCountChanged.
    ''' </summary>
    Public Sub VyvolajZmenaRiadkovGridu(sender As Object, e As System.EventArgs) Handles GridView.RowCountChanged

        RaiseEvent ZmenaRiadkovGridu(sender, e)
    End Sub
    Private Sub GridView_FocusedRowChanged(sender As Object, e As FocusedRowChangedEventArgs) Handles GridView.FocusedRowChanged
        RaiseEvent ZmenaRiadku(Me)
    End Sub

    Public Overrides Sub NastavViditelnostZalozky(ByVal koho As String)
        ' The key sent to the base is fixed, whatever koho the caller passes.
        MyBase.NastavViditelnostZalozky("UtzModulyPrehliadky")
    End Sub
End Class
