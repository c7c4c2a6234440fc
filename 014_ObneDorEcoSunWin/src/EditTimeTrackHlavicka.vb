' Edits a time-tracking header record by binding its text, memo, date, color and searchable case
' lookup to controls. New records get the current user and time, and a child grid edits the
' Polozky items through EditTimeTrackPolozka forms.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports DevExpress.Data
Imports DevExpress.XtraGrid


Public Class EditTimeTrackHlavicka

#Region " Create "

    Public Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.new(EDP)
        InitializeComponent()
        ' Must follow InitializeComponent, because the bindings need the designer-created
        ' controls; the parameterless constructor binds nothing.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BMemoEditPopis, "Popis")
        BindXpoTextEdit(BTextEditUziv, "Uzivatel.LoginMeno")
        BindXpoTextEdit(BTextEditDatum, "Datum")

        ' The lookup lists tPripad records from this form's own unit of work and shows four
        ' columns.
        BindSearchLookUpEdit(BSearchLookUpEditXnoPripad, "Popis", New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tPripad)), "Projekt!", New String() {"Popis", "Organizacia.Nazov", "Zodpovedny.LoginMeno", "Datum"}, 0)
        BindXpoColorEdit(BColorPickEditFarba, "Farba")


        If Me.EditMod = ObneDor.Fw.Win.EditMod.NewRecord Then
            ' The user is loaded through EditUnitOfWork so that it shares the edited header's unit
            ' of work.
            TimeTrackHlavicka.Uzivatel = AplikaciaData.AktualnyUzivatelFromUnit(EditUnitOfWork)
            TimeTrackHlavicka.Datum = Now
        End If

        UPanelGridTimeTrakingPolozky.InitAsChildEdit(TimeTrackHlavicka, "Polozky", GetType(EditTimeTrackPolozka), AplikaciaWin, True, Nothing, True)

        InitPanels()

    End Sub

    Private ReadOnly Property TimeTrackHlavicka() As tTimeTrackHlavicka
        Get
            Return CType(Me.EditObject, tTimeTrackHlavicka)
        End Get
    End Property

#End Region

    Private Sub EditHS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If EditMod = ObneDor.Fw.Win.EditMod.NewRecord Then
        End If
    End Sub

End Class
