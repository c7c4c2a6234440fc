' Edit form for a tKategoriaPripadu2 record. The parameterized constructor binds the number, code,
' name and type editors to that record's fields, and binds the final-approval mail editor only
' when the shared CC flag is set. When the form loads for a new record, the type defaults to
' Obchod and focus moves to the name editor.
Option Compare Text

Imports DevExpress.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditKategoriaPripadu
    Inherits _frmEditDetail

    ''' <summary>
    ''' Skips InitProperties, so no editor is bound to data when the form is built this way.
    ''' </summary>
    Public Sub New()
        MyBase.New

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        Me.BindXpoTextEdit(BCalcEditCislo, tKategoriaPripadu2.Fields.Cislo.PropertyName)
        Me.BindXpoTextEdit(BTextEditKod, tKategoriaPripadu2.Fields.Kod.PropertyName)
        Me.BindXpoTextEdit(BTextEditNazov, tKategoriaPripadu2.Fields.Nazov.PropertyName)
        Me.BindImageComboBoxEditEnum(BLookUpEditTyp, GetType(eTypPripadu), tKategoriaPripadu2.Fields.Typ.PropertyName, False)

        ' CType throws if AplikaciaData is not an AplikaciaDataEcosun.
        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.CC Then
            Me.BindXpoTextEdit(BTextEditFinalneSchvalenieMail, "FinalneSchvalenieMail")
        End If
    End Sub

    Private Sub EditKategoriaPripadu_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Defaults apply only to new records, so existing records keep their bound values.
        If EditMod = EditMod.EM_New Then
            LoadInitControls()
        End If
    End Sub

    Private Sub LoadInitControls()
        BLookUpEditTyp.EditValue = eTypPripadu.Obchod
        BTextEditNazov.Select()
    End Sub


    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim currentlayoutversion As String = CType(sender, bLayoutControl).LayoutVersion
        ' Because Option Compare Text is on, a difference only in letter case is not treated as a
        ' mismatch; any real mismatch resets the form to the default layout.
        If e.PreviousVersion <> currentlayoutversion Then
            BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub
End Class
