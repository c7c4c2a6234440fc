' Handles the grid styling and filter events of a panel that shows a general-ledger overview over
' a range of periods. Rows are styled by the integer ID in their first column: separator rows,
' periods before, inside or after the chosen range, and special summary rows each look different.
' Most filter handlers end in VynulujData. That method either recalculates at once, when
' BCheckEditPocOkam is checked, or clears the grid and enables the recalculate button. Handlers
' that test loaded do nothing before the panel is loaded, and MenimObdobia stops ZmenObdobia from
' re-entering when it writes back to the period combo boxes.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraPrinting
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraGrid.Views.Grid

Namespace EcoSun.Win.Pu
Partial Public Class uPanelHlKnihaPrehladZaObd
    Inherits ObneDor.Fw.Win.uPanelEmpty

    ''' <summary>
    ''' Holds one row of per-period totals: ID and Obdobie identify the period, and the four Decimal
    ''' fields hold its amounts.
    ''' </summary>
    Private Class NapocetHK
        Public ID As Integer
        Public MaDat As Decimal
        Public Dal As Decimal
        Public Rozdiel As Decimal
        Public OkStav As Decimal
        Public Obdobie As String
    End Class

#Region " Pridanie riadku do gridu "

    ''' <summary>
    ''' Reads the row's ID from column COLUMN_0_NAME and derives the colour and font from that ID
    ''' alone, so it matters which IDs the grid-building code assigns.
    ''' </summary>
    Private Sub gridView1_RowCellStyle(sender As Object, e As RowCellStyleEventArgs) Handles GridView1.RowCellStyle


        Dim oView As GridView = GridView1

        Dim row As Object = oView.GetRow(e.RowHandle)

        If row Is Nothing Then Exit Sub
        If DirectCast(row, DataRowView) Is Nothing Then Exit Sub

        Dim ID As Integer = CInt(DirectCast(row, DataRowView).Item(COLUMN_0_NAME))

        ' IDs of -100 or below get a silver background, and GridView1_CalcRowHeight shrinks those
        ' rows to 1 pixel, so they draw as thin separator lines.
        If ID <= -100 Then
            e.Appearance.BackColor = Color.Silver
            e.Appearance.Options.UseBackColor = True
        End If

        ' Positive IDs are periods compared with the selected range. With ObdobieOd = 3 and
        ' ObdobieDo = 6, ID 2 is black, ID 4 is blue bold and ID 8 is green italic.
        If ID > 0 Then
            If ID < oParamObjekt.ObdobieOd Then
                e.Appearance.ForeColor = Color.Black
                e.Appearance.Options.UseForeColor = True
            ElseIf ID >= oParamObjekt.ObdobieOd And ID <= oParamObjekt.ObdobieDo Then
                e.Appearance.ForeColor = Color.Blue
                e.Appearance.Options.UseForeColor = True
                e.Appearance.FontStyleDelta = FontStyle.Bold
            ElseIf ID >= oParamObjekt.ObdobieOd And ID > oParamObjekt.ObdobieDo Then
                e.Appearance.ForeColor = Color.Green
                e.Appearance.Options.UseForeColor = True
                e.Appearance.FontStyleDelta = FontStyle.Italic
            End If
        Else
            ' Among IDs of zero or below, only -10 (green) and -40 (blue) get a colour; the others
            ' keep the default colour.
            If ID = -10 Then
                e.Appearance.ForeColor = Color.Green
                e.Appearance.Options.UseForeColor = True
            ElseIf ID = -40 Then
                e.Appearance.ForeColor = Color.Blue
                e.Appearance.Options.UseForeColor = True
            End If
        End If

        ' IDs of zero or below are always bold, including ID 0, which gets no colour.
        If ID <= 0 Then
            e.Appearance.FontStyleDelta = FontStyle.Bold
        End If
    End Sub

    ''' <summary>
    ''' Builds a column caption from a period number: 0 gives "Poč.stav", and any other number is
    ''' padded to two digits, so 7 gives "Obdobie 07". ii is read but never changed.
    ''' </summary>
    Private Shared Sub DajObdobieNadpis(ByRef akeObdo1 As String, ByRef ii As Integer)
        If ii = 0 Then
            akeObdo1 = "Poč.stav"
        Else
            akeObdo1 = "Obdobie " & ii.ToString.PadLeft(2, "0"c)
        End If
    End Sub


    ''' <summary>
    ''' Adds each value to the column one to the right of its index, which leaves column 0 (the ID)
    ''' untouched. Passing (5, 2) adds 5 to column 1 and 2 to column 2.
    ''' </summary>
    Public Sub UpdateRow(ByVal newRow As DataRow, ByVal ParamArray aValues() As Object)
        Dim iIndex As Integer

        For iIndex = 0 To aValues.Count - 1
            newRow(iIndex + 1) = newRow(iIndex + 1) + aValues(iIndex)
        Next
    End Sub

