' Collects an organization and an amount for a deposit on a shop document, plus a six-character
' code when the shared GarneLin setting is on. The constructor stores the document, its session
' and the preset values. Load binds the lookup and applies the presets. OK validates the input,
' fills Organizacia, Suma and Kod, and closes with DialogResult.OK, so the caller reads those
' properties after the dialog returns.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports DevExpress.Data
Imports System.Linq
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Fenrevel
Public Class ShopPredajZalohaPridat
    Inherits bXtraFormEcoSun

    Public EditObject As tDokladFenrevelShop
    Private ReadOnly Uow As UnitOfWorkEcoSun

    Public ReadOnly Property Organizacia As tOrganizacia

    Public ReadOnly Property OrganizaciaZadana As tOrganizacia

    Public ReadOnly Property Suma As Decimal

    Public ReadOnly Property SumaZadana As Decimal

    ''' <summary>
    ''' Set only when GarneLin is on; otherwise it stays Nothing.
    ''' </summary>
    Public ReadOnly Property Kod As String

    ''' <summary>
    ''' Only builds the controls; EditObject and Uow stay unset here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal pAplikaciaWin As AplikaciaWin, pParentForm As Form, ByVal pDoklad As tDokladFenrevelShop, pOrganizaciaZadana As tOrganizacia, pSumaZadana As Decimal)

        MyBase.New(pAplikaciaWin)
        InitializeComponent()

        Me.Icon = pParentForm.Icon

        EditObject = pDoklad
        ' The lookup source and the default-organization query both read through the document's
        ' own session.
        Uow = EditObject.Session
        _OrganizaciaZadana = pOrganizaciaZadana
        _SumaZadana = pSumaZadana
    End Sub

    Private Sub InitProperties()

        SpolFun.BindSearchLookUpEdit(BSearchLookUpEditXnoOrganizacia, "NazovSidlo", New XPServerCollectionSourceSun(Uow, GetType(tOrganizacia)), Nothing, New String() {"Nazov"}, EditObject, 0, "")

        If OrganizaciaZadana IsNot Nothing Then
            BSearchLookUpEditXnoOrganizacia.EditValue = OrganizaciaZadana
        End If

        ' Zero counts as no preset, so a preset amount of 0 leaves the calculator at its designer
        ' value.
        If SumaZadana <> 0 Then
            BCalcEditSuma.EditValue = SumaZadana
        End If

        Dim garneLin = Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.GarneLin
        ' The code field's layout item is shown only while GarneLin is on.
        ExtensionsControl.SetVisibility(layKod, garneLin, garneLin)
    End Sub

    Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)
        SpolFun.DebugPrint("Záloha pridať ESC")
        VyprazdnitBuffer = True
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim VyprazdnitBuffer As Boolean = False
        Select Case keyData
            Case Keys.Escape : BoloStlaceneEsc(VyprazdnitBuffer)
        End Select

        ' After Escape has closed the form, msg is cleared before the base key handling receives
        ' it.
        If VyprazdnitBuffer = True Then msg = Nothing

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub ShopPredajZalohaPridat_Load(sender As Object, e As EventArgs) Handles Me.Load
        InitProperties()
    End Sub

    ''' <summary>
    ''' When GarneLin is on, an empty organization falls back to the configured default, and a code
    ''' of exactly 6 characters is required. A failed check returns with the dialog still open.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click

        If Uow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.GarneLin Then
            If Not DataSpolFun.MaHodnotu(BSearchLookUpEditXnoOrganizacia.EditValue) Then

                Dim kop = Me.AplikaciaDataEcoSun.Nastavenia.GlobalShop.ZalohyOrganizacia
                ' Guid.Empty means no default is configured. In that case, or when the query finds
                ' no match, the lookup stays empty and the organization and sum are later cleared.
                If kop <> Guid.Empty Then
                    _Organizacia = (From o In New XPQuery(Of tOrganizacia)(Uow) Where o.Oid = kop).FirstOrDefault
                    BSearchLookUpEditXnoOrganizacia.EditValue = _Organizacia
                End If
            End If

            If Not DataSpolFun.MaHodnotu(BTextEditKod.EditValue) Then
                Info.Zakaz("Kód musí byť vyplnený!")
                Return
            End If

            ' A value such as "AB12" has length 4 and is rejected; the dialog stays open and no
            ' result property changes.
            If BTextEditKod.EditValue.ToString().Length <> 6 Then
                Info.Zakaz("Kód musí mať 6 znakov!")
                Return
            End If

            _Kod = BTextEditKod.EditValue.ToString()
        End If

        ' The sum is kept only together with an organization; without one, Suma gets Nothing,
        ' which is 0 for a Decimal.
        If DataSpolFun.MaHodnotu(BSearchLookUpEditXnoOrganizacia.EditValue) Then
            _Organizacia = BSearchLookUpEditXnoOrganizacia.EditValue
            _Suma = Convert.ToDecimal(BCalcEditSuma.EditValue)
        Else
            _Organizacia = Nothing
            _Suma = Nothing
        End If

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing without setting DialogResult lets the caller tell a cancel from OK; the result
    ''' properties keep their earlier values.
    ''' </summary>
    Private Sub cmdZrusit_Click(sender As Object, e As EventArgs) Handles cmdZrusit.Click
        Me.Close()
    End Sub

    Private Sub BGridLookUpEditXnoZakaznickaKarta_EditValueChanged(sender As Object, e As EventArgs) Handles BSearchLookUpEditXnoOrganizacia.EditValueChanged

        If DataSpolFun.MaHodnotu(BSearchLookUpEditXnoOrganizacia.EditValue) Then

        End If

    End Sub

    ''' <summary>
    ''' Layout upgrades are passed to the inherited LayoutUpgradeReset.
    ''' </summary>
    Private Sub pbLayoutControlHlavne_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles bLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
