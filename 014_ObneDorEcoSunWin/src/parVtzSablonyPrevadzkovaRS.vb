' A settings panel where the user chooses twelve RTF template files, plus a format choice, all
' kept on the user settings object NastaveniaUzivatel. On Load, each button edit and the radio
' group is bound to a property of that object. NastavSablony then fills any edit still empty with
' a default path in the RTF documents directory. Every edit's ButtonClick is routed to
' BButtonEditTlacidla, which uses the pressed button's index to browse for a file, create a new
' template in a rich editor, or open the current file for editing. It then writes the resulting
' file name back into that edit.
Imports System.Drawing
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data


Public Class parVtzSablonyPrevadzkovaRS

    Inherits _parEcoSun

#Region "EditObject"

    ''' <summary>
    ''' Stays Nothing until NastavSablony assigns it whatever NastaveniaUzivatel returns. Default
    ''' paths are written to it directly, alongside the controls.
    ''' </summary>
    Private EditObject As tNastaveniaEcoSunUzivatel = Nothing

#End Region

    ''' <summary>
    ''' InitializeComponent must run before any member touches the designer-created edits, radio
    ''' group or layout control.
    ''' </summary>
    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' Táto hobčina je vyžadovaná dizajnérom
        InitializeComponent()

        ' Pridať všetok inicializačný kód za InitializeComponent().
    End Sub

    ''' <summary>
    ''' Always returns True, so this panel never blocks saving. Paths are not checked here, and a
    ''' path that points to a missing file is accepted.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        Return True
    End Function

    ''' <summary>
    ''' For each of the twelve edits, a default path is applied only when MaHodnotu reports the edit
    ''' has no value. Existing choices are kept, and the file's existence is not checked. Example:
    ''' with docDir D and the first edit empty, both the edit and VtzSablonyUvodElektricke become
    ''' Path.Combine(D, "VTZ_ReviznaSprava_ElektrickeZariadenie_Uvod.rtf"). Adding a template means
    ''' adding a block here, a binding in Load and a ButtonClick handler.
    ''' </summary>
    Private Sub NastavSablony()
        EditObject = NastaveniaUzivatel

        ' This is the same directory the open-file dialog starts in (index 0 in
        ' BButtonEditTlacidla), so the defaults and browsing point at one folder.
        Dim docDir As String = ParentFormEcoSun.AplikaciaData.Cesty.DefaultDir(Fw.Base.Cesty.eTypDefault.Dokumenty, Fw.Base.EnumDefDir.RTF)
        Dim cesta As String

        Dim File As String

        File = "VTZ_ReviznaSprava_ElektrickeZariadenie_Uvod.rtf"
        cesta = IO.Path.Combine(docDir, File)
        ' The value is set on both the control and the settings property. A programmatic EditValue
        ' change reaches the source only when the binding writes back, which happens on validation
        ' by default.
        If DataSpolFun.MaHodnotu(BButtonEditSablonaUvodElektricke.EditValue) = False Then
            BButtonEditSablonaUvodElektricke.EditValue = cesta
            EditObject.VtzSablonyUvodElektricke = cesta
        End If

        File = "VTZ_ReviznaSprava_ElektrickeZariadenie_HromadnaRS.rtf"
        cesta = IO.Path.Combine(docDir, File)
        If DataSpolFun.MaHodnotu(BButtonEditSablonaElektrickeHromadnaRS.EditValue) = False Then
            BButtonEditSablonaElektrickeHromadnaRS.EditValue = cesta
            EditObject.VtzSablonyElektrickeHromadnaRS = cesta
        End If

        File = "VTZ_ReviznaSprava_ElektrickeZariadenie_Zaver.rtf"
        cesta = IO.Path.Combine(docDir, File)
        If DataSpolFun.MaHodnotu(BButtonEditSablonaZaverElektricke.EditValue) = False Then
            BButtonEditSablonaZaverElektricke.EditValue = cesta
            EditObject.VtzSablonyZaverElektricke = cesta
        End If

        File = "VTZ_ReviznaSprava_PlynoveZariadenie_Uvod.rtf"
        cesta = IO.Path.Combine(docDir, File)
        If DataSpolFun.MaHodnotu(BButtonEditSablonaUvodPlynove.EditValue) = False Then
            BButtonEditSablonaUvodPlynove.EditValue = cesta
            EditObject.VtzSablonyUvodPlynove = cesta
        End If

        File = "VTZ_ReviznaSprava_PlynoveZariadenie_HromadnaRS.rtf"
        cesta = IO.Path.Combine(docDir, File)
        If DataSpolFun.MaHodnotu(BButtonEditSablonaPlynoveHromadnaRS.EditValue) = False Then
            BButtonEditSablonaPlynoveHromadnaRS.EditValue = cesta
            EditObject.VtzSablonyPlynoveHromadnaRS = cesta
        End If

        File = "VTZ_ReviznaSprava_PlynoveZariadenie_Zaver.rtf"
        cesta = IO.Path.Combine(docDir, File)
        If DataSpolFun.MaHodnotu(BButtonEditSablonaZaverPlynove.EditValue) = False Then
            BButtonEditSablonaZaverPlynove.EditValue = cesta
            EditObject.VtzSablonyZaverPlynove = cesta
        End If

        File = "VTZ_ReviznaSprava_TlakoveZariadenie_Uvod.rtf"
        cesta = IO.Path.Combine(docDir, File)
        If DataSpolFun.MaHodnotu(BButtonEditSablonaUvodTlakove.EditValue) = False Then
            BButtonEditSablonaUvodTlakove.EditValue = cesta
            EditObject.VtzSablonyUvodTlakove = cesta
        End If

        File = "VTZ_ReviznaSprava_TlakoveZariadenie_HromadnaRS.rtf"
        cesta = IO.Path.Combine(docDir, File)
        If DataSpolFun.MaHodnotu(BButtonEditSablonaTlakoveHromadnaRS.EditValue) = False Then
            BButtonEditSablonaTlakoveHromadnaRS.EditValue = cesta
            EditObject.VtzSablonyTlakoveHromadnaRS = cesta
        End If

        File = "VTZ_ReviznaSprava_TlakoveZariadenie_Zaver.rtf"
        cesta = IO.Path.Combine(docDir, File)
        If DataSpolFun.MaHodnotu(BButtonEditSablonaZaverTlakove.EditValue) = False Then
            BButtonEditSablonaZaverTlakove.EditValue = cesta
            EditObject.VtzSablonyZaverTlakove = cesta
        End If

        File = "VTZ_ReviznaSprava_ZdvihacieZariadenie_Uvod.rtf"
        cesta = IO.Path.Combine(docDir, File)
        If DataSpolFun.MaHodnotu(BButtonEditSablonaUvodZdvihacie.EditValue) = False Then
            BButtonEditSablonaUvodZdvihacie.EditValue = cesta
            EditObject.VtzSablonyUvodZdvihacie = cesta
        End If

        File = "VTZ_ReviznaSprava_ZdvihacieZariadenie_HromadnaRS.rtf"
        cesta = IO.Path.Combine(docDir, File)
        If DataSpolFun.MaHodnotu(BButtonEditSablonaZdvihacieHromadnaRS.EditValue) = False Then
            BButtonEditSablonaZdvihacieHromadnaRS.EditValue = cesta
            EditObject.VtzSablonyZdvihacieHromadnaRS = cesta
        End If

        File = "VTZ_ReviznaSprava_ZdvihacieZariadenie_Zaver.rtf"
        cesta = IO.Path.Combine(docDir, File)
        If DataSpolFun.MaHodnotu(BButtonEditSablonaZaverZdvihacie.EditValue) = False Then
            BButtonEditSablonaZaverZdvihacie.EditValue = cesta
            EditObject.VtzSablonyZaverZdvihacie = cesta
        End If
    End Sub

    ''' <summary>
    ''' Order matters here. Bindings are added first so the edits show the stored paths before
    ''' NastavSablony tests them. Run the other way round, every edit would look empty and the
    ''' stored paths would be replaced by defaults.
    ''' </summary>
    Private Sub parCrmXapi_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' SelectedIndex is bound directly, so the stored format value is the zero-based position
        ' of the radio item. Reordering the items changes what stored values mean.
        BRadioGroupFormat.DataBindings.Add(New System.Windows.Forms.Binding("SelectedIndex", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyFormat.PropertyName, True))

        ' Binding uses formattingEnabled True with the default update mode, so a typed or picked
        ' path is pushed to the settings property when the edit validates.
        BButtonEditSablonaUvodElektricke.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyUvodElektricke.PropertyName, True))
        BButtonEditSablonaElektrickeHromadnaRS.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyElektrickeHromadnaRS.PropertyName, True))
        BButtonEditSablonaZaverElektricke.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyZaverElektricke.PropertyName, True))

        BButtonEditSablonaUvodPlynove.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyUvodPlynove.PropertyName, True))
        BButtonEditSablonaPlynoveHromadnaRS.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyPlynoveHromadnaRS.PropertyName, True))
        BButtonEditSablonaZaverPlynove.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyZaverPlynove.PropertyName, True))

        BButtonEditSablonaUvodTlakove.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyUvodTlakove.PropertyName, True))
        BButtonEditSablonaTlakoveHromadnaRS.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyTlakoveHromadnaRS.PropertyName, True))
        BButtonEditSablonaZaverTlakove.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyZaverTlakove.PropertyName, True))

        BButtonEditSablonaUvodZdvihacie.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyUvodZdvihacie.PropertyName, True))
        BButtonEditSablonaZdvihacieHromadnaRS.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyZdvihacieHromadnaRS.PropertyName, True))
        BButtonEditSablonaZaverZdvihacie.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyZaverZdvihacie.PropertyName, True))

        ' Runs after all bindings exist (see the ordering note above).
        Me.NastavSablony()

        ' Called last, once the controls inside this layout have their bindings and default
        ' values.
        OznacGlobalnePrvky(BLayoutControl1)
    End Sub

    ''' <summary>
    ''' Shared by all twelve edits, with the clicked edit passed in. Button index 0 browses, index 1
    ''' creates a new template, and index 2 edits the current file. Any other index does nothing.
    ''' </summary>
    Private Sub BButtonEditTlacidla(BButtonEditTlacidlo As Fw.Win.bButtonEdit, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        ' Created on every click but used only by the index 0 branch.
        Dim OpenFileDialog1 As New OpenFileDialog

        If e.Button.Index = 0 Then
            OpenFileDialog1.InitialDirectory = ParentFormEcoSun.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Dokumenty, Fw.Base.EnumDefDir.RTF)
            ' The filter string comes from resources. FilterIndex is 1-based, so 1 preselects its
            ' first entry. RestoreDirectory puts the process's current directory back after the
            ' dialog closes.
            OpenFileDialog1.Filter = My.Resources.NastaveniaparVtzSablonyPrevadzkovaRSRTFSablonyRtfRtf
            OpenFileDialog1.FilterIndex = 1
            OpenFileDialog1.RestoreDirectory = True

            ' Only on OK is the edit's value replaced. Cancelling keeps the previous path.
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                BButtonEditTlacidlo.EditValue = OpenFileDialog1.FileName
            End If
        ElseIf e.Button.Index = 1 Then
            ' The True argument here and the file path with False at index 2 are the only
            ' differences between the new-template and edit-existing calls.
            Dim RE As New Fw.Win.RichEditor(My.Resources.Pro_EditMailing_NovaSablona, ParentFormEcoSun.AplikaciaData, True, NastaveniaUzivatel)
            RE.SetSimpleView()
            RE.ShowDialog()

            ' This line reads whatever file name the editor's save options hold once the dialog
            ' closes. The dialog result is not checked, so that name is written back as it stands.
            BButtonEditTlacidlo.EditValue = RE.BRichEditControl1.Options.DocumentSaveOptions.CurrentFileName
        ElseIf e.Button.Index = 2 Then
            ' The emptiness test uses Text, but the existence test and the editor use
            ' EditValue.ToString.
            If Not String.IsNullOrEmpty(BButtonEditTlacidlo.Text) Then
                ' The editor opens only when the path names an existing file. Otherwise a message
                ' shows the path, and the edit's value is left unchanged.
                If My.Computer.FileSystem.FileExists(BButtonEditTlacidlo.EditValue.ToString) Then
                    Dim RE As New Fw.Win.RichEditor(BButtonEditTlacidlo.EditValue.ToString, ParentFormEcoSun.AplikaciaData, False, NastaveniaUzivatel)

                    RE.SetSimpleView()
                    RE.ShowDialog()

                    ' After editing, the edit follows the file name the editor ended with. If the
                    ' user saved under another name, the new name replaces the old path.
                    BButtonEditTlacidlo.EditValue = RE.BRichEditControl1.Options.DocumentSaveOptions.CurrentFileName
                Else
                    ' The format string comes from MLString with id 2207 and the given fallback
                    ' text, and {0} receives the edit's current value.
                    Fw.Win.Info.Zakaz(String.Format(MLString.ml_string(2207, "Súbor {0} neexistuje!"), BButtonEditTlacidlo.EditValue))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each edit has its own handler that passes that edit to the shared method. A handler copied
    ''' without updating the argument would write the chosen file into the wrong edit.
    ''' </summary>
    Private Sub BButtonEditSablonaUvodElektricke_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaUvodElektricke.ButtonClick
        BButtonEditTlacidla(BButtonEditSablonaUvodElektricke, e)
    End Sub

    Private Sub BButtonEditSablonaElektrickeHromadnaRS_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaElektrickeHromadnaRS.ButtonClick
        BButtonEditTlacidla(BButtonEditSablonaElektrickeHromadnaRS, e)
    End Sub

    Private Sub BButtonEditSablonaZaverElektricke_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaZaverElektricke.ButtonClick
        BButtonEditTlacidla(BButtonEditSablonaZaverElektricke, e)
    End Sub

    Private Sub BButtonEditSablonaUvodPlynove_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaUvodPlynove.ButtonClick
        BButtonEditTlacidla(BButtonEditSablonaUvodPlynove, e)
    End Sub

    Private Sub BButtonEditSablonaPlynoveHromadnaRS_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaPlynoveHromadnaRS.ButtonClick
        BButtonEditTlacidla(BButtonEditSablonaPlynoveHromadnaRS, e)
    End Sub

    Private Sub BButtonEditSablonaZaverPlynove_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaZaverPlynove.ButtonClick
        BButtonEditTlacidla(BButtonEditSablonaZaverPlynove, e)
    End Sub

    Private Sub BButtonEditSablonaUvodTlakove_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaUvodTlakove.ButtonClick
        BButtonEditTlacidla(BButtonEditSablonaUvodTlakove, e)
    End Sub

    Private Sub BButtonEditSablonaTlakoveHromadnaRS_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaTlakoveHromadnaRS.ButtonClick
        BButtonEditTlacidla(BButtonEditSablonaTlakoveHromadnaRS, e)
    End Sub

    Private Sub BButtonEditSablonaZaverTlakove_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaZaverTlakove.ButtonClick
        BButtonEditTlacidla(BButtonEditSablonaZaverTlakove, e)
    End Sub

    Private Sub BButtonEditSablonaUvodZdvihacie_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaUvodZdvihacie.ButtonClick
        BButtonEditTlacidla(BButtonEditSablonaUvodZdvihacie, e)
    End Sub

    Private Sub BButtonEditSablonaZdvihacieHromadnaRS_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaZdvihacieHromadnaRS.ButtonClick
        BButtonEditTlacidla(BButtonEditSablonaZdvihacieHromadnaRS, e)
    End Sub

    ''' <summary>
    ''' This is the last of the twelve handlers. Each edit has the same trio: a binding in Load, a
    ''' default block in NastavSablony and this forwarding handler.
    ''' </summary>
    Private Sub BButtonEditSablonaZaverZdvihacie_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaZaverZdvihacie.ButtonClick
        BButtonEditTlacidla(BButtonEditSablonaZaverZdvihacie, e)
    End Sub
End Class
