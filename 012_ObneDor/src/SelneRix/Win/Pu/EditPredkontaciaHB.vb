' Edit form for one record that binds its text boxes, lookups, check box and enum combo to named
' record fields, and picks the posting-code lookup source from an application license flag. Only
' the constructor that takes parameters sets up these bindings; the parameterless one just builds
' the controls.
Namespace SelneRix.Win.Pu
Public Class EditPredkontaciaHB

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()

    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditTextNaVypise, "TextNaVypise")


        ' Binds the same VS field as BTextEditVS below, so both controls show one value.
        BindXpoTextEdit(BTextEditVSNaVypise, "VS")

        ' CType throws if AplikaciaData is not an AplikaciaDataEcosun. When AppJU is set, the
        ' lookup lists tPredkontaciaJU with Kod and Nazov columns; otherwise it lists
        ' tPredkontaciaPU with an extra Ucet.Ucet column.
        If (CType(AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Licencie.AppJU) Then
            BindXpoLookupView(BLookUpEditPredkontaciaPU, "Kod", GetView(Of ObneDor.EcoSun.Data.tPredkontaciaJU)(Nothing, Nothing), "PredkontaciaJU!",
                              New String() {"Kod", "Nazov"}, 0)
        Else
            BindXpoLookupView(BLookUpEditPredkontaciaPU, "Kod", GetView(Of ObneDor.EcoSun.Data.tPredkontaciaPU)(Nothing, Nothing), "PredkontaciaPU!",
                              New String() {"Kod", "Nazov", "Ucet.Ucet"}, 0)
        End If
        BindXpoLookupView(BLookUpEditPreBanku, "Kod", GetView(Of ObneDor.EcoSun.Data.tBankovyUstav)(Nothing, Nothing), "PreBanku!",
                          New String() {"Kod", "Nazov"}, 0)

        BindXpoCheckEdit(BCheckEditZlucitPolozky, "ZlucitPolozky")

        BindXpoTextEdit(BTextEditVS, "VS")
        BindXpoTextEdit(BTextEditSS, "SS")
        BindXpoTextEdit(BTextEditKS, "KS")
        BindXpoTextEdit(BTextEdiVlastnyIBAN, "VlastnyIBAN")
        BindXpoTextEdit(BTextEditProtiIBAN, "ProtiIBAN")

        BindImageComboBoxEditEnum(BImageComboBoxKreditDebet, GetType(ObneDor.EcoSun.Data.eHBPredkontKreditDebet), "KreditDebet", False)

        InitPanels()

    End Sub


    ''' <summary>
    ''' Hands every layout upgrade to LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
