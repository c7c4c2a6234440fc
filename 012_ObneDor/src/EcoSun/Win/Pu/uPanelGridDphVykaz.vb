' Manages a grid of DPH statements (tDphVykaz), with toolbar handlers that compute DPH, lock and
' unlock a statement, create a supplementary return, and create or open the statement's balance
' record. Every handler works on the focused row through Vykaz and exits early when no row is
' focused. The locked flag links the handlers. AktualizujMenu enables computation only for open
' statements and the supplementary return only for locked ones. It runs after each focus change
' and after each lock toggle. Row styling marks statements that need recomputation with a yellow
' background and locked statements with blue text.
Imports DevExpress.Data.Filtering

Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Xpo

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraGrid


Namespace EcoSun.Win.Pu
Public Class uPanelGridDphVykaz
    Inherits uPanelGrid

    ''' <summary>
    ''' Returns Nothing when no row is focused, which is why each handler checks it first.
    ''' </summary>
    Public ReadOnly Property Vykaz As tDphVykaz
        Get
            Return FocusedObject
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
        If Not IsDesignMode Then
        End If
    End Sub

    Private Sub BarButtonNapocetDPH_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonNapocetDPH.ItemClick
        If Vykaz Is Nothing Then Exit Sub

        ' A locked statement cannot be recomputed; AktualizujMenu also disables this button for
        ' it.
        If Vykaz.Uzavrety Then
            Info.Vystraha({"Výkaz DPH je uzavretý,", "nápočet nie je možný!"})
        Else
            Dim oDph As New DphZaradenie(oAplikaciaData, Vykaz)
            ' Progress events reach the application window only while Vypocet runs; the handler is
            ' detached afterwards.
            AddHandler oDph.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            ' The conversions and the rate-level fix run before Vypocet so the calculation sees
            ' converted data.
            DataSpolfunEcoSun.SkonvertujDphVykazKV(oAplikaciaData)
            DataSpolfunEcoSun.SkonvertujDphVykazKV204(oAplikaciaData)
            SkonvertujUrovneDPH()
            oDph.Vypocet()
            RefreshGrid()
            RemoveHandler oDph.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
            ' Errors collected in oDph.sb during the calculation are shown only after the grid has
            ' been refreshed.
            If Not oDph.sb.ToString.IsEmpty Then
                Info.ZobrazitText("Chyby pri spracovaní DPH", oDph.sb.ToString, True, True)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Loads every tDphSadzba in a separate unit of work and changes any Uroven still equal to 0 to
    ''' Prvá, then commits. A second run changes nothing because no zero levels remain.
    ''' </summary>
    Private Sub SkonvertujUrovneDPH()
        Using oUow As New UnitOfWorkEcoSun(oAplikaciaData)

            Dim oSadzbyQuery = From i In New XPQuery(Of tDphSadzba)(oUow)
            For Each oSadzba In oSadzbyQuery
                If oSadzba.Uroven = CType(0, eDphUroven) Then
                    oSadzba.Uroven = eDphUroven.Prvá
                End If
            Next
            oUow.CommitChanges()
        End Using
    End Sub

    Private Sub BarButtonItemUzavriet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUzavriet.ItemClick
        If Vykaz Is Nothing Then Exit Sub

        ' An open statement flagged PotrebnyPrepocet cannot be locked. Open statements without the
        ' flag can be locked, and locked ones go on to the unlock check.
        If Not Vykaz.Uzavrety And Vykaz.PotrebnyPrepocet Then '...nie je uzavreta a potrebuje prepocet
            Info.Zakaz("Výkaz DPH nie je možné uzavrieť, treba najskôr spustiť nápočet!")
            Exit Sub
        End If

        ' Toggles the lock. Unlocking is refused once a supplementary return exists for the
        ' statement.
        If Vykaz.Uzavrety Then ' ... je uzavreta 
            If Not (Vykaz.DodatocneDP Is Nothing) Then
                Info.Zakaz("Výkaz nie je možné odomknúť, pretože bolo k nemu vytvorené dodatočné daňové priznanie!")
                Return
            End If
            Vykaz.Uzavrety = False
        Else ' ...nie je uzavreta
            Vykaz.Uzavrety = True
        End If

        Cursor = Cursors.WaitCursor
        ' Commits through the panel's Uow, then refreshes so the new caption and button states
        ' match the saved flag.
        Uow.CommitChanges()
        RefreshGrid()
        AktualizujMenu()
        Cursor = Cursors.Default
    End Sub

    Protected Overrides Sub OnFocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs)
        MyBase.OnFocusedRowChanged(sender, e)
        AktualizujMenu()
    End Sub

    Sub AktualizujMenu()
        ' With no focused row, Vykaz?.Uzavrety is Nothing and If treats it as False. The
        ' open-statement branch then runs: the caption is "Uzavrieť výkaz" and computation is
        ' enabled.
        If Vykaz?.Uzavrety Then
            BarButtonItemUzavriet.Caption = "Odomknúť výkaz"
            BarButtonNapocetDPH.Enabled = False
            BarButtonItemDodatocneDP.Enabled = True
        Else
            BarButtonItemUzavriet.Caption = "Uzavrieť výkaz"
            BarButtonNapocetDPH.Enabled = True
            BarButtonItemDodatocneDP.Enabled = False
        End If

    End Sub

    Public Overrides Sub SetRowStyle()
        ' Clears earlier conditions so that repeated calls do not stack duplicate styles before
        ' the base styling is applied.
        GridView.FormatConditions.Clear()

        Dim oCondition As New bStyleFormatConditionStatic
        With oCondition
            .Appearance.Options.HighPriority = True
            'jedno kritérium, jeden farebny riadok
            .Expression = CriteriaOperator.Parse("[PotrebnyPrepocet] = ? ", True).ToString
            .Condition = FormatConditionEnum.Expression
            .Appearance.BackColor = Color.FromArgb(250, 250, 157) ' svetla zlta
            .Appearance.Options.UseBackColor = True
            .ApplyToRow = True
        End With
        AddFormatCondition(oCondition)


        'Uzavrety ->farba text Modra
        oCondition = New bStyleFormatConditionStatic
        With oCondition
            .Appearance.Options.HighPriority = True
            'jedno kritérium, jeden farebny riadok
            .Expression = CriteriaOperator.Parse("[Uzavrety] = ? ", True).ToString
            .Condition = FormatConditionEnum.Expression
            .Appearance.ForeColor = Color.Blue
            .Appearance.Options.UseForeColor = True
            .ApplyToRow = True
        End With
        AddFormatCondition(oCondition)

        MyBase.SetRowStyle()
    End Sub

    Private Sub BarButtonItemSaldo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemSaldo.ItemClick
        If Vykaz Is Nothing Then Exit Sub
        If Vykaz.Saldo Is Nothing Then Exit Sub
        ' Opens the existing balance record in EditSaldo with the statement passed as the helper
        ' object. Nothing happens if the statement has no balance, and the dialog result is not
        ' used.
        Dim oParEx As New EditDetailParametre With {
           .EditMod = EditMod.Insert,
           .EditObject = Vykaz.Saldo,
           .Commit = True,
           .AplikaciaWin = oAplikaciaWin,
           .PomocnyObjekt = Vykaz
       }
        Dim oForm = New EcoSun.Win.EditSaldo(oParEx)
        If oForm.ShowDialog = DialogResult.OK Then
        End If
    End Sub

    Private Sub BarButtonItemDodatocneDP_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDodatocneDP.ItemClick
        If Vykaz Is Nothing Then Exit Sub
        ' A supplementary return can be created only from a locked statement, and only once.
        If Vykaz.Uzavrety = False Then
            Info.Zakaz("Nie je možné vytvoriť dodatočné daňové priznanie, výkaz DPH nie je uzavretý!")
            Exit Sub
        End If

        If Not (Vykaz.DodatocneDP Is Nothing) Then
            Info.Zakaz("Dodatočné daňové priznanie je už vytvorené!")
            Exit Sub
        End If

        Vykaz.VytvorDodatocneDP()
        RefreshGrid()
    End Sub

    Private Sub BarButtonItemVytvoritSaldo_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemVytvoritSaldo.ItemClick
        If FocusedObject Is Nothing Then Exit Sub
        ' With the AppJU license only Organizacia is required; otherwise UcetDP and UcetNO must
        ' also be filled.
        If Vykaz.Uow.AplikaciaDataEcoSun.Licencie.AppJU Then
            If Vykaz.Organizacia Is Nothing Then
                Info.Vystraha("Vo výkaze DPH treba vyplniť organizáciu.")
                Exit Sub
            End If
        Else
            If Vykaz.Organizacia Is Nothing Or Vykaz.UcetDP Is Nothing Or Vykaz.UcetNO Is Nothing Then
                Info.Vystraha("Vo výkaze DPH treba vyplniť organizáciu a účet pre predpis DP a NO.")
                Exit Sub
            End If
        End If

        Vykaz.VytvorAktualizujSaldo()
        ' Commits through the statement's own unit of work rather than the panel's Uow.
        Vykaz.Uow.CommitChanges()

    End Sub
End Class
End Namespace
