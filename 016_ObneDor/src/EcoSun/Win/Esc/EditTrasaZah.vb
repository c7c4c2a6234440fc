' Edits one tSluzobnaCesta leg that belongs to the parent tPrikazSC, binding each input control to
' a property of the edited object through EditUnitOfWork. When the form is shown, a new leg is
' prefilled either from the parent order (first leg) or from the previous leg. The "new" command
' reuses that chaining so consecutive legs join end to start. The Leave, CheckedChanged and
' EditValueChanged handlers keep the city, country and HranicnyPrechod values consistent and
' enable or disable the lookups. Because they work on focus changes, the order in which the user
' moves through the controls decides the final values.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Esc
''' <summary>
''' Editor detailu sluzobnej cesty (trasy)
''' </summary>
Public Class EditTrasaZah
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' The cast throws if the base form's EditObject is any other type, so this editor must only be
    ''' opened for tSluzobnaCesta records.
    ''' </summary>
    Public ReadOnly Property EditObjectTrasa As tSluzobnaCesta
        Get
            Return CType(EditObject, tSluzobnaCesta)
        End Get
    End Property

    ''' <summary>
    ''' This constructor never calls InitProperties, so a form built this way has no data bindings.
    ''' </summary>
    Public Sub New()
        MyBase.new()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' InitProperties must run after InitializeComponent, because the bound controls only exist
    ''' once the designer code has created them.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    ''' <summary>
    ''' Pripoji vstupne prvky
    ''' </summary>
    Private Sub InitProperties()
        BindXpoTextEdit(bDateEditOdchodCas, NameOf(tSluzobnaCesta.SCOdchod))
        BindXpoTextEdit(bDateEditPrichodCas, NameOf(tSluzobnaCesta.SCPrichod))
        BindXpoTextEdit(BTextEditKmMesto, NameOf(tSluzobnaCesta.SCPocetKMMesto))
        BindXpoTextEdit(BTextEditKmSpolu, NameOf(tSluzobnaCesta.SCPocetKM))
        ' Each lookup gets its own collection created on EditUnitOfWork, so a chosen city is an
        ' object of the same unit of work as the edited leg. The dropdown shows MestoNazov and
        ' MestoStat.
        BindXpoLookup(BLookUpEditXnoOdchodMesto, NameOf(tMesto.MestoNazov), New XPCollectionSun(EditUnitOfWork, GetType(tMesto)), NameOf(tSluzobnaCesta.SCOdchodMesto) & "!", NameOf(tMesto.MestoNazov), NameOf(tMesto.MestoStat))
        BindXpoLookup(BLookUpEditXnoPrichodMesto, NameOf(tMesto.MestoNazov), New XPCollectionSun(EditUnitOfWork, GetType(tMesto)), NameOf(tSluzobnaCesta.SCPrichodMesto) & "!", NameOf(tMesto.MestoNazov), NameOf(tMesto.MestoStat))
        BindXpoLookup(BLookUpEditXpcSposobDopravy, NameOf(tSposobCestovania.SposobCestovaniaNazov), New XPCollectionSun(EditUnitOfWork, GetType(tSposobCestovania)), NameOf(tSluzobnaCesta.SCSposobCestovania) & "!", NameOf(tSposobCestovania.SposobCestovaniaKod), NameOf(tSposobCestovania.SposobCestovaniaNazov))
        BindXpoLookup(BLookUpEditXpcVozidlo, NameOf(tMotoroveVozidlo.VozidloSpz), New XPCollectionSun(EditUnitOfWork, GetType(tMotoroveVozidlo)), NameOf(tSluzobnaCesta.SCVozidlo) & "!", NameOf(tMotoroveVozidlo.VozidloSpz), NameOf(tMotoroveVozidlo.VozidloNazov))
        ' Both country lookups use the same StatKod criterion, but each keeps a separate
        ' collection.
        BindXpoLookup(BLookUpEditXpcOdchodStat, NameOf(tStat.Stat), New XPCollectionSun(EditUnitOfWork, GetType(tStat), CriteriaOperator.Parse(String.Format("{0}<>?", NameOf(tStat.StatKod)), Nothing)), NameOf(tSluzobnaCesta.SCStatOd) & "!", NameOf(tStat.Stat))
        BindXpoLookup(BLookUpEditXpcPrichodStat, NameOf(tStat.Stat), New XPCollectionSun(EditUnitOfWork, GetType(tStat), CriteriaOperator.Parse(String.Format("{0}<>?", NameOf(tStat.StatKod)), Nothing)), NameOf(tSluzobnaCesta.SCStatDo) & "!", NameOf(tStat.Stat))
        BindXpoCheckEdit(BCheckEditOdchodHranica, NameOf(tSluzobnaCesta.HranicnyPrechodOd))
        BindXpoCheckEdit(BCheckEditPrichodHranica, NameOf(tSluzobnaCesta.HranicnyPrechodDo))
    End Sub

    ''' <summary>
    ''' Despite its name, this handles Shown rather than Load, so prefilled values are written after
    ''' the bindings are active and the form is visible.
    ''' </summary>
    Private Sub EditTrasa_Load(sender As Object, e As EventArgs) Handles Me.Shown
        NovyZaznam()
    End Sub

    ''' <summary>
    ''' Nastavi zaciatocne hodnoty pre novy zaznam
    ''' </summary>
    Private Sub NovyZaznam()
        ' Existing records are left untouched, and only a new leg receives defaults.
        If EditObjectTrasa.NovyZaznam Then
            Dim xZah As tPrikazSC
            xZah = CType(ParentObject, tPrikazSC)
            ' For the first leg, only the calendar day of PrikazZaciatok is used. A start at 14:30
            ' still yields departure 08:00 and arrival 09:00 on that day.
            If xZah.SluzobnaCesta.Count = 0 Then
                EditObjectTrasa.SCOdchodMesto = xZah.PrikazZaciatokMiesto
                Dim xDatVyjazdu As Date = xZah.PrikazZaciatok.Date
                EditObjectTrasa.SCOdchod = xDatVyjazdu.AddHours(8)
                EditObjectTrasa.SCPrichod = xDatVyjazdu.AddHours(9)
                EditObjectTrasa.HranicnyPrechodDo = True
            Else
                ' Otherwise the leg continues from the last item of the order's SluzobnaCesta
                ' collection.
                PokracovanieCesty(xZah.SluzobnaCesta(xZah.SluzobnaCesta.Count - 1))
            End If
            ' These run after either branch, so the order's transport and vehicle replace the
            ' values that PokracovanieCesty copied from the previous leg.
            EditObjectTrasa.SCSposobCestovania = xZah.PrikazDoprava
            EditObjectTrasa.SCVozidlo = xZah.PrikazVozidlo
            'defaultny stat vyuzivany ako odchodzovy
            If CType(AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.DomaciStat IsNot Nothing Then
                ' The home country is fetched again by Oid in the edited object's own session, so
                ' the assigned tStat belongs to the same session as the leg. If no row matches,
                ' SCStatOd stays as it was.
                Dim xStat As New XPCollectionSun(Of tStat)(EditObjectTrasa.Session, CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tStat.Oid)), CType(AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.DomaciStat.Oid), New SortProperty() {})
                If xStat.Count > 0 Then
                    EditObjectTrasa.SCStatOd = xStat(0)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' funkcia pre overridu
    ''' </summary>
    Public Overrides Sub BarKlikNovy()
        ' The current leg is kept before the base call, because MyBase.BarKlikNovy replaces what
        ' EditObjectTrasa returns. Calling PokracovanieCesty first would copy from the wrong
        ' object.
        Dim xOdlozena As tSluzobnaCesta = EditObjectTrasa
        MyBase.BarKlikNovy()
        PokracovanieCesty(xOdlozena)
    End Sub

    ''' <summary>
    ''' Vyplni potrebne vlastnosti po novy zaznam Trasa v pripade ze uz existuje predchadzajuci
    ''' </summary>
    ''' <param name="odlozenaTrasa">Trasa, z ktorej nasledovne trasa v poradi pokracuje</param>
    Private Sub PokracovanieCesty(ByVal odlozenaTrasa As tSluzobnaCesta)
        EditObjectTrasa.SCVozidlo = odlozenaTrasa.SCVozidlo
        EditObjectTrasa.SCSposobCestovania = odlozenaTrasa.SCSposobCestovania
        ' The new departure equals the previous arrival, and the new arrival is one hour later. A
        ' previous arrival at 17:20 gives 17:20 to 18:20.
        EditObjectTrasa.SCOdchod = odlozenaTrasa.SCPrichod
        EditObjectTrasa.SCOdchodMesto = odlozenaTrasa.SCPrichodMesto
        EditObjectTrasa.SCStatOd = odlozenaTrasa.SCStatDo
        EditObjectTrasa.HranicnyPrechodOd = odlozenaTrasa.HranicnyPrechodDo
        EditObjectTrasa.SCPrichod = EditObjectTrasa.SCOdchod.AddHours(1)
        ' When the previous leg ended with HranicnyPrechodDo set, the departure city lookup is
        ' disabled and SCStatOd is cleared, replacing the value copied two lines above.
        If EditObjectTrasa.HranicnyPrechodOd Then
            BLookUpEditXnoOdchodMesto.Enabled = False
            EditObjectTrasa.SCStatOd = Nothing
        Else
            BLookUpEditXnoOdchodMesto.Enabled = True
        End If
        ' The remaining lookups are re-enabled, because earlier Leave handlers on the same form
        ' instance may have disabled them.
        BLookUpEditXnoPrichodMesto.Enabled = True
        BLookUpEditXpcOdchodStat.Enabled = True
        BLookUpEditXpcPrichodStat.Enabled = True
        BLookUpEditXpcSposobDopravy.Focus()
    End Sub

    ''' <summary>
    ''' This reacts only when focus leaves the check box. While the flag is set, the departure city
    ''' is cleared and cannot be chosen.
    ''' </summary>
    Private Sub BCheckEditOdchodHranica_Leave(sender As Object, e As EventArgs) Handles BCheckEditOdchodHranica.Leave
        If EditObjectTrasa.HranicnyPrechodOd Then
            EditObjectTrasa.SCOdchodMesto = Nothing
            BLookUpEditXnoOdchodMesto.Enabled = False
        Else
            BLookUpEditXnoOdchodMesto.Enabled = True
        End If
    End Sub

    Private Sub BCheckEditPrichodHranica_Leave(sender As Object, e As EventArgs) Handles BCheckEditPrichodHranica.Leave
        If EditObjectTrasa.HranicnyPrechodDo Then
            EditObjectTrasa.SCPrichodMesto = Nothing
            BLookUpEditXnoPrichodMesto.Enabled = False
        Else
            BLookUpEditXnoPrichodMesto.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The departure country is derived from the chosen city's MestoStat, re-fetched in the edited
    ''' session. A city without MestoStat keeps the current SCStatOd.
    ''' </summary>
    Private Sub BLookUpEditXnoOdchodMesto_Leave(sender As Object, e As EventArgs) Handles BLookUpEditXnoOdchodMesto.Leave
        If EditObjectTrasa.SCOdchodMesto IsNot Nothing Then
            If EditObjectTrasa.SCOdchodMesto.MestoStat IsNot Nothing Then
                Dim xStat As New XPCollectionSun(Of tStat)(EditObjectTrasa.Session, CriteriaOperator.Parse("Oid = ?", EditObjectTrasa.SCOdchodMesto.MestoStat.Oid), New SortProperty() {})
                If xStat.Count > 0 Then
                    EditObjectTrasa.SCStatOd = xStat(0)
                End If
            End If
        End If
        ' Without the flag, the country lookup is locked, because the country comes from the city.
        If EditObjectTrasa.HranicnyPrechodOd = False Then
            BLookUpEditXpcOdchodStat.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This mirrors the departure handler for the arrival city and SCStatDo.
    ''' </summary>
    Private Sub BLookUpEditXnoPrichodMesto_Leave(sender As Object, e As EventArgs) Handles BLookUpEditXnoPrichodMesto.Leave
        If EditObjectTrasa.SCPrichodMesto IsNot Nothing Then
            If EditObjectTrasa.SCPrichodMesto.MestoStat IsNot Nothing Then
                Dim xStat As New XPCollectionSun(Of tStat)(EditObjectTrasa.Session, CriteriaOperator.Parse("Oid = ?", EditObjectTrasa.SCPrichodMesto.MestoStat.Oid), New SortProperty() {})
                If xStat.Count > 0 Then
                    EditObjectTrasa.SCStatDo = xStat(0)
                End If
            End If
        End If
        If EditObjectTrasa.HranicnyPrechodDo = False Then
            BLookUpEditXpcPrichodStat.Enabled = False
        End If
        ' Refresh makes the lookup display the value set in code rather than through the control.
        BLookUpEditXpcPrichodStat.Refresh()
    End Sub

    ''' <summary>
    ''' While HranicnyPrechodOd is set, any change of the arrival check box forces SCStatDo to equal
    ''' SCStatOd.
    ''' </summary>
    Private Sub BCheckEditPrichodHranica_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPrichodHranica.CheckedChanged

        If EditObjectTrasa.HranicnyPrechodOd Then
            If EditObjectTrasa.SCStatDo Is Nothing Then
                EditObjectTrasa.SCStatDo = EditObjectTrasa.SCStatOd
            End If
            EditObjectTrasa.SCStatDo = EditObjectTrasa.SCStatOd
        End If
        BLookUpEditXpcPrichodStat.Refresh()
    End Sub

    'Odchodovy stat sa vzdy naplni automaticky do prichodoveho statu.
    Private Sub BLookUpEditXpcOdchodStat_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcOdchodStat.EditValueChanged
        ' Each change of the departure country overwrites SCStatDo, including a value derived
        ' earlier from the arrival city.
        EditObjectTrasa.SCStatDo = EditObjectTrasa.SCStatOd
        BLookUpEditXpcPrichodStat.Refresh()
    End Sub

    ''' <summary>
    ''' The vehicle is kept only for the four listed transport codes. Any other code, or no
    ''' transport at all (the null-conditional gives Nothing, which never equals these codes),
    ''' clears SCVozidlo.
    ''' </summary>
    Private Sub BLookUpEditXpcSposobDopravy_Validated(sender As Object, e As EventArgs) Handles BLookUpEditXpcSposobDopravy.Validated
        ' pri zmene sposobu cestovanie z auta sa zresetuje vyber vozidla
        If EditObjectTrasa.SCSposobCestovania?.SposobCestovaniaKod = "AUS" OrElse EditObjectTrasa.SCSposobCestovania?.SposobCestovaniaKod = "AUV" OrElse EditObjectTrasa.SCSposobCestovania?.SposobCestovaniaKod = "AVL" OrElse EditObjectTrasa.SCSposobCestovania?.SposobCestovaniaKod = "ASL" Then
            'AUS = auto službé
            'AVL =vlastné auto freebusiness
            'ASL =vlastné auto služobné
            'AUV =vlastné auto vybrané podľa vzorca
        Else
            EditObjectTrasa.SCVozidlo = Nothing
        End If
    End Sub

    Private Sub bDateEditOdchodCas_Validated(sender As Object, e As EventArgs) Handles bDateEditOdchodCas.Validated
        ' An arrival earlier than the departure is raised to the departure time. For example, a
        ' departure at 10:00 with an arrival at 09:30 sets the arrival to 10:00, while a later
        ' arrival is left unchanged.
        If CDate(bDateEditPrichodCas.EditValue) < CDate(bDateEditOdchodCas.EditValue) Then
            bDateEditPrichodCas.EditValue = bDateEditOdchodCas.EditValue
        End If

    End Sub
End Class
End Namespace
