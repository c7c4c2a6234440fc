' Edit form for a contact-importance record that binds a name field, an activity-type grid lookup
' and a month count to the edited object through the form's edit unit of work. The activity lookup
' lists each type's picture in its own column and shows the selected type's picture on its picture
' button, with a default clip when the type has no picture. The layout item for the planned action
' is shown only when the shared app data's Doxx flag is set.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports System.IO

Public Class EditDolezitostKontaktu

    Public Sub New()
        InitializeComponent()

    End Sub
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Runs after InitializeComponent because it binds controls that the designer code creates.
        InitProperties()
    End Sub

    Private Sub InitProperties()


        BGridLookUpPlanAktivita.ZapniPictureButtons = True
        BindXpoTextEdit(BTextEditNazov, NameOf(tDolezitostKontaktu.Nazov))
        ' The column list includes the picture field, so PridajObrazokDoAktivity on the next line
        ' can find that column in the lookup's grid view. The binding must therefore come first.
        BindXpoGridLookup(BGridLookUpPlanAktivita, tTypAktivity.Fields.Nazov.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tTypAktivity)), NameOf(tDolezitostKontaktu.PlanAktivita) & "!", {tTypAktivity.Fields.Nazov.PropertyName, NameOf(tTypAktivity.ObrazokAktivity)}, 0)
        PridajObrazokDoAktivity(BGridLookUpPlanAktivita)
        BindXpoTextEdit(BCalcEditPocMesiacov, NameOf(tDolezitostKontaktu.PocetMesiacov))

        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Doxx Then
            LayoutControlPlanovanaAkcia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

    End Sub


    Private Sub BGridLookUpPlanAktivita_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpPlanAktivita.EditValueChanged
        ZmenObrazokNaLokupe(sender)
    End Sub


    Private Sub ZmenObrazokNaLokupe(ByVal lSender As Object)
        Dim bluj As bGridLookUpEditXno = CType(lSender, bGridLookUpEditXno)

        ' While the dropdown is open the picture is left alone, so it changes only after the user
        ' commits a selection.
        If bluj.IsPopupOpen Then Exit Sub
        If Not IsNothing(bluj.EditValue) AndAlso bluj.EditValue.ToString = "[Not Specified]" Then
            Exit Sub
        End If
        If DataSpolFun.MaHodnotu(bluj.EditValue) Then

            Dim luj As tTypAktivity = CType(bluj.EditValue, tTypAktivity)
            If Not luj Is Nothing Then
                If luj.ObrazokAktivity IsNot Nothing Then
                    Dim bari() As Byte = luj.ObrazokAktivity
                    Dim byteArray As Byte() = bari
                    Dim stream As New MemoryStream
                    stream.Write(byteArray, 0, byteArray.Length)
                    ' The stream is rewound so Image.FromStream reads the image bytes from the
                    ' beginning rather than from the end of the written data.
                    stream.Position = 0

                    Dim lobr As Image = Image.FromStream(stream)
                    If Not lobr Is Nothing Then
                        bluj.PictureButtons.Image = lobr
                    Else
                        bluj.PictureButtons.Image = My.Resources.None_clip
                    End If
                Else
                    bluj.PictureButtons.Image = My.Resources.None_clip
                End If
            End If
        End If

    End Sub

    Public Shared Sub PridajObrazokDoAktivity(ByVal LookUpAktivita As bGridLookUpEditXno)
        ' Skipped in the designer so the grid view isn't reconfigured at design time.
        If Systemove.IsDesignMode Then Exit Sub

        Dim jepic As New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit

        Dim gridColumn As DevExpress.XtraGrid.Columns.GridColumn = Nothing
        gridColumn = CType(LookUpAktivita.Properties.View, DevExpress.XtraGrid.Views.Grid.GridView).Columns.Item(NameOf(tTypAktivity.ObrazokAktivity))

        LookUpAktivita.VypniEditTlacitka = True


        ' Setup runs only when the lookup's view has a picture column, so a lookup without it is
        ' left as it is.
        If Not gridColumn Is Nothing Then
            gridColumn.Caption = " "
            jepic.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
            jepic.NullText = " "
            CType(LookUpAktivita.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).RepositoryItems.Add(jepic)

            LookUpAktivita.ZapniPictureButtons = True

            gridColumn.ColumnEdit = jepic
            ' Set a visible column index.
            gridColumn.VisibleIndex = 0
            ' A 20-pixel column at index 0 shows each activity's picture as a small first-column
            ' icon.
            gridColumn.Width = 20


        End If

    End Sub


End Class
