Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Form. pre editovanie predkontácie položky dokladu
''' </summary>
Public Class EditPredkontaciaDoklad

#Region "Member"
    Dim EditPolozka As tPolFS
#End Region

#Region "Properties"

    Private ReadOnly Property EditDoklad() As tDokladFS
        Get
            Return DirectCast(EditObject, tDokladFS)
        End Get
    End Property


#End Region

#Region "contructors"
    ''' <summary>
    ''' Create a Public without parameter - used in designer only
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' parametrický konstruktor
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()

        ' This needs the panels created by InitializeComponent; the designer constructor skips it.
        InitProperties()
    End Sub

#End Region

#Region "Methods"
    ''' <summary>
    ''' Metoda, ktorá prebinduje obsah editačných panelov na aktuálne zobrazenú položku v prechode do iného riadka.
    ''' </summary>
    ''' <remarks>Počíta sa s tým, že im metóda Prerus nespustí uloženie zmien v objeetoch.</remarks>
    Private Sub Prebinduj()
        ' Expects a focused tPolFS line; with no focused row, the next line fails.
        EditPolozka = DirectCast(UPanelPredajPol1.FocusedObject, tPolFS)
        ' This is never switched back on here, so every visited line keeps application logic off.
        EditPolozka.AplikacnaLogikaVypnuta = True
        UPanelPredkontacie1.EditObject = EditPolozka
        ' Keeps the binding position on Polozky at the same line as the grid focus.
        Me.BindingContext(EditDoklad.Polozky).Position = EditDoklad.Polozky.IndexOf(EditPolozka)
        UPanelPredkontacie1.ZmenPoliaInfo()
        UPanelPredkontacie1.Init(True)
    End Sub

    ''' <summary>
    ''' inicializácia objektov na forme
    ''' </summary>
    Private Sub InitProperties()
        EditDoklad.BolPrepocetZEditFormSave = True
        UPanelPredajPol1.InitAsChildEdit(EditDoklad, "Polozky", Nothing, AplikaciaWin, True, Nothing, True)
        UPanelPredajPol1.SchovavatTooBar = True
        UPanelPredajPol1.BarButtonItemPredkontPol.Enabled = False
        ' The grid only selects lines; templates are edited in the lower panel.
        UPanelPredajPol1.ZakazEdit = True

        UPanelPredajPol1.PoInit()

        ' EditPolozka is set only in Prebinduj, so here it is Nothing unless focus changed during
        ' grid init.
        UPanelPredkontacie1.EditObject = EditPolozka
        UPanelPredkontacie1.EditUnitOfWork = EditUnitOfWork
        UPanelPredkontacie1.EditCollection = EditDoklad.Polozky
        UPanelPredkontacie1.InitProperties()
    End Sub

#End Region

#Region "Handles"
    Private Sub EditPredkontaciaDoklad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then
            Return
        End If

    End Sub

    Private Sub UPanelPredajPol1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles UPanelPredajPol1.FocusedRowChanged
        Me.Prebinduj()
    End Sub

#End Region


End Class
End Namespace
