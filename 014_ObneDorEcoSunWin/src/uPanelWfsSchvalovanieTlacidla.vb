''' <summary>
''' Shows a workflow action's comment box with approve, reject and hold buttons, and records the
''' user's response. InitAsPanel stores the edited object, its session and the parent grid panel,
''' then NastavEditPrvky sets visibility and captions from the action's state. Each button click
''' goes through ValidaciaCommit, which writes the comment and reaction, then validates and commits
''' the parent grid's unit of work. It then redraws the buttons and refreshes the grid. InitAsPanel
''' must run before any click, because ValidaciaCommit relies on Ukon and ParentPanel.
''' </summary>
Public Class uPanelWfsSchvalovanieTlacidla
    Inherits Fw.Win.bPanelData
    Public EditObject As Fw.Data.XPObjectObneDor
    Public ParentObject As Fw.Data.XPObjectObneDor
    Public Property oAplikaciaData As Fw.Data.AplikaciaData
    Public Property oAplikaciaWin As Fw.Win.AplikaciaWin
    Public EditForm As Type
    Public Ukon As Data.tWfsUkon
    Public Property Uow() As Data.UnitOfWorkEcoSun
    Public Overloads Sub InitAsPanel(ByVal lEditObject As Fw.Data.XPObjectObneDor, ByVal lParentObject As Fw.Data.XPObjectObneDor, ByVal lEditForm As Type, ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lParentPanel As Fw.Win.uPanelGrid)
        oAplikaciaWin = lAplikaciaWin
        oAplikaciaData = oAplikaciaWin.AplikaciaData
        EditObject = lEditObject
        ParentObject = lParentObject
        Uow = CType(lEditObject.Session, Data.UnitOfWorkEcoSun)
        EditForm = lEditForm
        ' Ukon is set only when the runtime type is exactly tWfsUkon, so any other object leaves
        ' the panel with no buttons and a read-only comment.
        If Not EditObject Is Nothing AndAlso lEditObject.GetType Is GetType(Data.tWfsUkon) Then
            Ukon = CType(lEditObject, Data.tWfsUkon)
        End If
        ParentPanel = lParentPanel
        NastavEditPrvky()
    End Sub

    Protected Sub NastavEditPrvky()
        If Ukon Is Nothing Then
            laySchvalit.ContentVisible = False
            layZamietnut.ContentVisible = False
            layPozdrzat.ContentVisible = False
            BMemoEditKomentar.ReadOnly = True
        Else
            BMemoEditKomentar.Text = Ukon.Komentar
            ' A finished action keeps its comment but it can no longer be edited.
            BMemoEditKomentar.ReadOnly = Ukon.Ukonceny
            laySchvalit.ContentVisible = True
            layZamietnut.ContentVisible = True
            layPozdrzat.ContentVisible = True
            btnZamietnut.Enabled = True
            btnZamietnut.ImageOptions.Image = My.Resources.Action_Deny
            btnZamietnut.Text = My.Resources.Pro_uPanelWfsSchvalovanieTlacidla_Zamietnut

            btnPozdrzat.Text = My.Resources.Pro_uPanelWfsSchvalovanieTlacidla_Pozdrzat
            btnPozdrzat.ImageOptions.Image = My.Resources.pause
            If Ukon.Ukonceny = False Then
                ' Hold is offered only when the action's step has exactly one action; for example,
                ' a step with two actions hides it.
                If Ukon.WfsKrok.Ukony.Count = 1 Then
                    layPozdrzat.ContentVisible = True
                Else
                    layPozdrzat.ContentVisible = False
                End If
                ' On an action already on hold, the hold button turns into a cancel-hold button,
                ' which ValidaciaCommit handles.
                If Ukon.Stav = Data.eWfsStav.Pozdržané Then
                    btnPozdrzat.Text = My.Resources.Pro_uPanelWfsSchvalovanieTlacidla_ZrusitPozdrzanie
                    btnPozdrzat.ImageOptions.Image = My.Resources.pause
                End If


            Else
                ' On a finished action, only the disabled reject button stays visible, and it
                ' shows the outcome; a rejection keeps the deny icon set above.
                laySchvalit.ContentVisible = False
                layPozdrzat.ContentVisible = False
                btnZamietnut.Enabled = False
                If Ukon.Reakcia = Data.eWfsReakcia.Schválil Then
                    btnZamietnut.Text = My.Resources.Pro_uPanelGridSchvalovanie_Schvalene
                    btnZamietnut.ImageOptions.Image = My.Resources.Action_Grant
                ElseIf Ukon.Reakcia = Data.eWfsReakcia.Zamietol Then
                    btnZamietnut.Text = My.Resources.Pro_uPanelWfsSchvalovanieTlacidla_Zamietnute
                End If
            End If
        End If
    End Sub

    Private Sub BSimpleButtonSchvalit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSchvalit.Click
        ValidaciaCommit(Data.eWfsReakcia.Schválil)
    End Sub

    Private Sub btnZamietnut_Click(sender As Object, e As EventArgs) Handles btnZamietnut.Click
        ValidaciaCommit(Data.eWfsReakcia.Zamietol)
    End Sub

    Private Sub btnPozdrzat_Click(sender As Object, e As EventArgs) Handles btnPozdrzat.Click
        ValidaciaCommit(Data.eWfsReakcia.Pozdržal)
    End Sub
    Private Function ValidaciaCommit(ByVal reakcia As Data.eWfsReakcia) As Boolean
        ' Validation and commit run on the parent grid's unit of work, not on this panel's Uow.
        Dim oUowGrid As Fw.Data.UnitOfWorkSun = ParentPanel.Uow
        Ukon.Komentar = BMemoEditKomentar.Text

        ' Pressing hold on an action that is already on hold resets its reaction to Nereagoval and
        ' its state to Nezahájené, instead of recording a second hold.
        If (Ukon.Stav = Data.eWfsStav.Pozdržané) And (reakcia = Data.eWfsReakcia.Pozdržal) Then
            Ukon.Reakcia = Data.eWfsReakcia.Nereagoval
            Ukon.Stav = Data.eWfsStav.Nezahájené
        Else
            Ukon.Reakcia = reakcia
        End If
        ' If validation fails, the message is shown and every pending change in that unit of work
        ' is dropped, including the comment just copied.
        If Not oUowGrid.Validacia(Fw.Data.eUowValidacia._Standard, Nothing, False) Then
            Fw.Win.Info.Zakaz(oUowGrid.ValidacnaSprava())
            oUowGrid.DropChanges()
            Return False
        End If 'Koniec validacie Uow
        oUowGrid.CommitChanges()
        ' Controls are rebuilt after the commit so that a finished or un-held action at once shows
        ' its new buttons.
        NastavEditPrvky()
        ParentPanel.RefreshGrid()

        Return True
    End Function


End Class
