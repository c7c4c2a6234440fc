' Form for editing one tZariadenieDokumentacia record, built on the shared detail-edit base form.
' The parameterised constructor binds the name, number, date, description and checkbox editors to
' the record's fields through the base-class helpers. When the form loads for an insert, the
' checkbox is switched on so a new record starts with that flag set.
Imports System.Windows.Forms
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Namespace EcoSun.Win.Vtz
Public Class EditZariadenieDokumentacia
    Inherits _frmEditDetail


    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Return
        InitProperties()
    End Sub
    Private Sub InitProperties()

        MyBase.BindXpoTextEdit(BTextEditNazov, tZariadenieDokumentacia.Fields.Nazov.PropertyName)
        MyBase.BindXpoTextEdit(BTextEditCislo, tZariadenieDokumentacia.Fields.Cislo.PropertyName)
        MyBase.BindXpoTextEdit(BDateEditDatum, tZariadenieDokumentacia.Fields.Datum.PropertyName)
        MyBase.BindXpoTextEdit(BMemoEditPopis, tZariadenieDokumentacia.Fields.Popis.PropertyName)
        MyBase.BindXpoCheckEdit(BCheckEditUvadzatNaRS, tZariadenieDokumentacia.Fields.UvadzatNaRS.PropertyName)

    End Sub

    Public Sub LoadInitControls()

        ' Only an unchecked value is changed, so a new record defaults to checked.
        If BCheckEditUvadzatNaRS.EditValue = False Then
            BCheckEditUvadzatNaRS.EditValue = True
        End If


    End Sub

    Private Sub EditZariadenieDokumentacia_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Existing records being edited keep their stored flag; only inserts get the default.
        If EditMod = Fw.Win.EditMod.Edit_Insert Then
            LoadInitControls()
        End If
    End Sub

End Class
End Namespace