#End Region

#Region " nove udalosti "


    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrepocet.Click
        Me.PoratajVsetko()
    End Sub

    ''' <summary>
    ''' Calculates first and then saves the panel values through the base class, so the saved state
    ''' matches the new results.
    ''' </summary>
    Private Sub PoratajVsetko()
        NapocitajUdaje()
        MyBase.UlozVsetkyHodnoty()
    End Sub

    ''' <summary>
    ''' Rebuilds Uow for the selected year: calendar years are passed as an Integer and other years
    ''' as a String. BLookUpEditObdobie_Validated is attached to the same event and clears or
    ''' recalculates the data.
    ''' </summary>
    Private Sub BLookUpEditObdobie_EditValueChanged_1(sender As Object, e As EventArgs) Handles BLookUpEditObdobie.EditValueChanged
        If Not loaded Then Exit Sub
        If Me.Uow.AplikaciaData.ROT.AppRok.JeKalendarny Then
            Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CInt(BLookUpEditObdobie.EditValue), eAplikaciaTyp.Ucto, "1")
        Else
            Uow = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Uow.AplikaciaData, CStr(BLookUpEditObdobie.EditValue), eAplikaciaTyp.Ucto, "1")
        End If

    End Sub


    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        MyBase.PrintComponenet(Me.BLayoutControl1, "Prehľad hlavnej knihy", True)

    End Sub

    Private Sub BLookUpEditObdobie_Validated(sender As Object, e As EventArgs) Handles BLookUpEditObdobie.EditValueChanged
        VynulujData()
    End Sub

    Private Sub BComboBoxEditObdoOd_EditValueChanged(sender As Object, e As EventArgs) Handles BComboBoxEditObdoOd.EditValueChanged
        IfLoadedZmenObdobia()
    End Sub

    Private Sub BComboBoxEditObdoDO_EditValueChanged(sender As Object, e As EventArgs) Handles BComboBoxEditObdoDO.EditValueChanged
        IfLoadedZmenObdobia()
    End Sub

    Private Sub IfLoadedZmenObdobia()
        If loaded Then
            If MenimObdobia Then Exit Sub

            MenimObdobia = True
            ZmenObdobia()
        End If
    End Sub

    ''' <summary>
    ''' Forces the range to be non-empty. From 5 to 3 becomes 5 to 5. Writing EditValue back raises
    ''' EditValueChanged again, and IfLoadedZmenObdobia ignores that while MenimObdobia is True.
    ''' </summary>
    Private Sub ZmenObdobia()
        Dim mene_od As Integer = CInt(BComboBoxEditObdoOd.EditValue)
        Dim mene_do As Integer = CInt(BComboBoxEditObdoDO.EditValue)
        If mene_od > mene_do Then
            mene_do = mene_od
        End If
        oParamObjekt.ObdobieOd = mene_od
        oParamObjekt.ObdobieDo = mene_do
        BComboBoxEditObdoOd.EditValue = oParamObjekt.ObdobieOd.ToString
        BComboBoxEditObdoDO.EditValue = oParamObjekt.ObdobieDo.ToString
        VynulujData()
        MenimObdobia = False
    End Sub

    Private Sub BButtonEditEx1_EditValueChanged(sender As Object, e As EventArgs) Handles BButtonEditEx1.EditValueChanged
        UrobZmenuUctu()
    End Sub
    ''' <summary>
    ''' __trucovina picks the label: 0 for a single account, 1 for an account group, 3 for a short
    ''' number. In KonkrétnyÚčet mode the lookup matches the whole account number; in other modes it
    ''' matches a prefix and returns some matching account.
    ''' </summary>
    Private Sub UrobZmenuUctu()
        BTextEditNazUctu.ToolTip = String.Empty
        If DataSpolFun.MaHodnotu(BButtonEditEx1.EditValue) Then
            Dim __trucovina As Integer = 0


            CisloUctu = CStr(BButtonEditEx1.EditValue)

            If Me.TypPrehladuHK = eTypPrehladuHK.KonkrétnyÚčet Then
                lucet = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("Ucet = ?", CisloUctu))
            Else
                lucet = Uow.FindObject(Of tUcetAnalytika)(CriteriaOperator.Parse("StartsWith(Ucet, ?)", CisloUctu))
                __trucovina = 1
            End If

            If Me.TypPrehladuHK = eTypPrehladuHK.Skupina Then
                __trucovina = 1
            End If


            If lucet IsNot Nothing Then

                If Me.TypPrehladuHK = eTypPrehladuHK.KonkrétnyÚčet Then
                    BTextEditNazUctu.EditValue = "Účet: " &
                        lucet.Ucet & " " & lucet.Nazov &
                        ", Typ: " & lucet.Typ.ToString
                End If

                ' A number shorter than 3 characters, such as "31", shows "Účty skupiny: 31xxxx".
                ' This overwrites any earlier label, and because __trucovina is then 3, the group
                ' label below is skipped.
                If CisloUctu.Length < 3 Then

                    __trucovina = 3

                    BTextEditNazUctu.EditValue = "Účty skupiny: " & CisloUctu.Trim().PadRight(6, "x"c)
                End If

                If __trucovina = 1 Then
                    BTextEditNazUctu.EditValue = "Skupina účtov: " & CisloUctu.Trim().PadRight(6, "x"c) & " " & lucet.Syntetika.Nazov & ", Typ: " & lucet.Typ.ToString
                End If


            Else
                BTextEditNazUctu.EditValue = "Nedefinovaný účet ????"
            End If

        Else
            ' An empty editor removes the account filter and shows all accounts.
            CisloUctu = String.Empty
            lucet = Nothing

            BTextEditNazUctu.EditValue = "Všetky účty"
        End If


        VynulujData()

    End Sub

