' Edit form for a tCiselnyRad object. The constructor that takes EditDetailParametre binds the
' name, mask, range and Tpoh controls to the object's properties. On load in REGEDIT mode, an
' object with Nemenit set gets its name and Tpoh controls made read-only. When a mask is present,
' both range bounds are derived from it at the current time and locked. This derivation runs once
' on Shown and again after each mask edit once the form is loaded.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Public Class EditCiselnyRad

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Casts EditObject on every access, so the edited object must be a tCiselnyRad or CType
    ''' throws.
    ''' </summary>
    Private ReadOnly Property oCiselnyRad As ObneDor.EcoSun.Data.tCiselnyRad
        Get
            Return CType(EditObject, ObneDor.EcoSun.Data.tCiselnyRad)
        End Get
    End Property

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

    Private SomZParenta As Boolean = False

    Private Sub InitProperties()

        BindXpoTextEdit(BSpinEditOd, "MinCislo")
        BindXpoTextEdit(BSpinEditDo, "MaxCislo")
        BindXpoTextEdit(BTextEditNazov, "Nazov")
        BindXpoTextEdit(BTextEditMaska, "Maska")
        BindImageComboBoxEditEnum(BImageComboBoxTypPohybu, GetType(ObneDor.EcoSun.Data.eTpoh), "Tpoh", False)
        InitPanels()
    End Sub

    Private Sub BTextEditNazov_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditNazov.EditValueChanged
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub


    Private Sub EditCiselnyRad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not DesignMode Then
            If EditMod = EditMod.REGEDIT Then
                If oCiselnyRad.Nemenit Then
                    BTextEditNazov.ReadOnly = True
                    BImageComboBoxTypPohybu.ReadOnly = True
                End If
            End If
        End If

    End Sub

    Private Sub BTextEditMaska_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditMaska.EditValueChanged

        ' Ignores changes raised while the form is still loading; Shown applies the mask
        ' afterwards.
        If Not Loaded Then Return

        NastavCislaPodlaMasky()

    End Sub

    Private Sub NastavCislaPodlaMasky()
        If MaHodnotu(BTextEditMaska.EditValue) Then
            ' The mask is written to the object before both bound calculations, which receive only
            ' Now.
            oCiselnyRad.Maska = BTextEditMaska.EditValue.ToString()
            Dim MinCislo As Long = oCiselnyRad.MinCisloPodlaMasky(Now)
            BSpinEditOd.EditValue = MinCislo
            oCiselnyRad.MinCislo = MinCislo

            Dim MaxCislo As Long = oCiselnyRad.MaxCisloPodlaMasky(Now)
            BSpinEditDo.EditValue = MaxCislo
            oCiselnyRad.MaxCislo = MaxCislo

            ' Mask-derived bounds are locked. Clearing the mask reopens both editors for manual
            ' entry but keeps the last derived values.
            BSpinEditOd.Properties.ReadOnly = True
            BSpinEditDo.Properties.ReadOnly = True
        Else
            BSpinEditOd.Properties.ReadOnly = False
            BSpinEditDo.Properties.ReadOnly = False
        End If
    End Sub

    Private Sub EditCiselnyRad_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        NastavCislaPodlaMasky()
    End Sub
End Class
