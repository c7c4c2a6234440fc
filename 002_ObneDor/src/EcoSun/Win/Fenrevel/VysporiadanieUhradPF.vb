' Presents the caller's list of tVysporiadatUhrady rows in an editable grid, where the user sets
' how much of each payment to settle, either in domestic currency (Amount) or in foreign currency
' (CmAmount). Editing one amount immediately recalculates the other from the row's payment
' exchange rate, so both stay in step. On load the grid columns are configured first and the list
' is bound afterwards. OK runs Validator over all rows and closes with DialogResult.OK only when
' every amount stays within its remaining value. The rows are edited in place, so the caller reads
' the results from the same collection it passed in.
Imports DevExpress.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout.Customization
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports System

Namespace EcoSun.Win.Fenrevel
Public Class VysporiadanieUhradPF
    Inherits ObneDor.Fw.Win.bXtraForm

#Region "Inicializácie formulára"

    ''' <summary>
    ''' The parent form only supplies the icon and may be Nothing; the list is stored here and bound
    ''' only in Load.
    ''' </summary>
    Public Sub New(ByVal pAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal pParentForm As System.Windows.Forms.Form, ByVal pZoznam As ObneDor.Fw.Data.XPCollectionSun(Of ObneDor.EcoSun.Data.Fenrevel.tVysporiadatUhrady))
        MyBase.New(pAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If pParentForm IsNot Nothing Then Me.Icon = pParentForm.Icon

        Zoznam = pZoznam
    End Sub

#End Region

#Region "Privátne Premenné"

    ''' <summary>
    ''' Shared with the caller: grid edits change these objects directly, and no copy is made.
    ''' </summary>
    Private Zoznam As ObneDor.Fw.Data.XPCollectionSun(Of ObneDor.EcoSun.Data.Fenrevel.tVysporiadatUhrady)

#End Region

#Region "Privátne funkcie"

    ''' <summary>
    ''' Configures numeric two-decimal editors for the Amount and CmAmount columns inside
    ''' BeginUpdate/EndUpdate, so the grid redraws once.
    ''' </summary>
    Private Sub DesignInicializacia()
        Dim Format As String = SpolFun.NastavFormatCisla(2)
        Dim CudziaMena As Boolean = False

        BGridControlZoznam.BeginUpdate()

        Dim ColumnKolko = BGridViewZoznam.Columns.ColumnByFieldName("Amount")
        Dim ColumnCMKolko = BGridViewZoznam.Columns.ColumnByFieldName("CmAmount")

        ' Repositorna kolko
        RepositoryKolko.Name = "RICE_" & ColumnKolko.FieldName.Replace(".", "_")
        RepositoryKolko.Appearance.BackColor = Skin.GetFarbaFocusedControl()
        'Repository - Mask
        RepositoryKolko.Mask.EditMask = Format
        ' With this set, cells outside edit mode show the same formatted text the mask uses while
        ' typing.
        RepositoryKolko.Mask.UseMaskAsDisplayFormat = True
        RepositoryKolko.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        'Button - Add the repository to the container
        Me.BGridControlZoznam.RepositoryItems.Add(RepositoryKolko)

        'Column - Správanie
        ColumnKolko.Visible = True

        'Column - Vzhľad
        ColumnKolko.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        ColumnKolko.DisplayFormat.FormatString = Format
        ColumnKolko.ColumnEdit = RepositoryKolko
        ColumnKolko.OptionsColumn.AllowEdit = True
        ColumnKolko.AppearanceHeader.FontStyleDelta = FontStyle.Bold
        ColumnKolko.AppearanceCell.FontStyleDelta = FontStyle.Bold

        ' Repositorna kolkoCM
        RepositoryCmKolko.Name = "RICE_" & ColumnKolko.FieldName.Replace(".", "_")
        RepositoryCmKolko.Appearance.BackColor = Skin.GetFarbaFocusedControl()
        'Repository - Mask
        RepositoryCmKolko.Mask.EditMask = Format
        RepositoryCmKolko.Mask.UseMaskAsDisplayFormat = True
        RepositoryCmKolko.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        'Button - Add the repository to the container
        Me.BGridControlZoznam.RepositoryItems.Add(RepositoryCmKolko)

        'Column - Správanie
        ColumnCMKolko.Visible = True

        'Column - Vzhľad
        ColumnCMKolko.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        ColumnCMKolko.DisplayFormat.FormatString = Format
        ColumnCMKolko.ColumnEdit = RepositoryCmKolko
        ColumnCMKolko.OptionsColumn.AllowEdit = True
        ColumnCMKolko.AppearanceHeader.FontStyleDelta = FontStyle.Bold
        ColumnCMKolko.AppearanceCell.FontStyleDelta = FontStyle.Bold

        ' Foreign-currency mode is taken from the first row's document only; with an empty list
        ' the currency, rate and foreign-amount columns stay hidden.
        If Zoznam.Count > 0 Then CudziaMena = Zoznam(0).Doklad.CudziaMena

        GridColumnKurz.Visible = CudziaMena
        GridColumnMena.Visible = CudziaMena
        GridColumnCMPouzite.Visible = CudziaMena
        GridColumnUhradaNaPfvCM.Visible = CudziaMena
        GridColumnCMPouzite.Visible = CudziaMena

        BGridViewZoznam.OptionsBehavior.Editable = True
        ' Focus starts on the domestic amount column, so the first typed value goes to Amount.
        BGridViewZoznam.FocusedColumn = ColumnKolko
        BGridControlZoznam.EndUpdate()
    End Sub

    ''' <summary>
    ''' Checks rows in order and stops at the first failure, leaving its message in pChyba.
    ''' Foreign-currency rows compare CmAmount with CmZostava, all others compare Amount with
    ''' Zostava. The result is True exactly when no message was set.
    ''' </summary>
    Private Function Validator(ByRef pChyba As String) As Boolean
        pChyba = String.Empty
        For Each VysporiadanieUhrad In Zoznam
            If VysporiadanieUhrad.Doklad.CudziaMena Then
                If Not ValidaciaUhrady(VysporiadanieUhrad.CmAmount, VysporiadanieUhrad.CmZostava) Then
                    pChyba = "Suma úhrad v CM je vyššia ako prijatá úhrada v CM na predfaktúre."
                    Exit For
                End If
            Else
                If Not ValidaciaUhrady(VysporiadanieUhrad.Amount, VysporiadanieUhrad.Zostava) Then
                    pChyba = "Suma úhrad je vyššia ako prijatá úhrada na predfaktúre."
                    Exit For
                End If
            End If
        Next
        Return pChyba.IsEmpty
    End Function

    ''' <summary>
    ''' The amount must have the same sign as the remaining value and must not exceed it in size.
    ''' With zostava 100, kolko 80 passes, while 120 or -5 fail. With zostava -50, kolko -20 passes
    ''' and -60 fails. With zostava 0, only 0 passes.
    ''' </summary>
    Private Shared Function ValidaciaUhrady(ByVal kolko As Decimal, ByVal zostava As Decimal) As Boolean
        ' Any path that does not reach a Return True ends with this False.
        ValidaciaUhrady = False

        If zostava >= 0 Then
            If (kolko >= 0) And (kolko <= zostava) Then Return True

        Else
            If (kolko <= 0) And (kolko >= zostava) Then Return True

        End If
    End Function

#End Region

#Region "Formulár Events"

    Private Sub VysporiadanieUhradPF_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        'Aby sa nám dizajn nezničil pri opätovnom uložení, spustí sa iba ak nie je v DesignMode
        If Systemove.IsDesignMode Then Exit Sub
        ' Columns are set up before DataSource is assigned, so binding already sees the final
        ' editors and visibility.
        DesignInicializacia()
        Me.BGridControlZoznam.DataSource = Zoznam
    End Sub

#End Region

#Region "Ovládacie prvky Events"

    Private Sub BSimpleButtonOK_Click(sender As Object, e As System.EventArgs) Handles BSimpleButtonOK.Click
        Dim pChyba As String = String.Empty
        ' On failure the dialog stays open and shows the warning, so the user can correct the
        ' amounts.
        If Validator(pChyba) = False Then
            Info.Vystraha(pChyba)
        Else
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As System.EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

    Private WithEvents RepositoryKolko As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    ''' <summary>
    ''' Typing a domestic amount recalculates the focused row's CmAmount with the row's payment rate
    ''' and mathematical rounding. e.Cancel is never set, so any value is accepted here and limits
    ''' are checked only on OK. An empty editor converts to 0.
    ''' </summary>
    Private Sub RepositoryKolko_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles RepositoryKolko.Validating
        Dim newKolko As Decimal = Convert.ToDecimal(DirectCast(sender, DevExpress.XtraEditors.TextEdit).EditValue)
        Dim row As tVysporiadatUhrady

        row = CType(BGridViewZoznam.GetRow(BGridViewZoznam.FocusedRowHandle), ObneDor.EcoSun.Data.Fenrevel.tVysporiadatUhrady)

        row.CmAmount = PrepoctyOasis.DajCenuZTuzemskej(newKolko, row.Payment.Kurz, ObneDor.Fw.Data.eZaokruhlenie.Matematicky)
    End Sub

    Private WithEvents RepositoryCmKolko As New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private Sub RepositoryCmKolko_Validating(ByVal sender As Object, ByVal e As CancelEventArgs) Handles RepositoryCmKolko.Validating
        Dim newKolko As Decimal = Convert.ToDecimal(DirectCast(sender, DevExpress.XtraEditors.TextEdit).EditValue)
        Dim row As tVysporiadatUhrady

        row = CType(BGridViewZoznam.GetRow(BGridViewZoznam.FocusedRowHandle), ObneDor.EcoSun.Data.Fenrevel.tVysporiadatUhrady)

        ' Mirror of the domestic handler: the foreign amount entered here sets Amount by
        ' converting back with the same rate and rounding.
        row.Amount = PrepoctyOasis.DajCenuZoZahranicnej(newKolko, row.Payment.Kurz, ObneDor.Fw.Data.eZaokruhlenie.Matematicky)
    End Sub

#End Region

End Class
End Namespace
