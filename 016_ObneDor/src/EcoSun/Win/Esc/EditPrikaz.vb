' Edit form for one object: it binds text, date, check and lookup editors to the object's
' properties and sets up two child grids. Each lookup list is a new XPCollectionSun over the
' form's EditUnitOfWork. After binding, InitPanels builds the child grids, and nastavpolia runs
' again when the form is shown and whenever focus leaves the type lookup. nastavpolia switches two
' check boxes on or off by the selected type code, then rebuilds the child grids.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Esc
Public Class EditPrikaz


    ''' <summary>
    ''' Builds the controls only. Nothing is bound and no child grids are set up.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Must follow InitializeComponent, because the bindings refer to the controls it creates.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditPrikazCislo, "PrikazCislo")
        BindXpoTextEdit(BTextEditCielSC, "CielCesty")
        BindXpoTextEdit(bDateEditZaciatokSC, "PrikazZaciatok")
        BindXpoTextEdit(bDateEditKoniecSC, "PrikazKoniec")
        BindXpoTextEdit(bDateEditDatumVydania, "PrikazVydanie")
        BindXpoTextEdit(BTextEditNadriadeny, "PrikazVyslal")
        BindXpoCheckEdit(BCheckEditStravne, "PrikazStravne")
        BindXpoCheckEdit(BCheckEditStravaCela, "PrikazStravovanieCele")
        BindXpoCheckEdit(BCheckEditStravaCiastocne, "PrikazStravovanieCiastocne")
        BindXpoCheckEdit(BCheckEditUbytovanie, "PrikazUbytovanie")
        BindXpoCheckEdit(BCheckEditCestovne, "PrikazCestovne")
        BindXpoCheckEdit(BCheckEditPoistenie, "PrikazPoistenie")
        BindXpoCheckEdit(BCheckEditVreckové, "PrikazVreckove")
        BindXpoCheckEdit(BCheckEditVedlajsie, "PrikazVedlajsie")

        ' Each lookup gets its own collection, so the start and end place lookups on tMesto never
        ' share one list.
        BindXpoLookup(BLookUpEditXpcTypSC, "TypSCKod", New XPCollectionSun(EditUnitOfWork, GetType(tTypSC)), "PrikazTyp!", "TypSCKod", "TypSCPopis")
        BindXpoLookup(BLookUpEditXpcZamestnanec, "CeleMeno", New XPCollectionSun(EditUnitOfWork, GetType(tOsoba)), "PrikazZamestnanec!", "Titul", "Meno", "Priezvisko")
        BindXpoLookup(BLookUpEditXpcSposobDopravy, "SposobCestovaniaNazov", New XPCollectionSun(EditUnitOfWork, GetType(tSposobCestovania)), "PrikazDoprava!", "SposobCestovaniaKod", "SposobCestovaniaNazov")
        BindXpoLookup(BLookUpEditXpcNastupSC, "MestoNazov", New XPCollectionSun(EditUnitOfWork, GetType(tMesto)), "PrikazZaciatokMiesto!", "MestoNazov")
        BindXpoLookup(BLookUpEditXpcUkoncenieSC, "MestoNazov", New XPCollectionSun(EditUnitOfWork, GetType(tMesto)), "PrikazKoniecMiesto!", "MestoNazov")
        BindXpoLookup(BLookUpEditXpcUcelSC, "UcelSCNazov", New XPCollectionSun(EditUnitOfWork, GetType(tUcelSC)), "PrikazUcel!", "UcelSCNazov")
        BindXpoLookup(BLookUpEditXpcVozidlo, "VozidloSpz", New XPCollectionSun(EditUnitOfWork, GetType(tMotoroveVozidlo)), "PrikazVozidlo!", "VozidloSpz", "VozidloNazov", "VozidloTyp")
        InitPanels()
    End Sub

    Private Sub nastavpolia()
        ' The lookup displays TypSCKod, so its Text is the code. For example, "TUZ" disables and
        ' clears both boxes. Any other text, including empty, re-enables them but keeps their
        ' checked state.
        If BLookUpEditXpcTypSC.Text = "TSC" OrElse BLookUpEditXpcTypSC.Text = "TUZ" Then
            BCheckEditPoistenie.Enabled = False
            BCheckEditVreckové.Enabled = False
            BCheckEditPoistenie.Checked = False
            BCheckEditVreckové.Checked = False
        Else
            BCheckEditPoistenie.Enabled = True
            BCheckEditVreckové.Enabled = True
        End If
        InitPanels()
    End Sub

    Private Sub EditPrikaz_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        nastavpolia()
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the lookup, not when a new item is picked, so the boxes update only
    ''' after the user moves on.
    ''' </summary>
    Private Sub BLookUpEditXpcTypSC_Leave(sender As Object, e As EventArgs) Handles BLookUpEditXpcTypSC.Leave
        nastavpolia()
    End Sub
    ''' <inheritdoc/>
    Public Overrides Sub InitPanels()

        ' Each grid edits one child collection of EditObject, opening EditSpolucestuje or
        ' EditZaloha for a row.
        UPanelGridSpolucestuje.InitAsChildEdit(EditObject, "Spolucestujuci", GetType(EditSpolucestuje), AplikaciaWin, True, Nothing, True)
        UPanelGridZalohaSC.InitAsChildEdit(EditObject, "ZalohaSC", GetType(EditZaloha), AplikaciaWin, True, Nothing, True)
    End Sub

End Class
End Namespace