#End Region

    Private Sub BLookUpEditXpcHS_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcHS.EditValueChanged
        If Not loaded Then Return
        VynulujData()
    End Sub

    Private Sub BCheckEditBezHS_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditBezHS.EditValueChanged
        ZmenCheckHS()
    End Sub

    ''' <summary>
    ''' Checking the box disables the lookup; unchecking re-enables it only in Skupina mode. The
    ''' enabled state is set even before load, but the data is reset only after load.
    ''' </summary>
    Private Sub ZmenCheckHS()
        If BCheckEditBezHS.Checked Then
            BLookUpEditXpcHS.Enabled = False
        Else
            If Me.TypPrehladuHK = eTypPrehladuHK.Skupina Then
                BLookUpEditXpcHS.Enabled = True
            End If
        End If

        If Not loaded Then Return
        VynulujData()
    End Sub

    ''' <summary>
    ''' With instant calculation on, the results are rebuilt at once. Otherwise the grid is detached
    ''' and dtHelper is emptied, so stale numbers never show until Prepocet is clicked.
    ''' </summary>
    Private Sub VynulujData()
        If Me.BCheckEditPocOkam.Checked Then
            PoratajVsetko()
        Else

            Me.BSimpleButtonPrepocet.Enabled = True
            GridControl1.DataSource = Nothing
            dtHelper.RemoveAllRows()
        End If


    End Sub

    Private Sub BCheckEditMaDatU_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditMaDatU.CheckedChanged
        If Not loaded Then Exit Sub
        VynulujData()
    End Sub

    Private Sub BCheckEditLenX_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditAktiva.CheckedChanged, BCheckEditLenCudziaMenaU.CheckedChanged, BCheckEditLenSaldokontU.CheckedChanged, BCheckEditLenX.CheckedChanged, BCheckEditLenZakazU.CheckedChanged, BCheckEditNaklady.CheckedChanged, BCheckEditNiePodsuvahU.CheckedChanged, BCheckEditPasiva.CheckedChanged, BCheckEditVynosy.CheckedChanged
        If Not loaded Then Exit Sub
        VynulujData()
    End Sub

    ''' <summary>
    ''' Shrinks separator rows (ID -100 or below) to 1 pixel and keeps the default height for every
    ''' other row.
    ''' </summary>
    Private Sub GridView1_CalcRowHeight(sender As Object, e As RowHeightEventArgs) Handles GridView1.CalcRowHeight

        Dim row As Object = GridView1.GetRow(e.RowHandle)

        If row Is Nothing Then Exit Sub


        Dim ID As Integer = CInt(DirectCast(row, DataRowView).Item(COLUMN_0_NAME))

        If ID > -100 Then
            Exit Sub
        End If

        e.RowHeight = 1
    End Sub

End Class

End Namespace
