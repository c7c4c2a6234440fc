Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
Public Class EditSuhrnnyVykazRiadky
    ''' <summary>
    ''' Konštruktor bez parametrov, je nutný pre serializáciu a dizajnér
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Konštruktor, ktorý sa používa. Inicializuje komponenty, nastaví dátový kontext a naplní combá.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Must run after InitializeComponent, because the bindings and the grid panel need the
        ' controls to exist.
        InitProperties()
    End Sub
    Private Sub InitProperties()
        'Namapuj prvky na dátový kontext
        BindXpoTextEdit(BTextKodStatu, "KodStatu")
        BindXpoTextEdit(BTextEditIdCislo, "IdCislo")
        BindXpoTextEdit(BSpinEditSuma, "Hodnota")
        BindImageComboBoxEditEnum(BImageComboBoxEditKod, GetType(eSuhrnnyVykazKod), "Kod", False)
        InitPanels()
    End Sub

    Public Overrides Sub InitPanels()
        ' Vykaz and Napocet of the edited row must not be Nothing here, or building the criteria
        ' fails.
        Dim tSuhrnnyVykazRiadok As tSuhrnnyVykazRiadok = EditObject

        'Naplň paneli
        Dim Crit = tSuhrnnyVykazRiadok.Vykaz.Napocet.GetCriteriaSuhrnnyVykazRiadok(tSuhrnnyVykazRiadok)
        ' The grid reads tDph records through this form's own unit of work, limited to the
        ' criteria built for this row.
        Dim SourceTDPH = New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(tDph), Crit, False)
        UPanelGridDph1.InitAsParent(SourceTDPH, GetType(EditDph), AplikaciaWin, False, False)
    End Sub
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
