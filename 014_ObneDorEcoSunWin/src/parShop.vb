' Edits the shop-computer settings held in NastaveniaShopPocitac. On load, three combo boxes are
' bound to its fiscal, terminal and screen type properties, and a lookup is bound to its
' DotykProfil reference. A change of fiscal or terminal type tells the parent form to switch
' nodes, and the screen type decides whether the profile lookup is enabled.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class parShop
    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Returns True unconditionally, so none of the bound selections is checked here.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parShop_Load(sender As Object, e As EventArgs) Handles Me.Load
        SpolFun.BindImageComboBoxEditEnum(Me.BImageComboBoxEditTypFM, GetType(FiscalEcoSun.eTypFiscal), NameOf(NastaveniaShopPocitac.FiscalTyp), NastaveniaShopPocitac, False)
        SpolFun.BindImageComboBoxEditEnum(Me.BImageComboBoxEditTypTerminal, GetType(FiscalEcoSun.eTypTerminal), NameOf(NastaveniaShopPocitac.TerminalTyp), NastaveniaShopPocitac, False)
        SpolFun.BindImageComboBoxEditEnum(Me.BImageComboBoxEditTypObrazovky, GetType(FiscalEcoSun.eTypObrazovky), NameOf(NastaveniaShopPocitac.ObrazovkaTyp), NastaveniaShopPocitac, False)
        ' The collection uses the settings object's own unit of work, so the chosen tDotykProfil
        ' comes from the same session; rows are shown by Nazov.
        SpolFun.BindXpoLookup(Me.BLookUpEditXnoDotykProfil, NameOf(tDotykProfil.Nazov), New XPCollectionSun(NastaveniaShopPocitac.Uow, GetType(tDotykProfil)), String.Format("{0}!", "DotykProfil"), {"Nazov"}, NastaveniaShopPocitac, 0)

        Me.OznacGlobalnePrvky(BLayoutControl1)
    End Sub

    Private Sub BImageComboBoxEditTypFM_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditTypFM.SelectedIndexChanged
        ' Passes the bound property rather than the editor value, so it relies on the binding
        ' having already written the new selection back.
        parentParamForm.PrepniFiscalNod(Me.NastaveniaShopPocitac.FiscalTyp)
    End Sub

    Private Sub BImageComboBoxEditTypTerminal_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditTypTerminal.SelectedIndexChanged
        parentParamForm.PrepniTerminalNod(Me.NastaveniaShopPocitac.TerminalTyp)
    End Sub

    Private Sub BImageComboBoxEditTypObrazovky_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditTypObrazovky.EditValueChanged
        ' Only Klasicka and Dotykova are handled; any other value leaves the lookup's enabled
        ' state unchanged.
        Select Case CType(BImageComboBoxEditTypObrazovky.EditValue, FiscalEcoSun.eTypObrazovky)
            Case FiscalEcoSun.eTypObrazovky.Klasicka
                Me.BLookUpEditXnoDotykProfil.Enabled = False

            Case FiscalEcoSun.eTypObrazovky.Dotykova
                Me.BLookUpEditXnoDotykProfil.Enabled = True
        End Select
    End Sub
End Class
