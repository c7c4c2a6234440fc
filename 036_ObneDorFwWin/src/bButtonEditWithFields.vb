' Text editor for templates, into which column names are inserted as {name} placeholders at a
' stored position. SetParams stores the table type and an optional column postfix and builds a
' SunVirtualPanel and StlpceHelper from them. The Left button or F3 opens GridVyberStlpec over the
' tStlpec rows of that table and postfix, then inserts the chosen column. The Ellipsis button
' opens StlpceHelper's column definition form. The caret position is saved in a field on each
' button click and is used by the insertion.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<ToolboxItem(True), ToolboxBitmap(GetType(ButtonEdit))>
Public Class bButtonEditWithFields
    Inherits bButtonEdit

    Public ReadOnly Property EditAplikaciaWin As AplikaciaWin
        Get
            Return CType(FindForm(), bXtraForm).AplikaciaWin
        End Get
    End Property
    Public ReadOnly Property EditAplikaciaData As ObneDor.Fw.Data.AplikaciaData
        Get
            Return CType(FindForm(), bXtraForm).AplikaciaData
        End Get
    End Property


    Private Tabulka As Type
    Private oStlpceHelper As StlpceHelper
    Private lSunVirtualPanel As SunVirtualPanel
    Private postfix As String
    Private EllipsisButton As New EditorButton
    ''' <summary>
    ''' Insertion point, set from SelectionStart on every button click. The F3 path uses the last
    ''' stored value, which starts at 0.
    ''' </summary>
    Private i As Integer = 0

    Public Sub New()
        MyBase.New()

        If Systemove.IsDesignMode Then Exit Sub

        Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard

        Properties.AppearanceFocused.BackColor = Skin.GetFarbaFocusedControl()
        Properties.AppearanceFocused.Options.UseBackColor = AplikaciaBase.PouzitFarbuAktivnyPrvok
    End Sub

    Public Sub SetParams(lTabulka As Type, Optional lPostfix As String = Nothing)
        postfix = lPostfix
        Tabulka = lTabulka

        ' EditAplikaciaData and EditAplikaciaWin call FindForm, so SetParams needs the control to
        ' be on a bXtraForm already.
        lSunVirtualPanel = New SunVirtualPanel With {
            .Aplikaciadata = EditAplikaciaData,
            .DataTypeCollection = Tabulka,
            .StlpcePostFix = postfix
        }


        oStlpceHelper = New StlpceHelper(EditAplikaciaWin, lSunVirtualPanel)
    End Sub

    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        If Systemove.IsDesignMode Then Exit Sub
        If Properties.Buttons.Count > 0 Then
            ' The first button, if there is one, becomes the Left kind that opens the column list;
            ' the Ellipsis button is appended after it.
            Properties.Buttons(0).Kind = ButtonPredefines.Left
        End If
        AddButons()
    End Sub

    Private Sub AddButons()
        If Systemove.IsDesignMode Then Exit Sub
        EllipsisButton.Kind = ButtonPredefines.Ellipsis
        EllipsisButton.Tag = "..."
        EllipsisButton.Visible = True
        EllipsisButton.Enabled = True
        Properties.Buttons.Add(EllipsisButton)

    End Sub

    Public Sub BLookUp_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.F3 Then
            OtvorVyber(sender)
        End If
    End Sub


    Private Sub PridajStlpce()
        If oStlpceHelper.DefinovanieStlpcovForm(True, Nothing) = DialogResult.OK Then
        End If
    End Sub


    Private Sub BButtonEditEx_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles Me.ButtonClick
        ' Stored before any dialog opens; OtvorVyber inserts at this position after its dialog
        ' closes.
        i = SelectionStart

        If e.Button.Kind = ButtonPredefines.Left Then
            OtvorVyber(sender)

        ElseIf e.Button.Kind = ButtonPredefines.Ellipsis Then
            PridajStlpce()
        End If
    End Sub

    Private Sub OtvorVyber(sender As Object)
        Using uow As New UnitOfWorkSun(EditAplikaciaData)
            Dim Where = CriteriaOperator.Parse("ZoznamStlpcov.Tabulka=? and ZoznamStlpcov.Prednastaveny=? and ZoznamStlpcov.StlpcePostFix=?",
                                               Tabulka.ToString, 0, postfix)
            ' When postfix is empty, the filter requires a null StlpcePostFix instead.
            ' Tabulka.ToString gives the type's full name, which is matched as the table key.
            If postfix.IsEmpty Then Where = CriteriaOperator.Parse("ZoznamStlpcov.Tabulka=? and ZoznamStlpcov.Prednastaveny=? and isnull(ZoznamStlpcov.StlpcePostFix)",
                                               Tabulka.ToString, 0)
            Dim td As New GridVyberStlpec(GetType(Data.tStlpec), uow, EditAplikaciaWin, Where)
            td.UPanelGridVyber.BarButtonItemVyber1.Caption = My.Resources.Vložiť

            If td.ShowDialogSun(Me) = DialogResult.OK Then
                Dim item As tStlpec = td.UPanelGridVyber.GridView.GetRow(td.UPanelGridVyber.GridView.FocusedRowHandle)
                ' Example: with Text "Dear ", i = 5 and column Meno, the result is "Dear {Meno}",
                ' and the caret moves to 5 + 6 = 11 with no selection.
                Dim newText As String = "{" + item.Stlpec + "}"
                Me.Text = Me.Text.Insert(i, newText)
                Me.SelectionStart = i + newText.Length
                Me.SelectionLength = 0
            End If
        End Using
    End Sub
End Class

''' <summary>
''' Dialog na výber stlpcov
''' </summary>
Public Class GridVyberStlpec
    Inherits Win.frmVyberZGridu
    Public Sub New(lCiselnikTyp As Type, lZdrojUOW As Data.UnitOfWorkSun, lAplikaciaWin As AplikaciaWin, lCriteria As DevExpress.Data.Filtering.CriteriaOperator)
        MyBase.New(lCiselnikTyp, lZdrojUOW, lAplikaciaWin, lCriteria, Nothing, 0)
        Me.Name = "GridVyberStlpec"
        Me.Text = My.Resources.Výber_stĺpca
        UPanelGridVyber.DC_Postfix = "Stlpce"
        Me.UPanelGridVyber.jePrezeraciMod = True
    End Sub

    Private Sub GridVEDL_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Only the Stlpec column stays visible, so the user picks by column name alone;
        ' BestFitColumns then sizes it to its content.
        For Each col As DevExpress.XtraGrid.Columns.GridColumn In UPanelGridVyber.GridView.Columns
            If col.FieldName = "Stlpec" Then
                col.Visible = True
                col.VisibleIndex = 1
            Else
                col.Visible = False
                col.VisibleIndex = -1
            End If
        Next
        UPanelGridVyber.GridView.BestFitColumns()
    End Sub
End Class
