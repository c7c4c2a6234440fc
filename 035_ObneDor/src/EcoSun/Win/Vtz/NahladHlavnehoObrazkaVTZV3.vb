' A bordered user control that shows a scaled preview of one image record, or a grey placeholder
' or a red load error when there is no preview. ZobrazObrazok loads the record through
' PanelObrazkyDrahaVTZV3, keeps only a derived preview bitmap and repaints, and OnPaint fits that
' bitmap into the inner frame. A left double-click or Enter opens the full view of the stored
' record. The context menu item only raises VybratObrazok for the host to handle. MaObrazok needs
' both the record and the preview, so a failed load leaves the record stored but not openable.
Imports DevExpress.XtraEditors

Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz
Public Class NahladHlavnehoObrazkaVTZV3
    Inherits XtraUserControl

    Public Const TextBezObrazka As String = "Žiadny obrázok"

    Public Event VybratObrazok As EventHandler

    ''' <summary>
    ''' The menu and tooltip are created and owned here, and they are released in Dispose.
    ''' </summary>
    Private ReadOnly menu As ContextMenuStrip = New ContextMenuStrip()
    Private ReadOnly vybrat As ToolStripMenuItem = New ToolStripMenuItem("Vybrať obrázok...")
    Private ReadOnly tip As ToolTip = New ToolTip()

    ''' <summary>
    ''' This can hold a record while nahlad is Nothing after a failed load; chyba then carries the
    ''' message.
    ''' </summary>
    Private obrazokZaznam As tObrazok
    Private nahlad As Bitmap
    Private chyba As String

    Public Sub New()
        Me.Name = "NahladHlavnehoObrazkaVTZV3"
        Me.BackColor = Color.White
        Me.TabStop = True
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or
                    ControlStyles.ResizeRedraw Or
                    ControlStyles.UserPaint Or
                    ControlStyles.OptimizedDoubleBuffer, True)

        menu.Items.Add(vybrat)
        Me.ContextMenuStrip = menu

        AddHandler vybrat.Click, Sub(sender, e) RaiseEvent VybratObrazok(Me, EventArgs.Empty)
        tip.SetToolTip(Me, "Dvojklikom alebo klávesom Enter otvoríte obrázok v plnej veľkosti.")
    End Sub

    ''' <summary>
    ''' This only enables or greys the menu item; VybratObrazok is raised solely from that item's
    ''' Click.
    ''' </summary>
    Public Property MozeVybratObrazok As Boolean
        Get
            Return vybrat.Enabled
        End Get
        Set(value As Boolean)
            vybrat.Enabled = value
        End Set
    End Property

    Public ReadOnly Property MaObrazok As Boolean
        Get
            Return obrazokZaznam IsNot Nothing AndAlso nahlad IsNot Nothing
        End Get
    End Property

    ''' <summary>
    ''' Returns Size.Empty whenever there is no preview, including after a load error.
    ''' </summary>
    Public ReadOnly Property RozmerObrazka As Size
        Get
            Return If(nahlad Is Nothing, Size.Empty, nahlad.Size)
        End Get
    End Property

    ''' <summary>
    ''' The record is stored and the old error cleared before loading. A failure while loading or
    ''' building the preview is kept in chyba instead of being thrown.
    ''' </summary>
    Public Sub ZobrazObrazok(obrazok As tObrazok)
        obrazokZaznam = obrazok
        chyba = Nothing
        Dim nove As Bitmap = Nothing
        If obrazok IsNot Nothing Then
            Try
                ' The full-size bitmap is disposed right after the preview is made, so only the
                ' preview stays in memory.
                Using original As Bitmap = PanelObrazkyDrahaVTZV3.NacitajObrazok(obrazok)
                    nove = PanelObrazkyDrahaVTZV3.VytvorNahlad(original)
                End Using
            Catch ex As Exception
                chyba = "Obrázok sa nepodarilo načítať: " & ex.Message
            End Try
        End If

        ' The new preview is put in the field before the old one is disposed, so the field never
        ' refers to a disposed bitmap.
        Dim stary As Bitmap = nahlad
        nahlad = nove
        stary?.Dispose()

        Cursor = If(MaObrazok, Cursors.Hand, Cursors.Default)
        Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim ramik As Rectangle = Rectangle.Inflate(ClientRectangle, -1, -1)
        Using pero As New Pen(SystemColors.ControlDark)
            e.Graphics.DrawRectangle(pero, ramik)
        End Using

        If nahlad IsNot Nothing Then
            Dim ciel As Rectangle = VypocitajCiel(nahlad.Size, Rectangle.Inflate(ramik, -6, -6))
            e.Graphics.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            e.Graphics.DrawImage(nahlad, ciel)
        Else
            ' An error message takes precedence over the placeholder text, and only an error is
            ' drawn in red.
            Dim zobrazenyText As String = If(chyba, NahladHlavnehoObrazkaVTZV3.TextBezObrazka)
            Dim farba As Color = If(chyba Is Nothing, SystemColors.GrayText, Color.Firebrick)
            TextRenderer.DrawText(e.Graphics, zobrazenyText, Font, Rectangle.Inflate(ramik, -8, -8), farba,
                TextFormatFlags.EndEllipsis Or TextFormatFlags.HorizontalCenter Or
                TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End If

        If Focused Then ControlPaint.DrawFocusRectangle(e.Graphics, Rectangle.Inflate(ramik, -3, -3))
    End Sub

    ''' <summary>
    ''' Scales uniformly to fit and centres the result, enlarging small images too. Example: a
    ''' 200x100 image in a 100x100 space gives pomer = min(0.5, 1) = 0.5, a 100x50 target, shifted
    ''' down by 25.
    ''' </summary>
    Private Shared Function VypocitajCiel(velkost As Size, priestor As Rectangle) As Rectangle
        Dim pomer As Double = Math.Min(priestor.Width / velkost.Width, priestor.Height / velkost.Height)
        ' Math.Max keeps each side at least one pixel for extreme aspect ratios.
        Dim sirka As Integer = Math.Max(1, CInt(velkost.Width * pomer))
        Dim vyska As Integer = Math.Max(1, CInt(velkost.Height * pomer))
        Return New Rectangle(priestor.Left + (priestor.Width - sirka) \ 2,
                             priestor.Top + (priestor.Height - vyska) \ 2,
                             sirka, vyska)
    End Function

    Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
        MyBase.OnMouseDoubleClick(e)
        If e.Button = MouseButtons.Left Then OtvorPlnyNahlad()
    End Sub

    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        MyBase.OnKeyDown(e)
        If e.KeyCode = Keys.Enter Then
            ' Enter is marked as consumed so no further key press is produced from it.
            e.Handled = True
            e.SuppressKeyPress = True
            OtvorPlnyNahlad()
        End If
    End Sub

    Private Sub OtvorPlnyNahlad()
        ' Does nothing without a preview, so a record that failed to load is never opened.
        If Not MaObrazok Then Return
        Try
            PanelObrazkyDrahaVTZV3.OtvorNahlad(FindForm(), obrazokZaznam, obrazokZaznam.NazovSuboru)
        Catch ex As Exception
            XtraMessageBox.Show(Me, "Obrázok sa nepodarilo otvoriť: " & ex.Message, "Obrázok VTZ",
                MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then
            nahlad?.Dispose()
            nahlad = Nothing
            obrazokZaznam = Nothing
            tip.Dispose()
            menu.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
End Namespace
