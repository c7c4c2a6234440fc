' Builds a bulk revision report for the PHP devices selected in a calling grid panel. The
' constructor that takes a unit of work stores it with the panel, then binds two lookups to
' collections filtered to the PHP kind. Load fills in default values. On the button click, the
' selected grid rows are gathered into a collection. A report object is created from the
' application's configured report type, and the date, inspection kind and location are passed to
' it as parameters before a preview is shown.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class HromadnaReviznaSpravaPHP
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' The caller supplies this unit of work; both lookup collections and the report collection are
    ''' created on it.
    ''' </summary>
    Private Uow As UnitOfWorkEcoSun
    Private EditCollection As XPCollectionSun
    Private EditObject As XPObjectObneDor
    Private Panel As uPanelGridZariadeniePHP

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        Me.InitializeComponent()
    End Sub
    Public Sub New(ByVal lUow As UnitOfWorkEcoSun, ByVal lAplikaciaWin As AplikaciaWin, ByVal lEditObject As XPObjectObneDor, ByVal lVolanyPanel As uPanelGridZariadeniePHP)
        MyBase.New(lAplikaciaWin)
        Me.InitializeComponent()
        Uow = lUow
        EditObject = lEditObject
        Panel = lVolanyPanel
        ' Runs only after Uow is assigned, because the lookup collections are built on it.
        InitProperties()
    End Sub
    Private Sub InitProperties()
        ' The criterion is parameterized, so only inspection kinds whose DruhVtz equals PHP are
        ' offered.
        SpolFun.BindXpoLookup(Me.BLookUpEditXnoDruhPrehliadky,
              tDruhPrehliadky.Fields.Nazov.PropertyName, New XPCollectionSun(Uow, GetType(tDruhPrehliadky), CriteriaOperator.Parse(NameOf(tDruhPrehliadky.DruhVtz) & " = ?", EnumDruhVTZ.PHP)), tPrehliadka.Fields.DruhPrehliadky.PropertyName & "!", {tDruhPrehliadky.Fields.Nazov.PropertyName}, Nothing, 0)
        ' Locations are limited to the PHP kind and to non-null descriptions, since Popis is what
        ' the report receives.
        SpolFun.BindXpoLookup(Me.BLookUpEditXnoUmiestnenie,
                            tUmiestnenie.Fields.Popis.PropertyName, New XPCollectionSun(Uow, GetType(tUmiestnenie), CriteriaOperator.Parse(NameOf(tUmiestnenie.DruhVtz) & " = ? And " & NameOf(tUmiestnenie.Popis) & " IS NOT NULL", EnumDruhVTZ.PHP)), "UmiestnenieObjekt!", {tUmiestnenie.Fields.Popis.PropertyName}, Nothing, 0)
    End Sub

    Private Sub BSimpleButtonZobrazitRS_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZobrazitRS.Click
        ' Kontrola či sú označené záznamy
        Dim SelectedRows As Integer() = Me.Panel.GridView.GetSelectedRows
        ' With nothing selected, a warning is shown and the method returns before any collection
        ' or report is created.
        If SelectedRows.Length = 0 Then
            Info.Vystraha("Musíte označiť aspoň jeden záznam !")
            Exit Sub
        End If

        ' The collection is recreated on each click, so the report gets only the current
        ' selection.
        EditCollection = New XPCollectionSun(Uow, GetType(tVtzZariadeniePHP), False)
        Dim RevRada As tVtzZariadeniePHP
        Dim NazovReportu As String
        Dim Report As ReportPrehladBase
        Dim DruhPrehl As tDruhPrehliadky
        Dim Umiest As tUmiestnenie
        Dim TextUmiestnenie As String

        For Each riadok In SelectedRows
            RevRada = CType(CType(Me.Panel.GridView.GetRow(riadok), XPObjectObneDor), tVtzZariadeniePHP)
            EditCollection.Add(RevRada)
        Next

        NazovReportu = "rptHromadnaReviznaSpravaPHP"
        ' The report type comes from the application settings and is created by reflection, so
        ' this argument order must match that type's constructor.
        Report = CType(Activator.CreateInstance(AplikaciaWin.SpolocneAppWin.TypReportu, New Object() {ObneDor.Fw.Win.AplikaciaWin.MainForm, Nothing, GetType(tVtzZariadeniePHP), EditCollection, NazovReportu, MyBase.Name.ToString(), String.Empty, Nothing, False}), ReportPrehladBase)

        ' If no date is chosen, the DatumPrehliadky parameter is not set at all.
        If DataSpolFun.MaHodnotu(Me.BDateEditDatumPrehliadky.EditValue) Then
            Report.rpt.SetReportParameter(CStr(CDate(Me.BDateEditDatumPrehliadky.EditValue)), "DatumPrehliadky")
        End If
        If DataSpolFun.MaHodnotu(Me.BLookUpEditXnoDruhPrehliadky.EditValue) Then
            DruhPrehl = CType(Me.BLookUpEditXnoDruhPrehliadky.EditValue, tDruhPrehliadky)
            Report.rpt.SetReportParameter(DruhPrehl.Nazov, "DruhPrehliadky")
        End If

        ' Builds the location text: lookup "Kotolňa" plus typed text "2. poschodie" gives "Kotolňa
        ' - 2. poschodie"; either one alone is used as is.
        TextUmiestnenie = String.Empty
        If DataSpolFun.MaHodnotu(Me.BTextUmiestnenie2.EditValue) Then
            TextUmiestnenie = CStr(Me.BTextUmiestnenie2.EditValue)
        End If
        If DataSpolFun.MaHodnotu(Me.BLookUpEditXnoUmiestnenie.EditValue) Then
            Umiest = CType(Me.BLookUpEditXnoUmiestnenie.EditValue, tUmiestnenie)
            If String.IsNullOrEmpty(TextUmiestnenie) Then
                TextUmiestnenie = Umiest.Popis
            Else
                TextUmiestnenie = Umiest.Popis & " - " & TextUmiestnenie
            End If
        End If
        ' Umiestnenie is set on every run and is an empty string when neither source has a value.
        Report.rpt.SetReportParameter(TextUmiestnenie, "Umiestnenie")

        Report.ShowPreviewReport(Nothing, Nothing, False)
        NazovReportu = Nothing
    End Sub

    Private Sub HromadnaReviznaSpravaPHP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The default date is today, and the inspection kind lookup is preset by its display text.
        Me.BDateEditDatumPrehliadky.EditValue = Today
        Me.BLookUpEditXnoDruhPrehliadky.Text = "Pravidelná prehliadka"
    End Sub
End Class
End Namespace
