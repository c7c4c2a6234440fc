' Edits the transport details of a VE document: four text editors are bound to the document's
' place, date, vehicle plate and driver fields. The goods-handover option is split over two radio
' groups that behave as one choice. On load the stored value goes into whichever group holds it
' and the other is set to 0; choosing in one group clears the other. Before saving, the nonzero
' group is written back. Captions and the heading switch to end-of-transport wording when group 2
' holds 4 or group 1 holds 2.
Namespace EcoSun.Win.Fenrevel
Public Class EditVEPrepravne
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' Casts EditObject to tDokladVE but returns it typed as Object, so member access through this
    ''' property is late bound.
    ''' </summary>
    Private ReadOnly Property DokladVE As Object
        Get
            Return DirectCast(EditObject, Data.tDokladVE)
        End Get
    End Property

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    ''' <summary>
    ''' Only this constructor calls InitProperties, so the field bindings and panels are set up only
    ''' for forms built with parameters.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditMiestoPrev, "MiestoDopravy")
        BindXpoTextEdit(BTextEditDatPrevz, "DatumDopravy")
        BindXpoTextEdit(BTextEditSpzPrev, "SPZVozidla")
        BindXpoTextEdit(BTextEditVodicPrev, "MenoVodica")

        ' The save button is relabelled "Vytlačiť", but pressing it still runs BeforeSave.
        UcStyriEditTlacitka1.cmdUlozit.Text = "Vytlačiť"

        InitPanels()
    End Sub

    ''' <summary>
    ''' DodavatelDoEU and OdberatelDoEU belong to group 1 and every other value to group 2. menim is
    ''' raised so that setting both groups does not trigger their mutual-clearing handlers.
    ''' </summary>
    Private Sub NaplnRadioButony()
        menim = True
        If DokladVE.PrevzatieTovaru = Data.EnumPrevzatieTovaru.DodavatelDoEU Or DokladVE.PrevzatieTovaru = Data.EnumPrevzatieTovaru.OdberatelDoEU Then
            BRadioGroup1.EditValue = CInt(DokladVE.PrevzatieTovaru)
            BRadioGroup2.EditValue = 0
        Else
            BRadioGroup2.EditValue = CInt(DokladVE.PrevzatieTovaru)
            BRadioGroup1.EditValue = 0
        End If
        menim = False
    End Sub

    Private Sub EditHS_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not DesignMode Then
            NaplnRadioButony()
        End If

    End Sub
    ''' <summary>
    ''' True while the code itself is setting radio values, so the EditValueChanged handlers exit
    ''' early instead of clearing each other.
    ''' </summary>
    Private menim As Boolean
    ''' <summary>
    ''' Choosing in group 1 resets group 2 to 0, so at most one group holds a nonzero value.
    ''' </summary>
    Private Sub BRadioGroup1_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroup1.EditValueChanged
        If menim Then Exit Sub
        menim = True
        BRadioGroup2.EditValue = 0
        menim = False
    End Sub

    Private Sub BRadioGroup2_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroup2.EditValueChanged
        If menim Then Exit Sub
        menim = True
        BRadioGroup1.EditValue = 0
        menim = False
    End Sub

    ''' <summary>
    ''' Group 1 wins when both groups are nonzero. For example, group 1 = 0 and group 2 = 4 stores
    ''' 4. If both groups are 0 and the document value is also 0, it defaults to DodavatelDoEU.
    ''' </summary>
    Public Overrides Function BeforeSave(TypSave As Fw.Win.SavedType) As Fw.Win.OdpovedPredSaved
        If BRadioGroup1.EditValue <> 0 Then
            DokladVE.PrevzatieTovaru = BRadioGroup1.EditValue
        ElseIf BRadioGroup2.EditValue <> 0 Then
            DokladVE.PrevzatieTovaru = BRadioGroup2.EditValue
        End If
        If DokladVE.PrevzatieTovaru = 0 Then
            DokladVE.PrevzatieTovaru = Data.EnumPrevzatieTovaru.DodavatelDoEU
        End If
        Return MyBase.BeforeSave(TypSave)
    End Function

    Private Sub BRadioGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroup1.SelectedIndexChanged
        If BRadioGroup1.EditValue = 2 Then
            LayoutControlItemMiesto.Text = "Miesto skončenia dopravy"
            LayoutControlItemDatum.Text = "Dátum skončenia dopravy"
        Else
            LayoutControlItemMiesto.Text = "Miesto prevzatia tovaru"
            LayoutControlItemDatum.Text = "Dátum prevzatia tovaru"
        End If
    End Sub

    ''' <summary>
    ''' Also handles group 1's change, so the captions follow either group. It then refreshes the
    ''' heading.
    ''' </summary>
    Private Sub BRadioGroup2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroup2.SelectedIndexChanged, BRadioGroup1.SelectedIndexChanged
        If BRadioGroup2.EditValue = 4 Or BRadioGroup1.EditValue = 2 Then
            LayoutControlItemMiesto.Text = "Miesto skončenia dopravy"
            LayoutControlItemDatum.Text = "Dátum skončenia dopravy"
        Else
            LayoutControlItemMiesto.Text = "Miesto prevzatia tovaru"
            LayoutControlItemDatum.Text = "Dátum prevzatia tovaru"
        End If

        ZoprazNadpis()
    End Sub

    Private Sub ZoprazNadpis()
        If BRadioGroup2.EditValue = 4 Or BRadioGroup1.EditValue = 2 Then
            BarStaticItemNadpis.Caption = "Potvrdenie o skočení dopravy"
        Else
            BarStaticItemNadpis.Caption = "Potvrdenie o prevzatí tovaru"
        End If
    End Sub

    ''' <summary>
    ''' Sets the heading once the form is shown, using the radio values filled in at load.
    ''' </summary>
    Private Sub EditVEPrepravne_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ZoprazNadpis()
    End Sub
End Class
End Namespace
