' An edit form for one detail record that ties its editors to the record's properties through data
' bindings. The parameterised constructor builds the controls and, outside design mode, calls
' InitProperties. InitProperties chooses one of two near-identical binding sets by the runtime
' type of EditObject, then adds a shared lookup binding. The attachment variant binds fewer fields
' and hides the layout items of the editors it leaves unbound.
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class EditVykazSP
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Only builds the controls and sets up no bindings, so no editor is tied to a record.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' InitProperties reads EditObject and EditUnitOfWork and binds editors created by
        ' InitializeComponent, so it must follow that call and is skipped in design mode.
        If Not Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub

    Private Sub InitProperties()
        ' The check uses Is on the exact type, so a subclass of tVykazSocialnaPoistovnaPriloha
        ' would take the InitPropertiesVPP branch.
        If EditObject.GetType Is GetType(tVykazSocialnaPoistovnaPriloha) Then
            InitPropertiesMVPP()
        Else
            InitPropertiesVPP()
        End If
        ' Runs after either branch, so both variants get the employment lookup.
        InitPropertiesSpolocne()
    End Sub

    Private Sub InitPropertiesSpolocne()
        ' The lookup lists every tPamPracovnyPomer from EditUnitOfWork, shows CelyNazovPP and the
        ' Cislo and Zamestnanec.CeleMeno columns, and writes to PracovnyPomer; in XPO binding
        ' paths a trailing ! refers to the object itself rather than its key.
        BindSearchLookUpEdit(BSearchLookUpEditXnoPracPomer, "CelyNazovPP", New Fw.Data.XPCollectionSun(EditUnitOfWork, GetType(tPamPracovnyPomer)), "PracovnyPomer!", {"Cislo", $"Zamestnanec.CeleMeno"}, 0)
    End Sub

    Private Sub InitPropertiesVPP()
        BindXpoTextEdit(BTextEditRodneCislo, $"Zamestnanec.RodneCislo")
        BindXpoTextEdit(BTextEditPocKalDni, $"KalenarneDni")
        BindXpoTextEdit(BTextEditPocDniStrajk, $"DniStrajku")
        BindXpoTextEdit(BTextEditPocDniPargraf26, $"DniObdPar26")
        ' The value is reached through PracovnyPomer.Parametre.DruhRLFO, so it belongs to the
        ' linked records, and the next line makes the editor read-only here.
        BindXpoTextEdit(BTextEditTypZamestnanca, $"PracovnyPomer.Parametre.DruhRLFO.TypZamestnancaSP")
        BTextEditTypZamestnanca.ReadOnly = True
        BindXpoTextEdit(BTextEditVZ_ZtelNP, $"VZNPZamestnavatel")
        BindXpoTextEdit(BTextEditVZ_ZtelSP, $"VZSPZamestnavatel")
        BindXpoTextEdit(BTextEditVZ_ZtelIP, $"VZIPZamestnavatel")
        BindXpoTextEdit(BTextEditVZ_ZtelPvN, $"VZPvNZamestnavatel")
        BindXpoTextEdit(BTextEditVZ_ZtelUP, $"VZUPZamestnavatel")
        BindXpoTextEdit(BTextEditVZ_ZtelGP, $"VZGPZamestnavatel")
        BindXpoTextEdit(BTextEditVZ_ZtelRFS, $"VZRFSZamestnavatel")

        BindXpoTextEdit(BTextEditVZ_ZnecNP, $"VZNPZamestnanec")
        BindXpoTextEdit(BTextEditVZ_ZnecSP, $"VZSPZamestnanec")
        BindXpoTextEdit(BTextEditVZ_ZnecIP, $"VZIPZamestnanec")
        BindXpoTextEdit(BTextEditVZ_ZnecPvN, $"VZPvNZamestnanec")

        BindXpoTextEdit(BTextEditPoistneZtelNP, $"NPZamestnavatel")
        BindXpoTextEdit(BTextEditPoistneZtelSP, $"SPZamestnavatel")
        BindXpoTextEdit(BTextEditPoistneZtelIP, $"IPZamestnavatel")
        BindXpoTextEdit(BTextEditPoistneZtelPvN, $"PvNZamestnavatel")
        BindXpoTextEdit(BTextEditPoistneZtelUP, $"UPZamestnavatel")
        BindXpoTextEdit(BTextEditPoistneZtelGP, $"GPZamestnavatel")
        BindXpoTextEdit(BTextEditPoistneZtelRFS, $"RFSZamestnavatel")

        BindXpoTextEdit(BTextEditPoistneZnecNP, $"NPZamestnanec")
        BindXpoTextEdit(BTextEditPoistneZnecSP, $"SPZamestnanec")
        BindXpoTextEdit(BTextEditPoistneZnecIP, $"IPZamestnanec")
        BindXpoTextEdit(BTextEditPoistneZnecPvN, $"PvNZamestnanec")

        'Vylucna suma PFP
        BindXpoTextEdit(BTextEditVZ_ZtelPFP, $"VZPfpZamestnavatel")
        BindXpoTextEdit(BTextEditPoistneZtelPFP, $"PfpZamestnavatel")

        BindXpoTextEdit(BTextEditVZ_ZnecOSP, $"VZOspZamestnanec")
        BindXpoTextEdit(BTextEditPoistneZnecOSP, $"OSPZamestnanec")
        BindXpoDateEdit(BDateEditVylucDobaOD, $"VylucDobyObdobieOd")
        BindXpoDateEdit(BDateEditVylucDobaDO, $"VylucDobyObdobieDo")
        BindXpoCheckEdit(BCheckEditTrva, $"VylucDobyTrva")
        ' PoSkonceni, MesiacSpatne and RokSpatne are bound only in this variant;
        ' InitPropertiesMVPP hides their layout items instead.
        BindXpoCheckEdit(BCheckEditPoSkonceni, $"PoSkonceni")
        BindXpoTextEdit(BTextEditMesiac, $"MesiacSpatne")
        BindXpoTextEdit(BTextEditRok, $"RokSpatne")

        BindXpoTextEdit(BTextEditPocetHodin, "OdpracovaneHodiny")
        BindXpoTextEdit(BTextEditRozsahPoistenia, "RozsahSPstr")

    End Sub

    ''' <summary>
    ''' Mirrors InitPropertiesVPP, but the employee type comes from the record's own TypZamestnanca
    ''' property and stays editable, and PoSkonceni, MesiacSpatne and RokSpatne are left unbound.
    ''' </summary>
    Private Sub InitPropertiesMVPP()
        BindXpoTextEdit(BTextEditRodneCislo, $"Zamestnanec.RodneCislo")
        BindXpoTextEdit(BTextEditPocKalDni, $"KalenarneDni")
        BindXpoTextEdit(BTextEditPocDniStrajk, $"DniStrajku")
        BindXpoTextEdit(BTextEditPocDniPargraf26, $"DniObdPar26")
        BindXpoTextEdit(BTextEditTypZamestnanca, $"TypZamestnanca")
        BindXpoTextEdit(BTextEditVZ_ZtelNP, $"VZNPZamestnavatel")
        BindXpoTextEdit(BTextEditVZ_ZtelSP, $"VZSPZamestnavatel")
        BindXpoTextEdit(BTextEditVZ_ZtelIP, $"VZIPZamestnavatel")
        BindXpoTextEdit(BTextEditVZ_ZtelPvN, $"VZPvNZamestnavatel")
        BindXpoTextEdit(BTextEditVZ_ZtelUP, $"VZUPZamestnavatel")
        BindXpoTextEdit(BTextEditVZ_ZtelGP, $"VZGPZamestnavatel")
        BindXpoTextEdit(BTextEditVZ_ZtelRFS, $"VZRFSZamestnavatel")

        BindXpoTextEdit(BTextEditVZ_ZnecNP, $"VZNPZamestnanec")
        BindXpoTextEdit(BTextEditVZ_ZnecSP, $"VZSPZamestnanec")
        BindXpoTextEdit(BTextEditVZ_ZnecIP, $"VZIPZamestnanec")
        BindXpoTextEdit(BTextEditVZ_ZnecPvN, $"VZPvNZamestnanec")

        BindXpoTextEdit(BTextEditPoistneZtelNP, $"NPZamestnavatel")
        BindXpoTextEdit(BTextEditPoistneZtelSP, $"SPZamestnavatel")
        BindXpoTextEdit(BTextEditPoistneZtelIP, $"IPZamestnavatel")
        BindXpoTextEdit(BTextEditPoistneZtelPvN, $"PvNZamestnavatel")
        BindXpoTextEdit(BTextEditPoistneZtelUP, $"UPZamestnavatel")
        BindXpoTextEdit(BTextEditPoistneZtelGP, $"GPZamestnavatel")
        BindXpoTextEdit(BTextEditPoistneZtelRFS, $"RFSZamestnavatel")

        BindXpoTextEdit(BTextEditPoistneZnecNP, $"NPZamestnanec")
        BindXpoTextEdit(BTextEditPoistneZnecSP, $"SPZamestnanec")
        BindXpoTextEdit(BTextEditPoistneZnecIP, $"IPZamestnanec")
        BindXpoTextEdit(BTextEditPoistneZnecPvN, $"PvNZamestnanec")

        'Vylucna suma PFP
        BindXpoTextEdit(BTextEditVZ_ZtelPFP, $"VZPfpZamestnavatel")
        BindXpoTextEdit(BTextEditPoistneZtelPFP, $"PfpZamestnavatel")

        BindXpoTextEdit(BTextEditVZ_ZnecOSP, $"VZOSPZamestnanec")
        BindXpoTextEdit(BTextEditPoistneZnecOSP, $"OSPZamestnanec")
        BindXpoTextEdit(BTextEditPocetHodin, $"OdpracovaneHodiny")
        BindXpoDateEdit(BDateEditVylucDobaOD, $"VylucDobyObdobieOd")
        BindXpoDateEdit(BDateEditVylucDobaDO, $"VylucDobyObdobieDo")
        BindXpoCheckEdit(BCheckEditTrva, $"VylucDobyTrva")
        BindXpoTextEdit(BTextEditRozsahPoistenia, "RozsahSPstr")

        ' Hiding these layout items keeps the editors that this variant does not bind off the
        ' form; Never also removes them from the layout in customization.
        BLCPoSkonceni.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        BLCNeplatneSkonceny.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        BLCMesiac.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        BLCRok.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

    End Sub

    ''' <summary>
    ''' Passes BLayoutControl1's layout-upgrade event, with the same arguments, to
    ''' LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl2_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
