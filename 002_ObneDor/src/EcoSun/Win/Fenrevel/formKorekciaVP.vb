' Shows a production order's items in a grid and works in one of two modes, chosen by the zmatky
' flag. In correction mode it prefills each item's Korekcia_mj and shows that column read-only; in
' zmatky mode it shows MnozstvoObjednat as the only column this form makes editable and renames
' the window and buttons. The constructor stores the order and the calling grid panel. Load then
' configures and binds the panel before styling the column. Save closes with OK, and it calls back
' into the calling panel only in correction mode.
Option Compare Text
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Public Class FormKorekciaVP

        Private VyrobnyPrikaz As tVyrobnyPrikaz = Nothing
        Private WithEvents _gridView As GridView
        Private uow As UnitOfWorkEcoSun
        Private uPanelGridVP As uPanelGridVyrobnyPrikaz
        Private zmatky As Boolean = False

        Public Sub New(lAplikaciaWin As AplikaciaWinEcoSun, lVP As tVyrobnyPrikaz, lPanel As uPanelGridVyrobnyPrikaz,
            lZmatky As Boolean)
            MyBase.New(lAplikaciaWin)
            InitializeComponent()
            Icon = SpolFun.GetIconFromBitmap(My.Resources.Resources.list_edit)
            uPanelGridVP = lPanel
            uow = lVP.Uow
            VyrobnyPrikaz = lVP
            zmatky = lZmatky
        End Sub

        Private Sub FormKorekciaOBJ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            ' In correction mode an order with Stav "V" only shows a message and disables saving,
            ' so the grid still loads for viewing.
            If VyrobnyPrikaz.Stav = "V" And zmatky = False Then
                Info.Oznam("VP je vybavený")
                BSimpleButtonSave.Enabled = False
            End If
            UPanelGridKorekciaPolozky.SchovajToolbar(False)
            UPanelGridKorekciaPolozky.ZakazEdit = True
            UPanelGridKorekciaPolozky.DC_Postfix = "KorekciaVP"
            If zmatky Then
                Text = "Zadanie počtu zmätkov"
                UPanelGridKorekciaPolozky.DC_Postfix = "Zmatky"
                BSimpleButtonSave.Text = "Generovať"
                BSimpleButtonCancel.Text = "Zrušiť"

            End If

            ' načítanie panela 
            UPanelGridKorekciaPolozky.InitAsParent(VyrobnyPrikaz.PolozkyVP, Nothing, AplikaciaWin, False, False, Nothing)

            ' navazujem sa na spolocny grid
            _gridView = UPanelGridKorekciaPolozky.GridView
            ' Correction mode sets each item's Korekcia_mj to ZostavaVyrobit, so an item with 40
            ' still to produce starts at 40. Zmatky mode leaves item values untouched.
            For Each mPol As tVyrobnyPrikazPol In VyrobnyPrikaz.PolozkyVP
                If zmatky = False Then
                    mPol.Korekcia_mj = mPol.ZostavaVyrobit
                End If
            Next


            ' vytvorim stlpce pre korekciu
            InitColumnDodaneKorekcia(UPanelGridKorekciaPolozky.GridControl)

        End Sub

        ''' <summary>
        ''' Korekcia on the calling panel runs only in correction mode. Zmatky mode just closes with
        ''' OK.
        ''' </summary>
        Private Sub BSimpleButtonSave_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSave.Click
            If zmatky = False Then
                uPanelGridVP.Korekcia()
            End If

            DialogResult = Windows.Forms.DialogResult.OK

            Close()
        End Sub

        Private Sub BSimpleButtonCancel_Click(sender As Object, e As EventArgs) Handles BSimpleButtonCancel.Click
            Close()
        End Sub

        ''' <summary>
        ''' Editing is switched on for the whole view, so that the one column unlocked below can be
        ''' edited.
        ''' </summary>
        Private Sub InitColumnDodaneKorekcia(lGridControl As DevExpress.XtraGrid.GridControl)
            If DesignMode Then
                Return
            End If
            _gridView.OptionsBehavior.Editable = True
            Dim lCol As GridColumn
            lCol = _gridView.Columns.Item("Korekcia_mj")

            If zmatky Then
                lCol = _gridView.Columns.Item("MnozstvoObjednat")
                lCol.Caption = "Počet zmätkov"
            End If
            ' Item returns Nothing when the grid has no column with that field name, and then no
            ' styling is applied.
            If lCol Is Nothing = False Then
                lCol.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                lCol.OptionsColumn.AllowEdit = False
                lCol.OptionsColumn.AllowMove = False
                lCol.OptionsColumn.AllowShowHide = False

                If zmatky Then
                    lCol.OptionsColumn.AllowEdit = True

                End If


                lCol.AppearanceHeader.FontStyleDelta = System.Drawing.FontStyle.Bold

                lCol.AppearanceCell.FontStyleDelta = System.Drawing.FontStyle.Bold


                lCol.AppearanceHeader.Options.UseFont = True

                lCol.AppearanceCell.Options.UseFont = True


            End If
        End Sub

        ''' <summary>
        ''' Hands layout upgrades to LayoutUpgradeReset.
        ''' </summary>
        Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
            LayoutUpgradeReset(sender, e)
        End Sub

    End Class
End Namespace
