''' <summary>
''' Extends the date-range dialog with a second choice: which records to process, being the current
''' selection, rows marked with X, rows marked with V, or all records in the period. The constructor
''' builds this combo in code, preselects the caller's value and inserts it into the base dialog's
''' layout below the "date to" item. SposobOznacenia turns the combo's value back into the enum.
''' OnFormClosing prevents closing with OK while either date is missing.
''' </summary>
Public Class DialogZadajDatumOdDoASposobOznacenia
    Inherits DialogZadajDatumOdDo

    Private ReadOnly BImageComboBoxEditSposobOznacenia As bImageComboBoxEdit 'Pre spôsob výberu položiek

    Public ReadOnly Property SposobOznacenia As ObneDor.Fw.Data.eTypVyberu
        Get
            ' Each item's value is an enum member, so CInt returns that member's number; an empty
            ' EditValue becomes 0.
            Return CInt(BImageComboBoxEditSposobOznacenia.EditValue)
        End Get
    End Property

    Public Sub New(pNadpisOkna As String,
                   pPopis As String,
                   pOd As Date,
                   pDo As Date,
                   pSposobOznacenia As Data.eTypVyberu)
        MyBase.New(pNadpisOkna, pPopis, pOd, pDo)

        BImageComboBoxEditSposobOznacenia = New bImageComboBoxEdit With {
            .Name = "BImageComboBoxEditSposobOznacenia"
        }

        ' Replaces the default buttons with a single Close button, and the next line disables
        ' typing, so only listed items can be chosen.
        BImageComboBoxEditSposobOznacenia.Properties.Buttons.Clear()
        BImageComboBoxEditSposobOznacenia.Properties.Buttons.Add(New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close))
        BImageComboBoxEditSposobOznacenia.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        ' An image index of -1 gives the item no image.
        BImageComboBoxEditSposobOznacenia.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Aktuálny (vybrané záznamy)", Data.eTypVyberu.Aktualne_vybrany_riadok, -1))
        BImageComboBoxEditSposobOznacenia.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Označené klávesou X", Data.eTypVyberu.Vybrane_riadky_dataTAG_X, -1))
        BImageComboBoxEditSposobOznacenia.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Označené klávesou V", Data.eTypVyberu.Vybrane_riadky_dataTAG_V, -1))
        BImageComboBoxEditSposobOznacenia.Properties.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Všetky v období", Data.eTypVyberu.Všetky, -1))
        ' The preselection is shown only if this value matches one of the four item values.
        BImageComboBoxEditSposobOznacenia.EditValue = pSposobOznacenia

        ' Dorobenie úpravy dialógového okna pre nové kontroly
        Me.BLayoutControl1.BeginUpdate()
        ' EndUpdate runs in Finally, so the layout resumes redrawing even if inserting the control
        ' fails.
        Try
            Me.BLayoutControl1.Controls.Add(BImageComboBoxEditSposobOznacenia)

            Dim Spozicka = Me.BLayoutControl1.AddItem("Spôsob výberu", BImageComboBoxEditSposobOznacenia, Me.LayoutControlItemDatumDo, DevExpress.XtraLayout.Utils.InsertType.Bottom)

            Spozicka.Name = "LayoutControlItemSposobOznacenia"

            ' Makes the window taller to fit the added row.
            Me.ClientSize = New System.Drawing.Size(380, 183)

        Finally
            Me.BLayoutControl1.EndUpdate()
        End Try

    End Sub

    Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
        ' Pred uzavrením okna ešte si overím že to čo vyplnil používateľ je validné

        If Me.DialogResult = DialogResult.OK Then

            ' Setting e.Cancel keeps the dialog open so the user can enter the missing date.
            ' Cancel and other results close without this check.
            If DatumOd = Nothing OrElse DatumDo = Nothing Then
                Info.Zakaz("Zadajte dátum od aj dátum do.")
                e.Cancel = True
            End If

        End If

        ' The base handler runs after this check and receives e, including any cancellation set
        ' above.
        MyBase.OnFormClosing(e)
    End Sub

End Class
