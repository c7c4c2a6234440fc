' A dialog form asks for one text, one date and one decimal number, each with a caption and a
' default value. The text and date rows also have an optional description. The constructor fills
' every editor and sets the date mask before the form is shown. The caller checks DialogResult and
' then reads the entered values back through Text1, Datum1 and Cislo1.
Imports ObneDor.Fw.Base

Public Class DialogZadajTextDatumCislo

    Public ReadOnly Property Text1 As String
        Get
            ' Reads straight from the editor, so it returns whatever the user left there, or the
            ' default if the field was not touched.
            Text1 = BTextEditText1.Text
        End Get
    End Property

    Public ReadOnly Property Datum1 As Date
        Get
            Datum1 = BDateEditDatum1.DateTime
        End Get
    End Property

    Public ReadOnly Property Cislo1 As Decimal
        Get
            ' Still returns the spin value when the number row is hidden, which is then the value
            ' passed as pDefaultHodnotaCislo1.
            Cislo1 = BSpinEditCislo1.Value
        End Get
    End Property

    Public Sub New(ByVal pNadpis As String, ByVal pNazovText1 As String, ByVal pDefaultHodnotaText1 As String, ByVal pPopisText1 As String,
                   ByVal pNazovDatum1 As String, ByVal pDefaultHodnotaDatum1 As Date, ByVal pPopisDatum1 As String, ByVal pDatumMaskaAjCas As Boolean,
                   ByVal pNazovCislo1 As String, ByVal pDefaultHodnotaCislo1 As Decimal, ByVal pSchovajCislo As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Text = pNadpis

        layText1.Text = pNazovText1
        Me.BTextEditText1.Text = pDefaultHodnotaText1
        ' An empty description hides its label, so no blank row takes up space in the layout.
        If pPopisText1.IsEmpty Then
            labelPopisText1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            labelPopisText1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            labelPopisText1.Text = pPopisText1
        End If

        layDatum1.Text = pNazovDatum1
        Me.BDateEditDatum1.DateTime = pDefaultHodnotaDatum1
        If pPopisDatum1.IsEmpty Then
            labelPopisDatum1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            labelPopisDatum1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            labelPopisDatum1.Text = pPopisDatum1
        End If
        ' The display format matches the edit mask, so the date looks the same whether or not the
        ' field has focus.
        Me.BDateEditDatum1.Properties.UseMaskAsDisplayFormat = True
        Me.BDateEditDatum1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatum1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        ' With time enabled, the mask adds hours, minutes and seconds, and the calendar allows
        ' time editing. Otherwise only the day, month and year are shown and edited.
        If pDatumMaskaAjCas Then
            Me.BDateEditDatum1.Properties.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm:ss"
            Me.BDateEditDatum1.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm:ss"
            Me.BDateEditDatum1.Properties.Mask.EditMask = "dd.MM.yyyy HH:mm:ss"
            Me.BDateEditDatum1.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.True
            Me.BDateEditDatum1.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Classic
            Me.BDateEditDatum1.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.True
        Else
            Me.BDateEditDatum1.Properties.DisplayFormat.FormatString = "dd.MM.yyyy"
            Me.BDateEditDatum1.Properties.EditFormat.FormatString = "dd.MM.yyyy"
            Me.BDateEditDatum1.Properties.Mask.EditMask = "dd.MM.yyyy"
            Me.BDateEditDatum1.Properties.CalendarTimeEditing = DevExpress.Utils.DefaultBoolean.False
        End If

        layCislo1.Text = pNazovCislo1
        Me.BSpinEditCislo1.Value = pDefaultHodnotaCislo1
        layCislo1.SetVisibility(Not pSchovajCislo, Not pSchovajCislo)


    End Sub
    Private Sub cmdZrusit_Click(sender As Object, e As System.EventArgs) Handles cmdZrusit.Click
        ' DialogResult is set before Close, so the caller can tell cancel from confirm after the
        ' form closes.
        DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As System.EventArgs) Handles cmdOK.Click
        DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

End Class
