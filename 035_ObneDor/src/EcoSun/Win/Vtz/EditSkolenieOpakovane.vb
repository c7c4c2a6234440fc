' Edit form for a repeated training record. On load, outside design mode, it binds the date,
' check, text and lookup editors to the edited object's fields and shows the trained person as
' read-only text. The completed checkbox controls a layout group's enabled state and sets or
' clears the date field, and saving and closing refreshes the parent panel's grid.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Vtz
Public Class EditSkolenieOpakovane
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()
    End Sub
    
    Private Sub InitProperties()
        BindXpoDateEdit(BDateEditPlanovanyTermin, Data.tSkolenieOpakovane.Fields.Termin.PropertyName)
        BindXpoDateEdit(BDateEditDatumSkolenia, Data.tSkolenieOpakovane.Fields.Datum.PropertyName)
        BindXpoCheckEdit(BCheckEditKalendar, Data.tSkolenieOpakovane.Fields.Kalendar.PropertyName)
        BindXpoCheckEdit(BCheckEditDokoncene, Data.tSkolenieOpakovane.Fields.Dokoncene.PropertyName)
        BindXpoTextEdit(BTextEditSkolenieZadanie, Data.tSkolenieOpakovane.Fields.Zadanie.PropertyName)
        BindXpoTextEdit(BMemoEditPopisUlohy, Data.tSkolenieOpakovane.Fields.PopisUlohy.PropertyName)

        ' The responsible-person lookup is filled from the valid users read through this form's
        ' edit unit of work.
        BindXpoLookup(BLookUpEditXnoZodpovedny, Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName,
                       Fw.Data.DataSpolFun.XpColPlatniUzivatelia(Me.EditUnitOfWork, Nothing),
                       Data.tSkolenia.Fields.Zodpovedny.PropertyName & "!",
                       New String() {Fw.Data.tUzivatel.Fields.LoginMeno.PropertyName})

        BTextEditSkolenaOsoba.Text = CType(EditObject, Data.tSkolenieOpakovane).OsobaSkolena.CeleMenoBezFunkcie
        ' The trained person is display-only, so the editor is disabled and not bound.
        BTextEditSkolenaOsoba.Enabled = False
    End Sub

    Public Overrides Sub BarKlikNovy()
        MyBase.BarKlikNovy()
    End Sub

    Public Overrides Sub BarKlikUlozZavri()
        MyBase.BarKlikUlozZavri()

        ' The refresh runs only after the base save-and-close, and it is skipped when the form has
        ' no parent panel.
        If ParentPanel IsNot Nothing Then
            ParentPanel.RefreshGrid()

        End If

    End Sub

    Private Sub EditSkolenieOpakovane_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If
        ' This call sits outside the design-mode check, so it runs on every load; opening a
        ' completed record therefore sets Datum to the current time.
        NastavLCGroupDokoncene(CType(CType(EditObject, Data.tSkolenieOpakovane), Data.tUloha).Dokoncene)
    End Sub

    Private Sub BCheckEditDokoncene_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDokoncene.CheckedChanged
        ' Reads Dokoncene from the edited object, not from the editor's checked state.
        NastavLCGroupDokoncene(CType(CType(EditObject, Data.tSkolenieOpakovane), Data.tUloha).Dokoncene)
    End Sub

    Private Sub NastavLCGroupDokoncene(ByVal lNastavit As Boolean)
        LCGroupDokoncene.Enabled = lNastavit
        If Not lNastavit Then
            CType(CType(EditObject, Data.tSkolenieOpakovane), Data.tUloha).Datum = Nothing
        Else
            CType(CType(EditObject, Data.tSkolenieOpakovane), Data.tUloha).Datum = Now
        End If
    End Sub
End Class
End Namespace
