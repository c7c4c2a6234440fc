' Settings page that binds shift colours, shift start times, the attendance-system choice, an
' attendance import folder and Kredit7 export options to the user and global settings objects. On
' Load, which does nothing in design mode or in the Lite configuration, it captions the four shift
' rows and fills each colour combo with swatches before binding every editor to its setting. The
' two folder buttons open a browser dialog and write the chosen path into the global settings. The
' time editors cut their value down to hour and minute when they lose focus.
Option Compare Text

Imports ObneDor.EcoSun.Data

Public Class parPamPlanKal
    Inherits ObneDor.EcoSun.Win._parEcoSun
    Dim lListColor = New List(Of Color)

#Region " ** constructors ** "
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
#End Region

#Region " ** overriden functions ** "
    ''' <summary>
    ''' Returns True whatever the page holds, so this page raises no validation errors.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function
#End Region

    Private Sub parCrmXapi_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
#If Not Config = "Lite" Then
        ' In the designer nothing below runs, so the layout shows no captions, swatches or
        ' bindings.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        ' Enum names use underscores for spaces. Replacing them gives the caption, for example
        ' Denná_smena becomes "Denná smena".
        LayoutControlItemSmena0.Text = enumDruhSmeny.Denná_smena.ToString.Replace("_", " ")
        LayoutControlItemSmena1.Text = enumDruhSmeny.Ranná_smena.ToString.Replace("_", " ")
        LayoutControlItemSmena2.Text = enumDruhSmeny.Poobedňajšia_smena.ToString.Replace("_", " ")
        LayoutControlItemSmena3.Text = enumDruhSmeny.Nočná_smena.ToString.Replace("_", " ")

        ' The combos get their items here, before the bindings below push stored values into them.
        CreateImageList(BImageComboBoxEditFarba0)
        CreateImageList(BImageComboBoxEditFarba1)
        CreateImageList(BImageComboBoxEditFarba2)
        CreateImageList(BImageComboBoxEditFarba3)

        ' Each shift's combo value is the index of its appointment label, stored in the user's
        ' settings rather than the global ones.
        BImageComboBoxEditFarba0.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.PamSmenaFarba0.PropertyName, True))
        BImageComboBoxEditFarba1.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.PamSmenaFarba1.PropertyName, True))
        BImageComboBoxEditFarba2.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.PamSmenaFarba2.PropertyName, True))
        BImageComboBoxEditFarba3.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.PamSmenaFarba3.PropertyName, True))

        SetParams(BEnumGridLookUpEditDochSystem, NastaveniaPamGlobal, "DochadzkovySystem", GetType(enumDochadzkovySystem))
        BButtonEditImportDochadzky.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, NameOf(tNastaveniaPamGlobal.AdresaImportuDoch), True))

        BCheckEditVyhodnocujPamDochadzku.Text = My.Resources.NastaveniaparPamPlanKalVlastnaEvidenciaDochadzky
        BCheckEditVyhodnocujPamDochadzku.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, NameOf(tNastaveniaPamGlobal.VyhodnocovatDochadzku), True))

        BCheckEditExportovatKredit7.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, NameOf(tNastaveniaPamGlobal.ExportKredit7), True))
        BButtonEditCestaKredit7.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, NameOf(tNastaveniaPamGlobal.CestaPreKredit7), True))

        BTimeEditZaciatokSmeny0.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, NameOf(tNastaveniaPamGlobal.ZaciatokSmeny0), True))
        BTimeEditZaciatokSmeny1.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, NameOf(tNastaveniaPamGlobal.ZaciatokSmeny1), True))
        BTimeEditZaciatokSmeny2.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, NameOf(tNastaveniaPamGlobal.ZaciatokSmeny2), True))
        BTimeEditZaciatokSmeny3.DataBindings.Add(New Binding("EditValue", NastaveniaPamGlobal, NameOf(tNastaveniaPamGlobal.ZaciatokSmeny3), True))

        OznacGlobalnePrvky(Me.BLayoutControl1)
#End If
    End Sub

    ''' <summary>
    ''' Creates a new scheduler storage only to read its appointment labels. Every label except
    ''' "Important" becomes a 32x32 swatch in its named colour and a combo item. The item's value is
    ''' the label's position in the collection, and its image index is the swatch's position in the
    ''' image list.
    ''' </summary>
    Private Sub CreateImageList(ByRef in_Combo As Fw.Win.bImageComboBoxEdit)
