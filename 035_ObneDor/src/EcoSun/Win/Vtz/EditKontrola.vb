' Edits one inspection check that belongs to a parent inspection. The constructor binds the
' lookups and fields. The Load handler sets the row order for new records, and the selection
' handlers copy data from the chosen check kind and turn the chosen result into flags. The device
' lookup is limited to the parent inspection's device and its items. The check-kind lookup is
' filtered by the inspection's kind and the device group's report category. Before saving, a
' failed check on a device whose category name matches one fixed label produces a defect record,
' reusing or creating a matching defect kind.
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Namespace EcoSun.Win.Vtz
Public Class EditKontrola
    ''' <summary>
    ''' Instance fields initialize after the base constructor runs, so this captures whatever
    ''' EditObject holds at that point; the handlers below read and write through this fixed
    ''' reference.
    ''' </summary>
    Public ReadOnly EditObjectKontrola As tKontrola = EditObject

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' The base constructor receives the parameters first, then the designer creates the controls,
    ''' and only then does InitProperties bind them, because binding before InitializeComponent
    ''' would find no controls.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' Add any initialization after the InitializeComponent() call.
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()
        Dim lXPCollectionSun As XPCollectionSun = Nothing
        Dim lPrehliadka As tPrehliadka = Nothing
        Dim lZariadenie As tZariadenie = Nothing
        Dim lCollectionZariadenia As XPCollectionSun = Nothing
        If ParentObject IsNot Nothing Then
            lPrehliadka = CType(ParentObject, tPrehliadka)
            If lPrehliadka IsNot Nothing Then
                lZariadenie = lPrehliadka.Zariadenie
                ' The collection starts with just the inspection's own device, selected by Oid,
                ' and each entry of the device's Polozky is appended, so the lookup offers that
                ' device plus its items.
                lXPCollectionSun = New XPCollectionSun(EditUnitOfWork, GetType(tZariadenie), CriteriaOperator.Parse("Oid = ?", lZariadenie.Oid))
                If lXPCollectionSun IsNot Nothing Then
                    lCollectionZariadenia = lZariadenie.Polozky
                    If lCollectionZariadenia IsNot Nothing Then
                        If lCollectionZariadenia.Count > 0 Then
                            For Each x As tZariadenie In lCollectionZariadenia
                                lXPCollectionSun.Add(x)
                            Next
                        End If
                    End If
                End If
            End If
        End If
        ' Without a parent inspection, the lookup lists every device. The "!" suffix makes the
        ' lookup bind to the referenced object.
        If lPrehliadka Is Nothing Then
            BindXpoGridLookup(BGridLookUpEditXnoZariadenie, tZariadenie.Fields.CelyNazov.PropertyName, New XPCollectionSun(EditUnitOfWork, GetType(tZariadenie)), tKontrola.Fields.Zariadenie.PropertyName & "!", New String() {tZariadenie.Fields.EvidencneCislo.PropertyName, tZariadenie.Fields.Nazov.PropertyName, tZariadenie.Fields.Organizacia.Nazov.PropertyName})
        Else
            BindXpoGridLookup(BGridLookUpEditXnoZariadenie, tZariadenie.Fields.CelyNazov.PropertyName, lXPCollectionSun, tKontrola.Fields.Zariadenie.PropertyName & "!", New String() {tZariadenie.Fields.EvidencneCislo.PropertyName, tZariadenie.Fields.Nazov.PropertyName, tZariadenie.Fields.Organizacia.Nazov.PropertyName})
        End If
        BindXpoTextEdit(BCalcEditPoradie, tMeranieVelicina.Fields.PoradieRiadku.PropertyName)
        Dim lKategoriaRS As tCisKategoriaReviznejSpravy = Nothing
        ' The device's group may supply a report category, which narrows the check-kind list
        ' below.
        If lZariadenie IsNot Nothing Then
            If lZariadenie.Skupina IsNot Nothing Then
                lKategoriaRS = lZariadenie.Skupina.KategReviznejSpravy
            End If
        End If
        ' Three cases: a parent with a category filters by both DruhVtz and category, a parent
        ' without a category filters by DruhVtz only, and no parent lists every check kind.
        If ParentObject IsNot Nothing Then
            If lKategoriaRS Is Nothing Then
                BindXpoGridLookup(BGridLookUpEditXnoDruhKontroly, tDruhKontroly.Fields.KodKontroly.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tDruhKontroly), CriteriaOperator.Parse("DruhVtz = ?", DirectCast(ParentObject, tPrehliadka).DruhVtz)), tKontrola.Fields.DruhKontroly.PropertyName & "!", New String() {tDruhKontroly.Fields.KodKontroly.PropertyName, tDruhKontroly.Fields.PopisKontroly.PropertyName})
            Else

                BindXpoGridLookup(BGridLookUpEditXnoDruhKontroly, tDruhKontroly.Fields.KodKontroly.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tDruhKontroly), CriteriaOperator.Parse("DruhVtz = ? And KategReviznejSpravy = ?", DirectCast(ParentObject, tPrehliadka).DruhVtz, lKategoriaRS.Oid)), tKontrola.Fields.DruhKontroly.PropertyName & "!", New String() {tDruhKontroly.Fields.KodKontroly.PropertyName, tDruhKontroly.Fields.PopisKontroly.PropertyName})
            End If

        Else
            BindXpoGridLookup(BGridLookUpEditXnoDruhKontroly, tDruhKontroly.Fields.KodKontroly.PropertyName, New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tDruhKontroly)), tKontrola.Fields.DruhKontroly.PropertyName & "!", New String() {tDruhKontroly.Fields.KodKontroly.PropertyName, tDruhKontroly.Fields.PopisKontroly.PropertyName})
        End If

        BindXpoTextEdit(BMemoEditPopis, tKontrola.Fields.PopisKontroly.PropertyName)
        ' The radio group's SelectedIndex is bound to Vysledok with formatting enabled; the
        ' SelectedIndexChanged handler below also writes Vysledok directly.
        BRadioGroupVysledok.DataBindings.Add(New Binding("SelectedIndex", EditCollection, tKontrola.Fields.Vysledok.PropertyName, True))
    End Sub

    ''' <summary>
    ''' The new row takes the next position after the parent's existing checks; for example, 3
    ''' existing checks give 4, and none or no parent gives 1.
    ''' </summary>
    Public Sub LoadInitControls()
        Dim IndexNovegoRiadku As Integer = 1

        If ParentObject IsNot Nothing Then
            Dim lPrehliadka = DirectCast(ParentObject, tPrehliadka)
            If lPrehliadka IsNot Nothing Then
                If lPrehliadka.Kontroly.Count > 0 Then
                    IndexNovegoRiadku = lPrehliadka.Kontroly.Count + 1
                End If
            End If
        End If

        DirectCast(EditObject, tKontrola).iPoradieRiadku = IndexNovegoRiadku
        ' The order is written to the object and also pushed into the editor, so the control shows
        ' the value before any binding refresh.
        BCalcEditPoradie.EditValue = Convert.ToInt32(DirectCast(EditObject, tKontrola).iPoradieRiadku)
    End Sub

    Private Sub EditKontrola_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Only new records get the copy option and a computed row order; existing records keep
        ' their stored order.
        If EditMod = EditMod.NOVY Then
            UcStyriEditTlacitka1.NovyKopia = True
            LoadInitControls()
        End If
    End Sub

    Private Sub BGridLookUpEditXnoDruhKontroly_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoDruhKontroly.EditValueChanged
        SetFieldsFromDruhKontroly()
    End Sub

    ''' <summary>
    ''' Runs on every change of the selected check kind.
    ''' </summary>
    Private Sub SetFieldsFromDruhKontroly()
        Dim lDruhKontroldyIs As tDruhKontroly = Nothing
        If DataSpolFun.MaHodnotu(BGridLookUpEditXnoDruhKontroly.EditValue) Then
            lDruhKontroldyIs = BGridLookUpEditXnoDruhKontroly.EditValue
            ' The kind's description is prepended to the current text, so picking two kinds in
            ' turn leaves both descriptions at the start of the memo.
            BMemoEditPopis.Text = lDruhKontroldyIs.PopisKontroly & BMemoEditPopis.Text
            If lDruhKontroldyIs IsNot Nothing Then
                ' Radio item 0 takes the kind's positive-result label and item 1 its
                ' negative-result label.
                BRadioGroupVysledok.Properties.Items(0).Description = lDruhKontroldyIs.PozitivnyVysledok.ToString()
                BRadioGroupVysledok.Properties.Items(1).Description = lDruhKontroldyIs.NegativnyVysledok.ToString()
            End If
        End If
    End Sub

    Private Sub BRadioGroupVysledok_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroupVysledok.SelectedIndexChanged
        ' Vysledok takes the index, but the two flags follow EditValue: 0 marks the result
        ' negative and any other value marks it positive; CInt of Nothing is 0, so an empty value
        ' also marks it negative.
        EditObjectKontrola.Vysledok = BRadioGroupVysledok.SelectedIndex
        If CInt(BRadioGroupVysledok.EditValue) = 0 Then
            EditObjectKontrola.VysledokJePozitivny = False
            EditObjectKontrola.VysledokJeNegativny = True
        Else
            EditObjectKontrola.VysledokJePozitivny = True
            EditObjectKontrola.VysledokJeNegativny = False
        End If
    End Sub

    ''' <summary>
    ''' The category check is an exact, case-sensitive string comparison. Any missing link in the
    ''' device, group or category chain skips defect generation. The parent grid is refreshed and OK
    ''' is returned in every case, so defect generation never blocks the save.
    ''' </summary>
    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved
        If EditObjectKontrola.Zariadenie IsNot Nothing Then
            If EditObjectKontrola.Zariadenie.Skupina IsNot Nothing Then
                If EditObjectKontrola.Zariadenie.Skupina.KategReviznejSpravy IsNot Nothing Then
                    If EditObjectKontrola.Zariadenie.Skupina.KategReviznejSpravy.Nazov.Equals("Kat.:Výťah") Then  'Ak je VTZ výťah
                        If EditObjectKontrola.Vysledok = 1 Then 'Výsledok nevyhovujúci.
                            '--- Generovanie nedostatku podelu na popise kontroly.
                            VygenerujNedostatok(EditObjectKontrola.Zariadenie.Skupina.KategReviznejSpravy)
                        End If
                    End If
                End If
            End If
        End If


        ParentPanel.RefreshGrid()
        Return OdpovedPredSaved.OK
    End Function

    ''' <summary>
    ''' Uses the check's description as the defect text and does nothing when the check has no
    ''' inspection.
    ''' </summary>
    Private Sub VygenerujNedostatok(ByVal lKategoriaRS As tCisKategoriaReviznejSpravy)
        Dim lDruhVtz As EnumDruhVTZ
        Dim lNedostatok As tNedostatok
        Dim lDruhNedostatku As tDruhNedostatku
        Dim lPopisKontroly As String
        Dim lCollectionDruhNedostatku As XPCollectionSun
        Dim lPrehliadka As tPrehliadka

        lDruhVtz = EditObjectKontrola.Zariadenie.DruhVtz
        lPopisKontroly = EditObjectKontrola.PopisKontroly
        lPrehliadka = EditObjectKontrola.Prehliadka

        If lPrehliadka Is Nothing Then Exit Sub

        ' An existing defect with the same inspection and text stops the process, so saving the
        ' same failed check again adds no duplicate.
        lNedostatok = EditUnitOfWork.FindObject(Of tNedostatok)(CriteriaOperator.Parse("Prehliadka = ? AND TextNedostatku = ?", lPrehliadka, lPopisKontroly))     'Existuje ju už Nedostatok  v DB?
        If lNedostatok Is Nothing Then                                  'Nie
            lNedostatok = New tNedostatok(EditUnitOfWork)               'Vygenerovanie nového Nedostatku v spravne
            ' The defect kind is matched on kind, category and exact description; a new one is
            ' created only when none matches.
            lDruhNedostatku = EditUnitOfWork.FindObject(Of tDruhNedostatku)(CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ? AND PopisNedostatku = ?", lDruhVtz, lKategoriaRS, lPopisKontroly))
            If lDruhNedostatku Is Nothing Then                          'Nie
                lDruhNedostatku = New tDruhNedostatku(EditUnitOfWork)
                lDruhNedostatku.DruhVtz = lDruhVtz
                lCollectionDruhNedostatku = New XPCollectionSun(EditUnitOfWork, GetType(tDruhNedostatku), CriteriaOperator.Parse("DruhVtz = ? AND KategReviznejSpravy = ?", lDruhVtz, lKategoriaRS))
                ' The code counts existing kinds for the same DruhVtz and category; for example,
                ' 12 existing give "ZZ-VYT-00013".
                lDruhNedostatku.KodNedostatku = "ZZ-VYT-" & CStr(lCollectionDruhNedostatku.Count + 1).PadLeft(5, "0"c)
                lDruhNedostatku.PopisNedostatku = lPopisKontroly
                lDruhNedostatku.KategReviznejSpravy = lKategoriaRS
                ' New kinds get fixed defaults: deadline type 2, unclassified severity and 30 days
                ' to remedy.
                lDruhNedostatku.TypTerminuOdstranenia = 2
                lDruhNedostatku.ZavaznostNedostatku = enumZavaznostNedostatku.Nezaradeny
                lDruhNedostatku.DniNaOdstranenie = 30
                lDruhNedostatku.SaveAndCommit()
            End If
            lNedostatok.DruhNedostatku = lDruhNedostatku
            ' The number is taken from the count before this defect is added, so 2 existing
            ' defects give "3".
            lNedostatok.Cislo = CStr(lPrehliadka.Nedostatky.Count + 1)
            lNedostatok.Prehliadka = lPrehliadka
            lNedostatok.TextNedostatku = lPopisKontroly
            ' The defect is committed before it is added to the inspection, and the inspection is
            ' committed last.
            lNedostatok.SaveAndCommit()
            lPrehliadka.Nedostatky.Add(lNedostatok)
            lPrehliadka.SaveAndCommit()
        End If
    End Sub
End Class
End Namespace
