' Provides a settings panel where the user picks twelve RTF template files, stored as path
' properties on the user settings object NastaveniaUzivatel: four equipment groups with an Uvod, a
' HromadnaRS and a Zaver template each. On Load each bButtonEdit is data-bound to its property.
' NastavSablony then fills any still-empty path with a default file from the application's
' template folder, and the layout is passed to OznacGlobalnePrvky. Each editor's ButtonClick
' handler forwards to BButtonEditTlacidla, which by button index browses for a file, creates a new
' template in RichEditor, or opens the current file for editing. It writes the resulting path back
' into the editor.
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Win
Imports DevExpress.XtraRichEdit
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data


Public Class parVtzSablonyVychodiskovaRS
    Inherits _parEcoSun

    ''' <summary>
    ''' Set to NastaveniaUzivatel at the start of NastavSablony, so it stays Nothing until Load has
    ''' run. Defaults are written through it straight to the settings object.
    ''' </summary>
    Private EditObject As tNastaveniaEcoSunUzivatel = Nothing

    ''' <summary>
    ''' Passes the shared panel parameters to the base before InitializeComponent creates the
    ''' editors that Load later binds.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Always reports valid, so the panel sets no check on the chosen paths. An empty path or a
    ''' nonexistent file does not block the caller.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Validator = True
    End Function

    ''' <summary>
    ''' Fills defaults for the twelve template paths. The folder is looked up once, and each block
    ''' joins it with a fixed file name. A block acts only when MaHodnotu says the bound editor has
    ''' no value, so stored user choices are not overwritten. For example, with template folder T
    ''' and an empty first intro editor, both the editor and VtzSablonyVychUvodElektricke become T
    ''' combined with VTZ_ReviznaSpravaVychodiskova_ElektrickeZariadenie_Uvod.rtf.
    ''' </summary>
    Private Sub NastavSablony()
        Dim fPath As String
        Dim fFileName As String
        Dim fFullName As String

        ' NastaveniaUzivatel is the same object the editors were bound to in Load, so writes
        ' through EditObject land in the bound settings.
        EditObject = NastaveniaUzivatel

        fPath = ParentFormEcoSun.AplikaciaData.Cesty.DefaultDir(Fw.Base.Cesty.eTypDefault.Sablony, Fw.Base.EnumDefDir.Cesta)

        fFileName = "VTZ_ReviznaSpravaVychodiskova_ElektrickeZariadenie_Uvod.rtf"
        fFullName = System.IO.Path.Combine(fPath, fFileName)
        ' The default goes to both the editor and the settings property. A binding normally pushes
        ' a control value to its source only on validation, so the direct property write keeps the
        ' default stored even if the editor is never validated.
        If Not Fw.Data.DataSpolFun.MaHodnotu(BButtonEditSablonaVychUvodElektricke.EditValue) Then
            BButtonEditSablonaVychUvodElektricke.EditValue = fFullName
            EditObject.VtzSablonyVychUvodElektricke = fFullName
        End If

        fFileName = "VTZ_ReviznaSpravaVychodiskova_ElektrickeZariadenie_HromadnaRS.rtf"
        fFullName = System.IO.Path.Combine(fPath, fFileName)
        If Not ObneDor.Fw.Data.DataSpolFun.MaHodnotu(BButtonEditSablonaVychElektrickeHromadnaRS.EditValue) Then
            BButtonEditSablonaVychElektrickeHromadnaRS.EditValue = fFullName
            EditObject.VtzSablonyVychElektrickeHromadnaRS = fFullName
        End If

        fFileName = "VTZ_ReviznaSpravaVychodiskova_ElektrickeZariadenie_Zaver.rtf"
        fFullName = System.IO.Path.Combine(fPath, fFileName)
        If Not Fw.Data.DataSpolFun.MaHodnotu(BButtonEditSablonaVychZaverElektricke.EditValue) Then
            BButtonEditSablonaVychZaverElektricke.EditValue = fFullName
            EditObject.VtzSablonyVychZaverElektricke = fFullName
        End If

        fFileName = "VTZ_ReviznaSpravaVychodiskova_PlynoveZariadenie_Uvod.rtf"
        fFullName = System.IO.Path.Combine(fPath, fFileName)
        If Not Fw.Data.DataSpolFun.MaHodnotu(BButtonEditSablonaVychUvodPlynove.EditValue) Then
            BButtonEditSablonaVychUvodPlynove.EditValue = fFullName
            EditObject.VtzSablonyVychUvodPlynove = fFullName
        End If

        fFileName = "VTZ_ReviznaSpravaVychodiskova_PlynoveZariadenie_HromadnaRS.rtf"
        fFullName = System.IO.Path.Combine(fPath, fFileName)
        If Not Fw.Data.DataSpolFun.MaHodnotu(BButtonEditSablonaVychPlynoveHromadnaRS.EditValue) Then
            BButtonEditSablonaVychPlynoveHromadnaRS.EditValue = fFullName
            EditObject.VtzSablonyVychPlynoveHromadnaRS = fFullName
        End If

        fFileName = "VTZ_ReviznaSpravaVychodiskova_PlynoveZariadenie_Zaver.rtf"
        fFullName = System.IO.Path.Combine(fPath, fFileName)
        If Not Fw.Data.DataSpolFun.MaHodnotu(BButtonEditSablonaVychZaverPlynove.EditValue) Then
            BButtonEditSablonaVychZaverPlynove.EditValue = fFullName
            EditObject.VtzSablonyVychZaverPlynove = fFullName
        End If

        fFileName = "VTZ_ReviznaSpravaVychodiskova_TlakoveZariadenie_Uvod.rtf"
        fFullName = System.IO.Path.Combine(fPath, fFileName)
        If Not Fw.Data.DataSpolFun.MaHodnotu(BButtonEditSablonaVychUvodTlakove.EditValue) Then
            BButtonEditSablonaVychUvodTlakove.EditValue = fFullName
            EditObject.VtzSablonyVychUvodTlakove = fFullName
        End If

        fFileName = "VTZ_ReviznaSpravaVychodiskova_TlakoveZariadenie_HromadnaRS.rtf"
        fFullName = System.IO.Path.Combine(fPath, fFileName)
        If Not Fw.Data.DataSpolFun.MaHodnotu(BButtonEditSablonaVychTlakoveHromadnaRS.EditValue) Then
            BButtonEditSablonaVychTlakoveHromadnaRS.EditValue = fFullName
            EditObject.VtzSablonyVychTlakoveHromadnaRS = fFullName
        End If

        fFileName = "VTZ_ReviznaSpravaVychodiskova_TlakoveZariadenie_Zaver.rtf"
        fFullName = System.IO.Path.Combine(fPath, fFileName)
        If Not Fw.Data.DataSpolFun.MaHodnotu(BButtonEditSablonaVychZaverTlakove.EditValue) Then
            BButtonEditSablonaVychZaverTlakove.EditValue = fFullName
            EditObject.VtzSablonyVychZaverTlakove = fFullName
        End If

        fFileName = "VTZ_ReviznaSpravaVychodiskova_ZdvihacieZariadenie_Uvod.rtf"
        fFullName = System.IO.Path.Combine(fPath, fFileName)
        If Not Fw.Data.DataSpolFun.MaHodnotu(BButtonEditSablonaVychUvodZdvihacie.EditValue) Then
            BButtonEditSablonaVychUvodZdvihacie.EditValue = fFullName
            EditObject.VtzSablonyVychUvodZdvihacie = fFullName
        End If

        fFileName = "VTZ_ReviznaSpravaVychodiskova_ZdvihacieZariadenie_HromadnaRS.rtf"
        fFullName = System.IO.Path.Combine(fPath, fFileName)
        If Not Fw.Data.DataSpolFun.MaHodnotu(BButtonEditSablonaVychZdvihacieHromadnaRS.EditValue) Then
            BButtonEditSablonaVychZdvihacieHromadnaRS.EditValue = fFullName
            EditObject.VtzSablonyVychZdvihacieHromadnaRS = fFullName
        End If

        fFileName = "VTZ_ReviznaSpravaVychodiskova_ZdvihacieZariadenie_Zaver.rtf"
        fFullName = System.IO.Path.Combine(fPath, fFileName)
        If Not Fw.Data.DataSpolFun.MaHodnotu(BButtonEditSablonaVychZaverZdvihacie.EditValue) Then
            BButtonEditSablonaVychZaverZdvihacie.EditValue = fFullName
            EditObject.VtzSablonyVychZaverZdvihacie = fFullName
        End If

    End Sub

    ''' <summary>
    ''' Handles the base Load event. The bindings must be added before NastavSablony, because its
    ''' empty checks read EditValue as loaded from the settings. Filling defaults first would let
    ''' the bindings replace them with the stored values. The final True on each binding enables
    ''' formatting.
    ''' </summary>
    Private Sub parCrmXapi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BButtonEditSablonaVychUvodElektricke.DataBindings.Add(New Binding("EditValue", Me.NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyVychUvodElektricke.PropertyName, True))
        BButtonEditSablonaVychElektrickeHromadnaRS.DataBindings.Add(New Binding("EditValue", Me.NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyVychElektrickeHromadnaRS.PropertyName, True))
        BButtonEditSablonaVychZaverElektricke.DataBindings.Add(New Binding("EditValue", Me.NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyVychZaverElektricke.PropertyName, True))
        BButtonEditSablonaVychUvodPlynove.DataBindings.Add(New Binding("EditValue", Me.NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyVychUvodPlynove.PropertyName, True))
        BButtonEditSablonaVychPlynoveHromadnaRS.DataBindings.Add(New Binding("EditValue", Me.NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyVychPlynoveHromadnaRS.PropertyName, True))
        BButtonEditSablonaVychZaverPlynove.DataBindings.Add(New Binding("EditValue", Me.NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyVychZaverPlynove.PropertyName, True))
        BButtonEditSablonaVychUvodTlakove.DataBindings.Add(New Binding("EditValue", Me.NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyVychUvodTlakove.PropertyName, True))
        BButtonEditSablonaVychTlakoveHromadnaRS.DataBindings.Add(New Binding("EditValue", Me.NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyVychTlakoveHromadnaRS.PropertyName, True))
        BButtonEditSablonaVychZaverTlakove.DataBindings.Add(New Binding("EditValue", Me.NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyVychZaverTlakove.PropertyName, True))
        BButtonEditSablonaVychUvodZdvihacie.DataBindings.Add(New Binding("EditValue", Me.NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyVychUvodZdvihacie.PropertyName, True))
        BButtonEditSablonaVychZdvihacieHromadnaRS.DataBindings.Add(New Binding("EditValue", Me.NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyVychZdvihacieHromadnaRS.PropertyName, True))
        BButtonEditSablonaVychZaverZdvihacie.DataBindings.Add(New Binding("EditValue", Me.NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzSablonyVychZaverZdvihacie.PropertyName, True))

        NastavSablony()

        ' Receives the whole layout control only after every editor is bound and has its final
        ' value.
        OznacGlobalnePrvky(Me.BLayoutControl1)
    End Sub

    ''' <summary>
    ''' Shared action for the buttons of any template editor, chosen by e.Button.Index: 0 browses
    ''' for a file, 1 creates a new template, 2 edits the current one. Any other index does nothing.
    ''' The file dialog is created up front but used only for index 0.
    ''' </summary>
    Private Sub BButtonEditTlacidla(ByVal BButtonEditTlacidlo As ObneDor.Fw.Win.bButtonEdit, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Dim OFD As New OpenFileDialog()
        If e.Button.Index = 0 Then
            ' The dialog starts in the same template folder NastavSablony uses for defaults.
            ' RestoreDirectory puts the process's current directory back after it closes. A
            ' cancelled dialog leaves the value unchanged.
            OFD.InitialDirectory = ParentFormEcoSun.AplikaciaData.Cesty.DefaultDir(Fw.Base.Cesty.eTypDefault.Sablony, Fw.Base.EnumDefDir.Cesta)
            OFD.Filter = My.Resources.NastaveniaparVtzSablonyPrevadzkovaRSRTFSablonyRtfRtf
            OFD.FilterIndex = 1
            OFD.RestoreDirectory = True
            If OFD.ShowDialog() = DialogResult.OK Then
                BButtonEditTlacidlo.EditValue = OFD.FileName
            End If
        ElseIf e.Button.Index = 1 Then
            ' Opens RichEditor with a new-template title and True as its third argument, unlike
            ' the False used when editing an existing file. After the modal editor closes, the
            ' editor value takes the file name recorded in the editor's DocumentSaveOptions, with
            ' no check on it.
            Dim formRichEditor As New Fw.Win.RichEditor(My.Resources.Pro_EditMailing_NovaSablona, ParentFormEcoSun.AplikaciaData, True, Me.NastaveniaUzivatel)
            formRichEditor.SetSimpleView()
            formRichEditor.ShowDialog()
            BButtonEditTlacidlo.EditValue = formRichEditor.BRichEditControl1.Options.DocumentSaveOptions.CurrentFileName
        ElseIf e.Button.Index = 2 Then
            ' Editing needs a non-empty path and an existing file. An empty editor makes the
            ' button do nothing. A path that does not exist shows a Zakaz message built from text
            ' 2207 with the path inserted, and the value stays as it was.
            If Not String.IsNullOrEmpty(BButtonEditTlacidlo.Text) Then
                If My.Computer.FileSystem.FileExists(BButtonEditTlacidlo.EditValue.ToString) Then
                    ' Passes False as the third argument, unlike index 1. After the modal editor
                    ' closes, the value is replaced by the save options' current file name, so
                    ' saving under another name changes the stored path.
                    Dim formRichEditor As New Fw.Win.RichEditor(BButtonEditTlacidlo.EditValue.ToString, ParentFormEcoSun.AplikaciaData, False, Me.NastaveniaUzivatel)
                    formRichEditor.SetSimpleView()
                    formRichEditor.ShowDialog()
                    BButtonEditTlacidlo.EditValue = formRichEditor.BRichEditControl1.Options.DocumentSaveOptions.CurrentFileName
                Else
                    Fw.Win.Info.Zakaz(String.Format(MLString.ml_string(2207, "Súbor {0} neexistuje!"), BButtonEditTlacidlo.EditValue))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each of the twelve ButtonClick handlers from here down only passes its own editor to
    ''' BButtonEditTlacidla. Adding a template slot therefore needs a binding in Load, a default
    ''' block in NastavSablony and a handler like these.
    ''' </summary>
    Private Sub BButtonEditSablonaVychUvodElektricke_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaVychUvodElektricke.ButtonClick
        BButtonEditTlacidla(Me.BButtonEditSablonaVychUvodElektricke, e)
    End Sub

    Private Sub BButtonEditSablonaVychElektrickeHromadnaRS_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaVychElektrickeHromadnaRS.ButtonClick
        BButtonEditTlacidla(Me.BButtonEditSablonaVychElektrickeHromadnaRS, e)
    End Sub

    Private Sub BButtonEditSablonaVychZaverElektricke_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaVychZaverElektricke.ButtonClick
        BButtonEditTlacidla(Me.BButtonEditSablonaVychZaverElektricke, e)
    End Sub

    Private Sub BButtonEditSablonaVychUvodPlynove_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaVychUvodPlynove.ButtonClick
        BButtonEditTlacidla(Me.BButtonEditSablonaVychUvodPlynove, e)
    End Sub

    Private Sub BButtonEditSablonaVychPlynoveHromadnaRS_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaVychPlynoveHromadnaRS.ButtonClick
        BButtonEditTlacidla(Me.BButtonEditSablonaVychPlynoveHromadnaRS, e)
    End Sub

    Private Sub BButtonEditSablonaVychZaverPlynove_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaVychZaverPlynove.ButtonClick
        BButtonEditTlacidla(Me.BButtonEditSablonaVychZaverPlynove, e)
    End Sub

    Private Sub BButtonEditSablonaVychUvodTlakove_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaVychUvodTlakove.ButtonClick
        BButtonEditTlacidla(Me.BButtonEditSablonaVychUvodTlakove, e)
    End Sub

    Private Sub BButtonEditSablonaVychTlakoveHromadnaRS_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaVychTlakoveHromadnaRS.ButtonClick
        BButtonEditTlacidla(Me.BButtonEditSablonaVychTlakoveHromadnaRS, e)
    End Sub

    Private Sub BButtonEditSablonaVychZaverTlakove_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaVychZaverTlakove.ButtonClick
        BButtonEditTlacidla(Me.BButtonEditSablonaVychZaverTlakove, e)
    End Sub

    Private Sub BButtonEditSablonaVychUvodZdvihacie_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaVychUvodZdvihacie.ButtonClick
        BButtonEditTlacidla(Me.BButtonEditSablonaVychUvodZdvihacie, e)
    End Sub

    Private Sub BButtonEditSablonaVychZdvihacieHromadnaRS_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaVychZdvihacieHromadnaRS.ButtonClick
        BButtonEditTlacidla(Me.BButtonEditSablonaVychZdvihacieHromadnaRS, e)
    End Sub

    ''' <summary>
    ''' Last of the twelve forwarding handlers, covering the fourth group's Zaver editor bound to
    ''' VtzSablonyVychZaverZdvihacie.
    ''' </summary>
    Private Sub BButtonEditSablonaVychZaverZdvihacie_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSablonaVychZaverZdvihacie.ButtonClick
        BButtonEditTlacidla(Me.BButtonEditSablonaVychZaverZdvihacie, e)
    End Sub

End Class