#If Not Config = "Lite" Then
        Dim myStorage As Fw.Win.bSchedulerStorage = New Fw.Win.bSchedulerStorage
        Dim lAppointmentLabels As DevExpress.XtraScheduler.AppointmentLabelCollection = myStorage.Appointments.Labels

        Dim lImageList As New ImageList
        Dim icount As Integer = 0
        Dim iAllIcon As Integer = 0
        For Each item As DevExpress.XtraScheduler.IAppointmentLabel In lAppointmentLabels
            ' "Important" is left out of the choices but still counted, so later items keep their
            ' collection position as their value. With labels plain, Important, plain, the items
            ' are value 0 with image 0 and value 2 with image 1.
            If item.DisplayName = "Important" Then
                icount += 1
            Else

                Dim image As System.Drawing.Bitmap = New System.Drawing.Bitmap(32, 32)
                Dim graphics As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(image)
                graphics.FillRectangle(New SolidBrush(System.Drawing.Color.FromName(item.NamedColorValue)), 0, 0, 32, 32)
                lImageList.Images.Add(image)

                ' The description is empty, so the combo shows only the colour swatch.
                in_Combo.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(String.Empty, icount, iAllIcon))
                icount += 1
                iAllIcon += 1
            End If

        Next

        ' The images are assigned as LargeImages. The iAllIcon indices given to the items point
        ' into this list.
        in_Combo.Properties.LargeImages = lImageList
#End If

    End Sub

    ''' <summary>
    ''' Runs on the button click, despite its name. The dialog starts at C:\. If that folder is
    ''' missing, the code tries to create it, and a failure only shows a message before the dialog
    ''' opens anyway.
    ''' </summary>
    Private Sub BButtonEditImportDochadzky_EditValueChanged(sender As Object, e As EventArgs) Handles BButtonEditImportDochadzky.ButtonClick
        Dim dialog As New FolderBrowserDialog

        dialog.RootFolder = Environment.SpecialFolder.MyComputer
        dialog.SelectedPath = "C:\"
        dialog.Description = My.Resources.NastaveniaparPamPlanKalPriecinokPreImportDochadzky

        If My.Computer.FileSystem.DirectoryExists(dialog.SelectedPath) = False Then
            Try
                My.Computer.FileSystem.CreateDirectory(dialog.SelectedPath)
            Catch ex As Exception
                Fw.Win.Info.Zakaz(My.Resources.NastaveniaparEcoSunNieJeMozneVytvoritPriecinok & dialog.SelectedPath & """!")
            End Try
        End If


        ' On OK the path goes into both the settings object and the editor, so they agree at once.
        ' On cancel both keep their old values.
        If dialog.ShowDialog() = DialogResult.OK Then
            NastaveniaPamGlobal.AdresaImportuDoch = dialog.SelectedPath
            Me.BButtonEditImportDochadzky.EditValue = NastaveniaPamGlobal.AdresaImportuDoch
        End If
    End Sub


    ''' <summary>
    ''' One handler serves all four shift start editors.
    ''' </summary>
    Private Sub BTimeEditZaciatokSmeny0_LostFocus(sender As Object, e As EventArgs) Handles BTimeEditZaciatokSmeny0.LostFocus, BTimeEditZaciatokSmeny1.LostFocus, BTimeEditZaciatokSmeny2.LostFocus, BTimeEditZaciatokSmeny3.LostFocus
        Dim lValue As Object
        lValue = CType(sender, Fw.Win.bTimeEdit).EditValue
        ' An empty editor holds DBNull and is left as it is.
        If IsDBNull(lValue) = True Then
            Exit Sub
        End If
        ' A new Date starts at midnight of the minimum date. Adding only the hour and minute drops
        ' the day and the seconds, so 14:37:52 on any day becomes 14:37 on that minimum date.
        Dim lDateTime As New Date
        lDateTime = lDateTime.AddHours(CDate(lValue).Hour)
        CType(sender, Fw.Win.bTimeEdit).EditValue = lDateTime.AddMinutes(CDate(lValue).Minute)
    End Sub

    ''' <summary>
    ''' Does the same as the import folder handler, but for the Kredit7 export path.
    ''' </summary>
    Private Sub BButtonEditExportKredit7_EditValueChanged(sender As Object, e As EventArgs) Handles BButtonEditCestaKredit7.ButtonClick
        Dim dialog As New FolderBrowserDialog

        dialog.RootFolder = Environment.SpecialFolder.MyComputer
        dialog.SelectedPath = "C:\"
        dialog.Description = My.Resources.NastaveniaparPamPlanKalPriecinokPreExportKredit7

        If My.Computer.FileSystem.DirectoryExists(dialog.SelectedPath) = False Then
            Try
                My.Computer.FileSystem.CreateDirectory(dialog.SelectedPath)
            Catch ex As Exception
                Fw.Win.Info.Zakaz(My.Resources.NastaveniaparEcoSunNieJeMozneVytvoritPriecinok & dialog.SelectedPath & """!")
            End Try
        End If

        If dialog.ShowDialog() = DialogResult.OK Then
            NastaveniaPamGlobal.CestaPreKredit7 = dialog.SelectedPath
            Me.BButtonEditCestaKredit7.EditValue = NastaveniaPamGlobal.CestaPreKredit7
        End If
    End Sub
End Class
