' Edit form for one tPamMzdove record, which is tied to an employment record (tPamPracovnyPomer)
' and a payroll item definition. InitProperties, run from the parameterised constructor, binds the
' editors and sets default validity dates. It also builds the list of definition Oids through
' NaplnZoznam and opens the detail panel on its own unit of work. Choosing a definition in the
' lookup loads that definition's parent record into the panel. Closing the form disposes the
' definition collection and the panel's unit of work.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Public Class EditMzdovePolozky
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Oids of the definitions kept by NaplnZoznam. The same list is also handed to
    ''' tDefiniciaMzdovaPolozka.Zoznam.
    ''' </summary>
    Dim lZoznam As List(Of System.Guid) = Nothing
    ''' <summary>
    ''' Lookup source for payroll item definitions. It is created in InitProperties and disposed in
    ''' FormClosed.
    ''' </summary>
    Dim lMzdovePolozkyCollection As XPCollectionSun

#Region "Konstruktory a properties"
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' InitProperties is skipped in design mode, so the designer never touches EditObject or the
    ''' application data.
    ''' </summary>
    Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub
#End Region 'Konstruktory a properties

#Region "Manualne spravene"

    Public Overrides Sub InitPanels()

        MyBase.InitPanels()
    End Sub

    Private Sub NaplnZoznam(ByRef in_MzdovaPolozkaCollection As ObneDor.Fw.Data.XPCollectionSun)
        lZoznam = New List(Of System.Guid)

        ' This sorting replaces the Poradie2/Nazov sort given when the collection was created, and
        ' it stays in force for the lookup afterwards.
        Dim Radiaca As SortingCollection = New SortingCollection
        Radiaca.Add(New SortProperty("Skupina", DevExpress.Xpo.DB.SortingDirection.Ascending))
        Radiaca.Add(New SortProperty("Kod", DevExpress.Xpo.DB.SortingDirection.Ascending))
        Radiaca.Add(New SortProperty("PlatnostOd", DevExpress.Xpo.DB.SortingDirection.Descending))
        Radiaca.Add(New SortProperty("Nazov", DevExpress.Xpo.DB.SortingDirection.Ascending))
        in_MzdovaPolozkaCollection.Sorting = Radiaca

        Dim sKodPrechodny As String = String.Empty

        ' With PlatnostOd descending, the first item in each run of equal Kod is the newest
        ' version, and only that one is kept. Example: Kod 100 (newer), Kod 100 (older), Kod 200
        ' gives two Oids. A Kod repeated under another Skupina starts a new run.
        For Each Polozka As tDefiniciaMzdovaPolozka In in_MzdovaPolozkaCollection
            If Not Polozka.Kod = sKodPrechodny Then
                lZoznam.Add(Polozka.Oid)
            End If
            sKodPrechodny = Polozka.Kod
        Next
        tDefiniciaMzdovaPolozka.Zoznam = lZoznam
    End Sub 'NaplnZoznam

    Private Sub EditMzdovePolozky_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        lZoznam = Nothing
        lMzdovePolozkyCollection.Dispose()
        UPanelMzdPol1.Uow.Dispose()
    End Sub 'EditMzdovePolozky_FormClosed

    Private Sub BSearchLookUpMzdovaPolozka_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpMzdovaPolozka.EditValueChanged
        If DataSpolFun.MaHodnotu(BSearchLookUpMzdovaPolozka.EditValue) Then
            ' The panel shows the selected definition's RodicMzdovejPolozky, not the selected
            ' definition itself.
            UPanelMzdPol1.RecordId = DirectCast(BSearchLookUpMzdovaPolozka.EditValue, tDefiniciaMzdovaPolozka).RodicMzdovejPolozky.Oid
            UPanelMzdPol1.RecordRead()
        End If
    End Sub

    Private Sub EditMzdovePolozky_PoNacitaniRozlozenia() Handles Me.PoNacitaniRozlozenia
        If Not ParentObject Is Nothing Then
            ' When a parent exists, the employment lookup is disabled, so focus starts on the
            ' payroll item lookup.
            BSearchLookUpMzdovaPolozka.Select()
        Else
            BSearchLookUpEditXnoPracovnyPomer.Select()
        End If
    End Sub

    Private Sub BSearchLookUpEditXnoPracovnyPomer_Validated(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoPracovnyPomer.Validated
        ' MinValue means the date was never set. Without a parent, it defaults to day 1 of month
        ' Obdobie in year Rok of the current application period.
        If DirectCast(Me.EditObject, ObneDor.EcoSun.Data.tPamMzdove).PlatnostOd = DateTime.MinValue Then
            If ParentObject Is Nothing Then
                DirectCast(Me.EditObject, ObneDor.EcoSun.Data.tPamMzdove).PlatnostOd = New DateTime(Me.AplikaciaData.ROT.AppRok.Rok.ToInteger, Me.AplikaciaData.ROT.Obdobie, 1)
            End If
        End If
    End Sub
#End Region 'Manualne spravene

    Private Sub InitProperties()
        BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        If Not Me.ParentObject Is Nothing Then
            ' Looks up the employment record whose Oid matches the parent object within the edit
            ' unit of work, and locks the lookup so it can't be changed.
            DirectCast(Me.EditObject, ObneDor.EcoSun.Data.tPamMzdove).PamPracovnyPomer = DirectCast(Me.EditObject.Uow.FindObject(GetType(ObneDor.EcoSun.Data.tPamPracovnyPomer), DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", tPamPracovnyPomer.Fields.Oid.PropertyName), DirectCast(Me.ParentObject, ObneDor.Fw.Data.XPObjectBase).Oid)), ObneDor.EcoSun.Data.tPamPracovnyPomer)
            BSearchLookUpEditXnoPracovnyPomer.Enabled = False
        End If
        BindSearchLookUpEdit(BSearchLookUpEditXnoPracovnyPomer, "CelyNazovPP", New XPCollectionSun(Me.EditObject.Uow, GetType(tPamPracovnyPomer)), "PamPracovnyPomer!", New String() {tPamPracovnyPomer.Fields.Cislo.PropertyName, String.Format("{0}.{1}", tPamPracovnyPomer.Fields.Zamestnanec.PropertyName, "PriezviskoMenoTitul")}, 0)

        ' For a new record with a parent employment, PlatnostOd is the later of the employment
        ' start and the first day of the current period.
        If EditMod() = EditMod.TlacitkoNovy Then
            If Not Me.ParentPanel Is Nothing Then
                If Not Me.ParentPanel.ParentObject Is Nothing Then
                    If DirectCast(Me.ParentPanel.ParentObject, ObneDor.EcoSun.Data.tPamPracovnyPomer).Zaciatok > New DateTime(Me.EditObject.oAplikaciaData.ROT.AppRok.Rok.ToInteger, Me.EditObject.oAplikaciaData.ROT.Obdobie, 1) Then
                        DirectCast(Me.EditObject, ObneDor.EcoSun.Data.tPamMzdove).PlatnostOd = DirectCast(Me.ParentPanel.ParentObject, ObneDor.EcoSun.Data.tPamPracovnyPomer).Zaciatok
                    Else
                        DirectCast(Me.EditObject, ObneDor.EcoSun.Data.tPamMzdove).PlatnostOd = New DateTime(Me.EditObject.oAplikaciaData.ROT.AppRok.Rok.ToInteger, Me.EditObject.oAplikaciaData.ROT.Obdobie, 1)
                    End If
                End If
            End If
        End If

        BindXpoTextEdit(BTextEditCiastka, "Ciastka")
        BindXpoDateEdit(BDateEditPlatnostOD, "PlatnostOd")
        BindXpoDateEdit(BDateEditPlatnostDO, "PlatnostDo")
        Dim Kriterium As DevExpress.Data.Filtering.CriteriaOperator
        ' Only definitions with Vstupné_kmeňové visibility that are already valid by the first day
        ' of the current period are loaded.
        Kriterium = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And {1}<=?", _
                                                                                   tDefiniciaMzdovaPolozka.Fields.Viditelnost.PropertyName, _
                                                                                   tDefiniciaMzdovaPolozka.Fields.PlatnostOd.PropertyName), _
                                                                                   enumViditelnostMzdovychPoloziek.Vstupné_kmeňové, _
                                                                                   New DateTime(Me.AplikaciaData.ROT.AppRok.Rok.ToInteger, Me.AplikaciaData.ROT.Obdobie, 1))
        lMzdovePolozkyCollection = New XPCollectionSun(Me.EditUnitOfWork, GetType(tDefiniciaMzdovaPolozka), _
                                      Kriterium, _
                                      New SortProperty(tDefiniciaMzdovaPolozka.Fields.Poradie2.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending), _
                                          New SortProperty(tDefiniciaMzdovaPolozka.Fields.Nazov.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))
        NaplnZoznam(lMzdovePolozkyCollection)
        ' The Filtrovat condition is added only after NaplnZoznam has gone through the collection,
        ' so the Oid list comes from the unrestricted set.
        lMzdovePolozkyCollection.Criteria = lMzdovePolozkyCollection.Criteria And DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?", tDefiniciaMzdovaPolozka.Fields.Filtrovat.PropertyName), True)
        BindSearchLookUpEdit(BSearchLookUpMzdovaPolozka, "Nazov", lMzdovePolozkyCollection, "MzdovaPolozka!", New String() {tDefiniciaMzdovaPolozka.Fields.Kod.PropertyName, tDefiniciaMzdovaPolozka.Fields.Nazov.PropertyName}, 0)
        BSearchLookUpMzdovaPolozka.PamEnter = True
        ' The panel gets a separate unit of work from the form's edit unit of work. FormClosed
        ' disposes it.
        UPanelMzdPol1.Uow = New UnitOfWorkEcoSun(Me.AplikaciaData)
        UPanelMzdPol1.Level = 1
        InitPanels()
    End Sub

End Class
End Namespace
