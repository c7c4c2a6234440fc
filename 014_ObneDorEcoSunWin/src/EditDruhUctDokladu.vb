' Edits one tDruhUctDokladu record. The parameterised constructor binds its code, name, mask and
' invalid flag to the editors. Whenever the mask is set, the from and to number fields are
' refilled from the mask.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data

Public Class EditDruhUctDokladu
    ''' <summary>
    ''' Exposes the inherited EditObject typed as tDruhUctDokladu, so binding names and mask calls
    ''' refer to its members.
    ''' </summary>
    Public ReadOnly Property oDruh As tDruhUctDokladu
        Get
            Return EditObject
        End Get
    End Property


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Only this constructor binds the editors and panels, while the parameterless one just builds
    ''' the designer controls.
    ''' </summary>
    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditDruh, NameOf(oDruh.Druh))
        BindXpoTextEdit(BTextEditNazov, NameOf(oDruh.Nazov))
        BindXpoTextEdit(BTextEditMaska, NameOf(oDruh.Maska))
        BindXpoCheckEdit(BCheckEditNeplatny, NameOf(oDruh.Neplatny))

        InitPanels()
    End Sub

    Private Sub EditDruhUctDokladu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If EditMod = EditMod.Novy Then
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BTextEditMaska_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditMaska.EditValueChanged
        ' Changes raised while the form is still loading are ignored.
        If Not Loaded Then Exit Sub

        NastavCislaPodlaMasky()

    End Sub

    ''' <summary>
    ''' An empty mask leaves the range fields untouched. Otherwise the mask is stored on the object
    ''' first, then the minimum and maximum numbers are taken from it for the current date and time.
    ''' </summary>
    Private Sub NastavCislaPodlaMasky()
        If DataSpolFun.MaHodnotu(BTextEditMaska.EditValue) Then
            oDruh.Maska = BTextEditMaska.EditValue.ToString()
            BCalcEditOd.EditValue = oDruh.MinCisloPodlaMasky(Now)
            BCalcEditDo.EditValue = oDruh.MaxCisloPodlaMasky(Now)
        End If
    End Sub

    ''' <summary>
    ''' Runs once on display so the range reflects the stored mask, since earlier change events were
    ''' skipped.
    ''' </summary>
    Private Sub EditCiselnyRad_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        NastavCislaPodlaMasky()
    End Sub
End Class
