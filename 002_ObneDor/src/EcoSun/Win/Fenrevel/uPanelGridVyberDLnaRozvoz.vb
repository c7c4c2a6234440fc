' Manages the delivery notes attached to a delivery run. The user picks notes in a selection
' dialog, and each picked note is linked to the parent run object. Removing a row unlinks the note
' instead of deleting it. Changes are committed at once unless the panel is in preview mode, and
' the note's application logic is switched off around the commit. When a current note id is set,
' row styling highlights that note in pale green.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Public Class uPanelGridVyberDLnaRozvoz
        Inherits uPanelGridPlus

        Public AktualnyDokladRozvozu As String
        Public styleConditionRozvozu As bStyleFormatConditionStatic


        Public Overrides Sub PridajZaznamy()
            ' The dialog offers only notes not yet assigned to any run and marked as delivery
            ' notes (DL = true).
            Dim krit As CriteriaOperator = CriteriaOperator.Parse("Rozvoz Is Null AND DL = ?", True)

            Dim formVyber As New GridVyberDodacichListov(eTpoh.NA_ROZVOZ, Me.Uow, Me.oAplikaciaWin, krit, String.Empty, EditMod.NOVY, Nothing)
            Dim result As DialogResult = formVyber.ShowDialog()

            If result <> DialogResult.OK Then Exit Sub

            For Each doklad As tDokladFS In VratVybraneDodacieListy(formVyber)
                ' In single-selection mode the list holds the selected object even when none is
                ' chosen, so Nothing entries are skipped here.
                If doklad Is Nothing Then Continue For
                doklad.Rozvoz = CType(Me.ParentObject, tRozvoz)
                doklad.AplikacnaLogikaVypnuta = True
                ' In preview mode nothing is committed and the flag stays on, leaving the change
                ' pending in the unit of work.
                If Me.Rezim <> ePanelRezim.NAHLAD Then
                    Me.Uow.CommitChanges()
                    doklad.AplikacnaLogikaVypnuta = False
                End If
            Next
        End Sub

        Private Function VratVybraneDodacieListy(formVyber As GridVyberDodacichListov) As List(Of tDokladFS)

            Dim list As New List(Of tDokladFS)

            If formVyber.UPanelGridDodacieListy.JeMultiVyber() Then
                For Each i As tDokladFS In formVyber.UPanelGridDodacieListy.VybranyObjectMulti
                    list.Add(i)
                Next
            Else
                list.Add(CType(formVyber.UPanelGridDodacieListy.VybranyObject, tDokladFS))
            End If

            Return list

        End Function

        Protected Overrides Sub DeleteRow(rowDataObject As XPObjectObneDor)
            Dim pom As tDokladFS = CType(rowDataObject, tDokladFS)

            ' Clearing the link removes the note from this run but keeps the note itself.
            pom.Rozvoz = Nothing

            pom.AplikacnaLogikaVypnuta = True
            If Me.Rezim <> ePanelRezim.NAHLAD Then
                pom.Uow.CommitChanges()
                pom.AplikacnaLogikaVypnuta = False
            End If
        End Sub

        Public Overrides Sub SetRowStyle()
            MyBase.SetRowStyle()
            If Not String.IsNullOrEmpty(Me.AktualnyDokladRozvozu) Then
                Me.styleConditionRozvozu = New ObneDor.Fw.Win.bStyleFormatConditionStatic
                With Me.styleConditionRozvozu
                    .Appearance.Options.HighPriority = True
                    .Expression = CriteriaOperator.Parse("[Oid] = ? ", Me.AktualnyDokladRozvozu).ToString
                    .Condition = FormatConditionEnum.Expression
                    .Appearance.BackColor = Color.PaleGreen
                    .Appearance.Options.UseBackColor = True
                    .ApplyToRow = True
                End With
                Me.AddFormatCondition(Me.styleConditionRozvozu)
            End If
        End Sub


    End Class
End Namespace
