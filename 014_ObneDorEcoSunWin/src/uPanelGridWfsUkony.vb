' Shows workflow approval actions (tWfsUkon objects) in a grid and adds toolbar commands that act
' on the focused row. PoInit sets up the image-combo columns and the view-only mode. SetRowStyle
' colours rows by approval state. Each click handler reads FocusedObject and does nothing when no
' row is focused. The handlers can check the workflow's definition, preview the approval-request
' message, open the web approval page, or open the record being approved.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class uPanelGridWfsUkony : Inherits uPanelGrid

    Public Sub New()
        Me.InitializeComponent()

    End Sub

    Public ReadOnly Property WfsUkon As tWfsUkon
        Get
            ' Returns the grid's focused row, so it is Nothing when the grid is empty or nothing
            ' is focused.
            Return Me.FocusedObject
        End Get
    End Property

    Public Overrides Sub PoInit()
        MyBase.PoInit()

        If Not Systemove.IsDesignMode Then
            ' The four picture names are given as the images for the enum's values in the Stav
            ' column. The Reakcia column below uses the same set.
            Me.AddImageComboPicturesInColumnEnum("Stav", GetType(eWfsStav), New String() {"prior0", "Action_Grant", "Action_Deny", "pause"}, Nothing)
            Me.AddImageComboPicturesInColumnEnum("Reakcia", GetType(eWfsReakcia), New String() {"prior0", "Action_Grant", "Action_Deny", "pause"}, Nothing)


            ' Outside developer mode the grid is view-only, and the main bar is hidden in every
            ' case.
            If Not Systemove.VyvojarskyMod Then
                Me.jePrezeraciMod = True
            End If

            Me.BarHlavny.Visible = False
        End If
    End Sub

    Public Overrides Sub SetRowStyle()
        MyBase.SetRowStyle()
        Dim xFormatRule As New bStyleFormatConditionStatic()
        xFormatRule = New bStyleFormatConditionStatic()

        ' High priority lets this background colour override other row appearances.
        xFormatRule.Appearance.Options.HighPriority = True
        ' Parse binds the enum value to the "?" placeholder, and ToString turns the criteria into
        ' expression text with that value written in.
        xFormatRule.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format(" {0} = ? ", "Stav"), eWfsStav.Schválené).ToString
        xFormatRule.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        xFormatRule.Appearance.BackColor = tWfs.Zelena
        xFormatRule.Appearance.Options.UseBackColor = True
        xFormatRule.ApplyToRow = True

        Me.AddFormatCondition(xFormatRule)

        xFormatRule = New bStyleFormatConditionStatic()

        xFormatRule.Appearance.Options.HighPriority = True
        ' Same as the rule above, but for rejected rows, which get the red background.
        xFormatRule.Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format(" {0} = ? ", "Stav"), eWfsStav.Zamietnuté).ToString
        xFormatRule.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        xFormatRule.Appearance.BackColor = tWfs.Cervena
        xFormatRule.Appearance.Options.UseBackColor = True
        xFormatRule.ApplyToRow = True

        Me.AddFormatCondition(xFormatRule)
    End Sub

    Private Sub BarButtonItemSkontroluj_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemSkontroluj.ItemClick
        ' The null-conditional chain yields Nothing when any link is missing, and then the click
        ' does nothing.
        Dim xWfs As tWfs = CType(Me.FocusedObject, tWfsUkon)?.WfsKrok?.Wfs

        If xWfs IsNot Nothing Then
            If xWfs.Definicia Is Nothing Then
                Info.Vystraha(My.Resources.Pro_uPanelGridWfsUkony_VyberteDefiniciu)
                Exit Sub
            End If

            ' An empty or null message from the check means the definition and the process passed.
            ' Any other text is shown as a warning.
            Dim xSprava As String = xWfs.Definicia.KontrolaProcesov(xWfs)

            If Not String.IsNullOrEmpty(xSprava) Then
                Info.Vystraha(xSprava)
            Else
                Info.Oznam(My.Resources.Pro_uPanelGridWfsUkony_SchvalovaciPredpisAProcesJeVPoriadku)
            End If
        End If
    End Sub

    Private Sub ZobrazitVyzvuNaSchvalenie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Dim xUkon As tWfsUkon = CType(Me.FocusedObject, tWfsUkon)

        If xUkon IsNot Nothing Then
            Dim xPredmet As String = String.Empty
            Dim xTeloAText As String = String.Empty

            ' The empty subject and body strings are passed in here and then handed to the editor.
            ' The post's name is passed only when Post is set.
            xUkon.getTeloAPredmetSablonyVyzva(False, False, xPredmet, xTeloAText, True, xUkon.Post?.Nazov)

            Dim xRichEditor As New RichEditorN(xPredmet, xTeloAText, True, True, Me.oAplikaciaWin)
            xRichEditor.SetSimpleView()
            xRichEditor.ShowDialog()
        End If
    End Sub

    Private Sub ZobrazitWebSchvalovanie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Dim xUkon As tWfsUkon = CType(Me.FocusedObject, tWfsUkon)

        If xUkon IsNot Nothing Then
            Dim xLinkNaHtml As String = xUkon.dajLinkNaHtml.ToString

            ' The browser is chosen by checking the run environment and the computer name. Every
            ' other case opens Internet Explorer.
            If Systemove.RunFromVS AndAlso Systemove.VratPocitacNazov().ToLower.Contains("vyvojpc") Then
                Dim xProc As Process = Process.Start("C:\Program Files\Mozilla Firefox\firefox.exe", xLinkNaHtml)
            Else
                Dim xProc As Process = Process.Start("IExplore.exe", xLinkNaHtml)

            End If
        End If
    End Sub

    Private Sub BarButtonItemOtvoritSchvalovanyZaznam_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemOtvoritSchvalovanyZaznam.ItemClick
        If Me.WfsUkon Is Nothing Then Exit Sub

        ' Only the focused action is null-checked. The step and the workflow are used directly.
        If Me.WfsUkon.WfsKrok.Wfs.Zdroj IsNot Nothing Then
            AplikaciaWin.MainForm.SpustEditOknoEditObj(Me.WfsUkon.WfsKrok.Wfs.Zdroj, Nothing, Me.WfsUkon.WfsKrok.Wfs.Zdroj.oAplikaciaData.OdkazAplikaciaWin)
        End If
    End Sub

End Class
