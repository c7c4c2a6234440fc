Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Note panel: formatted (RTF) text of one member of the edited or focused record in rtPad, with a small bar for
''' bold/italic/underline and for the stored text templates of the key SablonaKluc (tPoznamkaSablona): insert one
''' (RTFpanelSablona) or store the current text as a new one.
''' </summary>
Public Class RTFpanel
    Inherits uPanelControls

    Public WithEvents rtPad As bRichEditControl
    Private WithEvents Lista As System.Windows.Forms.ToolStrip
    Private WithEvents TlacidloTucne As System.Windows.Forms.ToolStripButton
    Private WithEvents TlacidloKurziva As System.Windows.Forms.ToolStripButton
    Private WithEvents TlacidloPodciarknute As System.Windows.Forms.ToolStripButton
    Private WithEvents TlacidloSablona As System.Windows.Forms.ToolStripButton
    Private WithEvents TlacidloUlozSablonu As System.Windows.Forms.ToolStripButton

    ''' <summary>Key of the templates offered (e.g. the kind of document); empty means the member name.</summary>
    Public Property SablonaKluc As String
    ''' <summary>The member of the record that holds the RTF text.</summary>
    Public Property PropertyName As String
    Private Zdroj As Object
    Private oAplikaciaWin As AplikaciaWin

    Public Sub New()
        MyBase.New()
        rtPad = New bRichEditControl With {.Name = "rtPad", .Dock = DockStyle.Fill}
        Lista = New System.Windows.Forms.ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
        TlacidloTucne = New ToolStripButton("B") With {.Font = New Font(Control.DefaultFont, FontStyle.Bold)}
        TlacidloKurziva = New ToolStripButton("I") With {.Font = New Font(Control.DefaultFont, FontStyle.Italic)}
        TlacidloPodciarknute = New ToolStripButton("U") With {.Font = New Font(Control.DefaultFont, FontStyle.Underline)}
        TlacidloSablona = New ToolStripButton(My.Resources.šablóna)
        TlacidloUlozSablonu = New ToolStripButton(My.Resources.Uložiť & " " & My.Resources.šablónu)
        Lista.Items.AddRange(New ToolStripItem() {TlacidloTucne, TlacidloKurziva, TlacidloPodciarknute, New ToolStripSeparator(), TlacidloSablona, TlacidloUlozSablonu})
        Controls.Add(rtPad)
        Controls.Add(Lista)
    End Sub

    ''' <summary>Child of a grid panel: shows and edits the member of the grid's focused record.</summary>
    Public Overloads Sub InitAsGridChild(ByVal lParentPanel As uPanelGrid, ByVal MainCollection As Object, ByVal lPropertyName As String, ByVal lAplikaciaWin As AplikaciaWin)
        PropertyName = lPropertyName
        oAplikaciaWin = lAplikaciaWin
        MyBase.InitAsGridChild(lParentPanel, MainCollection, lAplikaciaWin)
    End Sub

    ''' <summary>Binds rtPad to the member of the data source (a record or a collection, whose current record it follows).</summary>
    Public Sub BindRtf(ByVal lZdroj As Object, ByVal lPropertyName As String, Optional ByVal lAplikaciaWin As AplikaciaWin = Nothing)
        PropertyName = lPropertyName
        If lAplikaciaWin IsNot Nothing Then oAplikaciaWin = lAplikaciaWin
        Zdroj = lZdroj
        rtPad.DataBindings.Clear()
        If lZdroj IsNot Nothing Then rtPad.DataBindings.Add(New Binding("RtfText", lZdroj, lPropertyName, True, DataSourceUpdateMode.OnValidation, ""))
    End Sub

    Public Overrides Sub AddDataBindings(ByVal MainCollection As Object)
        BindRtf(MainCollection, PropertyName)
    End Sub

    Public Overrides Sub InitAsChildEdit(ByVal lEditObject As Object, ByRef lEditCollection As Object, ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.InitAsChildEdit(lEditObject, lEditCollection, lAplikaciaWin)
        oAplikaciaWin = lAplikaciaWin
    End Sub

    ''' <summary>Server mode: the focused record's text is shown; edits are written back when the pad is left.</summary>
    Protected Overrides Sub BindPanelControls(ByVal lParentObject As Object, ByVal lEditCollection As Object)
        If rtPad.DataBindings.Count > 0 Then Exit Sub
        Zdroj = lParentObject
        NastavText(TryCast(lParentObject, XPBaseObject)?.GetMemberValue(PropertyName))
    End Sub

    Public Overrides Sub RefreshControlsValues(ByVal lFocusedDataObject As XPObjectObneDor)
        Zdroj = lFocusedDataObject
        NastavText(lFocusedDataObject?.GetMemberValue(PropertyName))
    End Sub

    Protected Overrides Sub ResetToDefaultValues()
        If rtPad.DataBindings.Count = 0 Then rtPad.Clear()
    End Sub

    Private Sub NastavText(ByVal hodnota As Object)
        Dim s As String = If(hodnota Is Nothing, "", hodnota.ToString())
        If s.StartsWith("{\rtf") Then rtPad.RtfText = s Else rtPad.Text = s
        rtPad.Modified = False
    End Sub

    Private Sub rtPad_Leave(sender As Object, e As EventArgs) Handles rtPad.Leave
        If rtPad.DataBindings.Count > 0 OrElse Not rtPad.Modified Then Exit Sub
        Dim obj As XPBaseObject = TryCast(Zdroj, XPBaseObject)
        If obj IsNot Nothing AndAlso Not String.IsNullOrEmpty(PropertyName) Then obj.SetMemberValue(PropertyName, rtPad.RtfText)
        rtPad.Modified = False
    End Sub

    Private ReadOnly Property Kluc As String
        Get
            Return If(String.IsNullOrEmpty(SablonaKluc), PropertyName, SablonaKluc)
        End Get
    End Property

    Private Function DajAplikaciaWin() As AplikaciaWin
        If oAplikaciaWin Is Nothing AndAlso TypeOf ParentForm Is bXtraForm Then oAplikaciaWin = DirectCast(ParentForm, bXtraForm).AplikaciaWin
        Return oAplikaciaWin
    End Function

    Private Sub PrepniStyl(ByVal styl As FontStyle)
        Dim f As Font = If(rtPad.SelectionFont, rtPad.Font)
        rtPad.SelectionFont = New Font(f, f.Style Xor styl)
    End Sub

    Private Sub TlacidloTucne_Click(sender As Object, e As EventArgs) Handles TlacidloTucne.Click
        PrepniStyl(FontStyle.Bold)
    End Sub

    Private Sub TlacidloKurziva_Click(sender As Object, e As EventArgs) Handles TlacidloKurziva.Click
        PrepniStyl(FontStyle.Italic)
    End Sub

    Private Sub TlacidloPodciarknute_Click(sender As Object, e As EventArgs) Handles TlacidloPodciarknute.Click
        PrepniStyl(FontStyle.Underline)
    End Sub

    ''' <summary>The chosen template is inserted at the caret.</summary>
    Private Sub TlacidloSablona_Click(sender As Object, e As EventArgs) Handles TlacidloSablona.Click
        If rtPad.ReadOnly OrElse DajAplikaciaWin() Is Nothing Then Exit Sub
        Using frm As New RTFpanelSablona(oAplikaciaWin, ParentForm, Kluc)
            If frm.ShowDialog() = DialogResult.OK AndAlso Not String.IsNullOrEmpty(frm.Sablona) Then
                rtPad.SelectedRtf = DevExpress.XtraRichEdit.RichEditControl.FixWideChars(frm.Sablona)
                rtPad.Modified = True
            End If
        End Using
    End Sub

    ''' <summary>The current text is stored as a new template of the key, under a name the user gives.</summary>
    Private Sub TlacidloUlozSablonu_Click(sender As Object, e As EventArgs) Handles TlacidloUlozSablonu.Click
        If DajAplikaciaWin() Is Nothing Then Exit Sub
        Dim Nazov As String = String.Empty
        If Not Info.ZadajText(My.Resources.šablóna, My.Resources.Nový_názov, Nazov, String.Empty, False) OrElse String.IsNullOrEmpty(Nazov) Then Exit Sub
        Using uow As New UnitOfWorkSun(oAplikaciaWin.AplikaciaData)
            Dim s As New tPoznamkaSablona(uow)
            s.Kluc = Kluc
            s.Nazov = Nazov
            s.Sablona = rtPad.RtfText
            uow.CommitChanges()
        End Using
    End Sub
End Class
