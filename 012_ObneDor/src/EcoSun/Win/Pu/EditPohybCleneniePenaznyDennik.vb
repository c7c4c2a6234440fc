' Edit form for one tPohybCleneniePenaznyDennik record that binds its name, movement type, DPH
' flag, movement column and income/expense kind to controls. Once the form is shown, and again
' each time the movement column changes, StlpecPohybu rebuilds the income/expense choices and sets
' whether the DPH checkbox can be used. The restrictions therefore always follow the column
' currently selected.
Option Explicit On
Option Infer Off
Option Strict On

Imports DevExpress.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pu
Public Class EditPohybCleneniePenaznyDennik
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' Typed view of the base form's EditObject; CType throws if the edited object is of another
    ''' type.
    ''' </summary>
    Public ReadOnly Property EditObjectPohyb() As Data.tPohybCleneniePenaznyDennik
        Get
            Return CType(Me.EditObject, Data.tPohybCleneniePenaznyDennik)
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Controls must exist before InitProperties binds them, so InitializeComponent runs first. The
    ''' parameterless constructor does no binding.
    ''' </summary>
    Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()
        Me.BindXpoTextEdit(BTextEditTextNaVypise, "NazovPohybu")

        Me.BindXpoCheckEdit(BCheckEditRozpisDPH, "DphPohybu")
        Me.BindImageComboBoxEditEnum(BImageComboBoxStlpecPohybu, GetType(eJUpohyb), "StlpecPohybu", False)
        Me.BindImageComboBoxEditEnum(BImageComboBoxPrijemVydaj, GetType(eJUprijmyVydavky), "PrijemVydaj", False)

        Me.BindXpoTextEdit(BTextEditTextDruhPohybu, "DruhPohybu")

        InitPanels()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Applies the column rules to the loaded value before the user changes anything.
    ''' </summary>
    Private Sub EditPohybCleneniePenaznyDennik_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        StlpecPohybu()
    End Sub

    Private Sub BImageComboBoxPrijemVydaj_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BImageComboBoxPrijemVydaj.SelectedIndexChanged
    End Sub

    Private Sub BImageComboBoxStlpecPohybu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BImageComboBoxStlpecPohybu.SelectedIndexChanged
        StlpecPohybu()
    End Sub

    ''' <summary>
    ''' Reacts only to the movement column. It changes the income/expense item list, the DPH
    ''' checkbox's Enabled state and, for some columns, DphPohybu.
    ''' </summary>
    Private Sub StlpecPohybu()
        ' The combo is reset to the whole enum before the removals below, so items dropped for an
        ' earlier column do not stay missing.
        Me.BImageComboBoxPrijemVydaj.ResetEnum(GetType(eJUprijmyVydavky))
        ' An EditValue of Nothing converts to the enum's zero value. Columns not listed here keep
        ' the full income/expense list.
        Select Case CType(Me.BImageComboBoxStlpecPohybu.EditValue, eJUpohyb)
            ' Each group removes six kinds, and the groups differ in which kinds survive.
            ' Transfers, for example, keep VydajHotovostPrevodMedziucty, while _0_vydajKPouzitiu
            ' keeps VydajPlatbaBezDPH.
            Case eJUpohyb._0_prevodKPokl, eJUpohyb._0_prevodZPokl, eJUpohyb._0_prevodNaInuPenaznuJ
                BImageComboBoxPrijemVydaj.OdstranItem(eJUprijmyVydavky.Intopokladnica, eJUprijmyVydavky.PrevodymMedzipokladn, eJUprijmyVydavky.KPokl, eJUprijmyVydavky.ZahrCudzomena, eJUprijmyVydavky.VydajPlatbaBezDPH, eJUprijmyVydavky.VydajPlatbaVratDaneZamestnancom)

            Case eJUpohyb._0_InyPohybKDaPoUcKz, eJUpohyb._0_InyPohybKNeDaPoUcKz, eJUpohyb._0_InyPohybKDaPoUcKzDuznik, eJUpohyb._0_InyPohybKNeDaPoUcKzDuznik, eJUpohyb._0_InyPohybZDaPoUcKz, eJUpohyb._0_InyPohybZNeDaPoUcKz
                BImageComboBoxPrijemVydaj.OdstranItem(eJUprijmyVydavky.VydajHotovostPrevodMedziucty, eJUprijmyVydavky.PrevodymMedzipokladn, eJUprijmyVydavky.KPokl, eJUprijmyVydavky.ZahrCudzomena, eJUprijmyVydavky.VydajPlatbaBezDPH, eJUprijmyVydavky.VydajPlatbaVratDaneZamestnancom)

            Case eJUpohyb._0_InyPohybKDaPoUcZaz, eJUpohyb._0_InyPohybKNeDaPoUcZaz, eJUpohyb._0_InyPohybKDaPoUcZam, eJUpohyb._0_InyPohybKNeDaPoUcZam
                BImageComboBoxPrijemVydaj.OdstranItem(eJUprijmyVydavky.VydajHotovostPrevodMedziucty, eJUprijmyVydavky.Intopokladnica, eJUprijmyVydavky.KPokl, eJUprijmyVydavky.ZahrCudzomena, eJUprijmyVydavky.VydajPlatbaBezDPH, eJUprijmyVydavky.VydajPlatbaVratDaneZamestnancom)

            Case eJUpohyb._0_InyPohybZDaPoUcZaz, eJUpohyb._0_InyPohybZNeDaPoUcZaz, eJUpohyb._0_penaznyDennik_MimoriadnyVydaj1, eJUpohyb._0_penaznyDennik_MimoriadnyPrijem1, eJUpohyb._0_vydaj_darcekyLiecenieZamestnancov
                BImageComboBoxPrijemVydaj.OdstranItem(eJUprijmyVydavky.VydajHotovostPrevodMedziucty, eJUprijmyVydavky.Intopokladnica, eJUprijmyVydavky.PrevodymMedzipokladn, eJUprijmyVydavky.ZahrCudzomena, eJUprijmyVydavky.VydajPlatbaBezDPH, eJUprijmyVydavky.VydajPlatbaVratDaneZamestnancom)

            Case eJUpohyb._0_vydajKPouzitiu
                BImageComboBoxPrijemVydaj.OdstranItem(eJUprijmyVydavky.VydajHotovostPrevodMedziucty, eJUprijmyVydavky.Intopokladnica, eJUprijmyVydavky.PrevodymMedzipokladn, eJUprijmyVydavky.KPokl, eJUprijmyVydavky.ZahrCudzomena, eJUprijmyVydavky.VydajPlatbaVratDaneZamestnancom)

            Case eJUpohyb._0_vydaj_platbaBezDPH
                BImageComboBoxPrijemVydaj.OdstranItem(eJUprijmyVydavky.VydajHotovostPrevodMedziucty, eJUprijmyVydavky.Intopokladnica, eJUprijmyVydavky.PrevodymMedzipokladn, eJUprijmyVydavky.KPokl, eJUprijmyVydavky.VydajPlatbaBezDPH, eJUprijmyVydavky.VydajPlatbaVratDaneZamestnancom)

            Case eJUpohyb._0_vydajKPouzitiu2
                BImageComboBoxPrijemVydaj.OdstranItem(eJUprijmyVydavky.VydajHotovostPrevodMedziucty, eJUprijmyVydavky.Intopokladnica, eJUprijmyVydavky.PrevodymMedzipokladn, eJUprijmyVydavky.KPokl, eJUprijmyVydavky.VydajPlatbaBezDPH, eJUprijmyVydavky.ZahrCudzomena)

        End Select

        ' Columns in this list force DphPohybu to False on the edited object and lock the
        ' checkbox. Some columns from the first Select stay editable, such as _0_InyPohybKDaPoUcKz
        ' and _0_InyPohybZDaPoUcKz.
        Select Case CType(Me.BImageComboBoxStlpecPohybu.EditValue, eJUpohyb)
            Case eJUpohyb._0_InyPohybKDaPoUcKzDuznik,
                 eJUpohyb._0_InyPohybKNeDaPoUcKzDuznik,
                 eJUpohyb._0_InyPohybZNeDaPoUcKz,
                 eJUpohyb._0_InyPohybKDaPoUcZaz,
                 eJUpohyb._0_InyPohybKNeDaPoUcZaz,
                 eJUpohyb._0_InyPohybKDaPoUcZam,
                 eJUpohyb._0_InyPohybKNeDaPoUcZam,
                 eJUpohyb._0_InyPohybZNeDaPoUcZaz,
                 eJUpohyb._0_penaznyDennik_MimoriadnyVydaj1,
                 eJUpohyb._0_penaznyDennik_MimoriadnyPrijem1,
                 eJUpohyb._0_vydaj_darcekyLiecenieZamestnancov,
                 eJUpohyb._0_vydajKPouzitiu,
                 eJUpohyb._0_vydaj_platbaBezDPH,
                 eJUpohyb._0_vydajKPouzitiu2
                EditObjectPohyb.DphPohybu = False
                BCheckEditRozpisDPH.Enabled = False

            ' The flag's value is left unchanged here; the checkbox is only re-enabled.
            Case Else
                BCheckEditRozpisDPH.Enabled = True
        End Select


        ' _0_vydaj_platbaBezDPH is also in the list above. Choosing it clears DphPohybu and
        ' disables the checkbox there, then enables it here, so the flag ends unchecked but
        ' editable.
        If CType(Me.BImageComboBoxStlpecPohybu.EditValue, eJUpohyb) = eJUpohyb._0_vydaj_platbaBezDPH Then
            BCheckEditRozpisDPH.Enabled = True
        End If

    End Sub


End Class
End Namespace
