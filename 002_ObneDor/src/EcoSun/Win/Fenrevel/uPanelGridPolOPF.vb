' Adds an agenda filter to this grid panel when its postfix is "POV". PoInit creates a
' VyberAgendaHelper bound to the toolbar's checked combo, reloads and resizes it, applies its edit
' value as criteria and shows the bar, all before the base initialisation runs. The helper lists
' only the agenda pairs the current user may access. It turns each checked tag into a
' document-type and flag condition and ORs these together. Option Compare Text makes the postfix
' and tag comparisons case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridPolOPF

    Public VyberAgendy As VyberAgendaHelper

    Public Overrides Sub PoInit()
        ' For any other postfix VyberAgendy stays Nothing and the bar is left as it is, so code
        ' reading VyberAgendy must allow for Nothing.
        If DC_Postfix = "POV" Then
            VyberAgendy = New VyberAgendaHelper(Me, BarEditItemVyberDoklad)
            VyberAgendy.Reload()
            VyberAgendy.ReloadVelkostDropDownListu()
            ' The combo's current edit value becomes criteria only after the list has been
            ' reloaded and the dropdown resized.
            VyberAgendy.UplatniCriteriaPodlaEditValue()
            BarVyber.Visible = True
        End If

        MyBase.PoInit()
    End Sub

    Public Class VyberAgendaHelper
        Inherits Fw.Win.ToolbarCheckedComboHelper

        Protected Overrides Property PrazdnyText As String = "Všetky agendy"

        ''' <summary>
        ''' Kept alongside the base so that NaplnZoznam can reach the current user's access rights
        ''' through the panel's Uow.
        ''' </summary>
        Private Property uPanel As Fw.Win.uPanelGrid

        Public Sub New(lPanel As Fw.Win.uPanelGrid, lBarEditItemVyber As DevExpress.XtraBars.BarEditItem)
            MyBase.New(lPanel, lBarEditItemVyber)

            uPanel = lPanel
        End Sub

        Public Overrides Sub NastavCriteria()
            Dim lCO As CriteriaOperator
            MyBase.NastavCriteria()

            ' Reset before each rebuild, so with no checked keys the selection criteria stay
            ' Nothing.
            CriteriaVyber = Nothing

            ' OD and PFV select type OBJD with the OBJ or PF flag. OV and PFD select OBJV with the
            ' same flags. Checking OD and PFD gives (Tpoh=OBJD and OBJ) or (Tpoh=OBJV and PF).
            ' Unknown keys add nothing.
            For Each lItem As String In VybraneKluce
                lCO = Nothing

                If lItem = "OD" Then
                    lCO = CriteriaOperator.Parse($"DokladOPF.Tpoh=? and DokladOPF.OBJ=true", eTpoh.OBJD)
                    ' CriteriaOperator.Or skips Nothing operands, so the first matching key yields
                    ' its condition alone.
                    CriteriaVyber = CriteriaOperator.Or(CriteriaVyber, lCO)
                End If

                If lItem = "PFV" Then
                    lCO = CriteriaOperator.Parse($"DokladOPF.Tpoh=? and DokladOPF.PF=true", eTpoh.OBJD)
                    CriteriaVyber = CriteriaOperator.Or(CriteriaVyber, lCO)
                End If

                If lItem = "OV" Then
                    lCO = CriteriaOperator.Parse($"DokladOPF.Tpoh=? and DokladOPF.OBJ=true", eTpoh.OBJV)
                    CriteriaVyber = CriteriaOperator.Or(CriteriaVyber, lCO)
                End If

                If lItem = "PFD" Then
                    lCO = CriteriaOperator.Parse($"DokladOPF.Tpoh=? and DokladOPF.PF=true", eTpoh.OBJV)
                    CriteriaVyber = CriteriaOperator.Or(CriteriaVyber, lCO)
                End If
            Next
        End Sub

        Public Overrides Sub NaplnZoznam()
            Dim lItem As DevExpress.XtraEditors.Controls.CheckedListBoxItem
            Dim lSeePFV As Boolean = False
            Dim lSeePFD As Boolean = False

            MyBase.NaplnZoznam()

            ' Without a panel both flags stay False, and no agenda items are added.
            If uPanel IsNot Nothing Then
                lSeePFV = (uPanel.Uow.AplikaciaData.AktualnyUzivatel.PristupAgendaCZV("OasisPolPFV_OBJD", eOpravnenieAgendaCo.Agenda) <> eOpravnenieAgendaUzivatel.Ziadne)
                lSeePFD = (uPanel.Uow.AplikaciaData.AktualnyUzivatel.PristupAgendaCZV("OasisPolPFD_OBJV", eOpravnenieAgendaCo.Agenda) <> eOpravnenieAgendaUzivatel.Ziadne)
            End If

            ' Each access right adds a pair of items whose Tag is a key that NastavCriteria reads.
            If lSeePFV Then
                lItem = New DevExpress.XtraEditors.Controls.CheckedListBoxItem With {
                    .Value = "Objednávky došlé",
                    .Tag = "OD"
                }
                Zoznam.Add(lItem)
                lItem = New DevExpress.XtraEditors.Controls.CheckedListBoxItem With {
                    .Value = "Predfaktúry vystavené",
                    .Tag = "PFV"
                }
                Zoznam.Add(lItem)
            End If

            If lSeePFD Then
                lItem = New DevExpress.XtraEditors.Controls.CheckedListBoxItem With {
                        .Value = "Objednávky vystavené",
                        .Tag = "OV"
                    }
                Zoznam.Add(lItem)
                lItem = New DevExpress.XtraEditors.Controls.CheckedListBoxItem With {
                        .Value = "Predfaktúry došlé",
                        .Tag = "PFD"
                    }
                Zoznam.Add(lItem)
            End If

            ' With both pairs visible there is no default restriction. With one pair the default
            ' restricts rows to that pair's document type, and with neither it stays Nothing.
            defaultCriteria = Nothing
            If lSeePFV AndAlso lSeePFD Then
            ElseIf lSeePFV Then
                defaultCriteria = CriteriaOperator.FromLambda(Of tPolOPF)(Function(p) p.DokladOPF.Tpoh = eTpoh.OBJD)
            ElseIf lSeePFD Then
                defaultCriteria = CriteriaOperator.FromLambda(Of tPolOPF)(Function(p) p.DokladOPF.Tpoh = eTpoh.OBJV)
            End If
        End Sub

    End Class
End Class
End Namespace
