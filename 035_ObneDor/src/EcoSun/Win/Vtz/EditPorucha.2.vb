' Edits a task record (EditObjectPorucha) inside the form's unit of work (EditUnitOfWork), which
' every method here reads or changes. It sends a mobile notification when a task is new or
' finished. It keeps the removal fields and the billing layout in step with their checkboxes. When
' a case is picked in any of the four CRM lookups, it moves the task, its work records and its
' attachments into that case. NastavOdstranene runs once when the form is shown and again on each
' change of the removal checkbox.
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Partial Public Class EditPorucha

    Inherits _frmEditDetail

    ''' <summary>
    ''' A notification is sent in only two situations. When Nova is True, the assignment text goes
    ''' to the responsible user (Zodpovedny). Otherwise it is sent only if the record is finished,
    ''' and then the activity text goes to the user in Zadal. An edited record that is not finished
    ''' sends nothing.
    ''' </summary>
    Private Sub PosliMobilnuNotifikaciuPriUlohe(ByVal Nova As Boolean)
        ' An unsaved object can still have an empty Oid, so a new Guid is assigned here. The
        ' identifier sent in the notification is then the same one the object keeps.
        If EditObjectPorucha.Oid.Equals(Guid.Empty) Then EditObjectPorucha.Oid = Guid.NewGuid()

        Dim textUlohy As String = String.Empty
        Dim typTextUlohy As String = String.Empty
        Dim uzivatelSOpravnenymPristupom As tUzivatel = Nothing
        Dim manotifikaciu As Boolean = False

        If Nova Then
            manotifikaciu = True
            textUlohy = EditObjectPorucha.Zadanie
            typTextUlohy = "Zadanie"
            ' If no assignment text was typed, the name of the linked plan activity is used, when
            ' there is one.
            If String.IsNullOrEmpty(textUlohy) Then
                If EditObjectPorucha.PlanAktivita IsNot Nothing Then textUlohy = EditObjectPorucha.PlanAktivita.Nazov
            End If
            uzivatelSOpravnenymPristupom = EditObjectPorucha.Zodpovedny
        Else
            If EditObjectPorucha.Dokoncene Then
                manotifikaciu = True
                textUlohy = EditObjectPorucha.PopisAktivity
                If String.IsNullOrEmpty(textUlohy) Then
                    If EditObjectPorucha.Aktivita IsNot Nothing Then textUlohy = EditObjectPorucha.Aktivita.Nazov
                End If
                typTextUlohy = "Aktivita"
                uzivatelSOpravnenymPristupom = EditObjectPorucha.Zadal
            End If
        End If

        ' The Dokoncene flag is passed along, so the receiver can tell a finished task from a new
        ' assignment.
        If manotifikaciu Then
            DataSpolfunEcoSun.PosliMobilnuNotifikaciu(uzivatelSOpravnenymPristupom.Oid.ToString(), textUlohy, EditObjectPorucha.Oid.ToString, typTextUlohy, EditObjectPorucha.Dokoncene, AplikaciaData)
        End If
    End Sub



    Private Sub BCheckOdstranene_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckOdstranene.CheckedChanged
        NastavOdstranene(True)
    End Sub

    ''' <summary>
    ''' The three removal fields are enabled only while the checkbox is checked. When it is checked,
    ''' empty fields get defaults: the date becomes Now and the remover becomes the current user
    ''' taken from this form's unit of work. When it is unchecked, all three are cleared, and
    ''' Date.MinValue serves as the empty date.
    ''' </summary>
    Private Sub NastavOdstranene(Optional Zmena As Boolean = False)
        Dim stav As Boolean = Me.BCheckOdstranene.Checked
        Me.BDateEditOdstraneneDatum.Enabled = stav
        Me.BLookUpEditXnoOdstranil.Enabled = stav
        Me.BMemoEditPopisOdstranenia.Enabled = stav
        If stav Then
            If Not DataSpolFun.MaHodnotu(Me.BDateEditOdstraneneDatum.EditValue) Then
                Me.BDateEditOdstraneneDatum.EditValue = Now
            ElseIf Me.BDateEditOdstraneneDatum.EditValue = Date.MinValue Then
                Me.BDateEditOdstraneneDatum.EditValue = Now
            End If
            If Not DataSpolFun.MaHodnotu(Me.BLookUpEditXnoOdstranil.EditValue) Then
                Me.BLookUpEditXnoOdstranil.EditValue = AplikaciaData.AktualnyUzivatelFromUnit(Me.EditUnitOfWork)
            End If
        Else
            Me.BDateEditOdstraneneDatum.EditValue = Date.MinValue
            Me.BLookUpEditXnoOdstranil.EditValue = Nothing
            Me.BMemoEditPopisOdstranenia.EditValue = String.Empty
        End If
    End Sub
    ''' <summary>
    ''' Running this on Shown makes the enabled state match a loaded record before the user acts.
    ''' Later toggles go through the CheckedChanged handler.
    ''' </summary>
    Private Sub EditPorucha_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        NastavOdstranene()
    End Sub
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' The invoice number, the price and its spacer are shown only when the billing checkbox holds
    ''' True. In every other case, including an empty value, they are hidden and the note item is
    ''' shown instead, so exactly one of the two groups is visible.
    ''' </summary>
    Private Sub NastavFakturaciu()
        If DataSpolFun.MaHodnotu(Me.panelFakturacia.BCheckEditFakturacia.EditValue) Then
            If CType(Me.panelFakturacia.BCheckEditFakturacia.EditValue, Boolean) Then
                Me.panelFakturacia.LayoutControlItemCisloFaktury.Visibility = LayoutVisibility.Always
                Me.panelFakturacia.LayoutControlItemCena.Visibility = LayoutVisibility.Always
                Me.panelFakturacia.EmptySpaceItemCena.Visibility = LayoutVisibility.Always
                Me.panelFakturacia.LayoutControlItemPoznamka.Visibility = LayoutVisibility.Never
            Else
                Me.panelFakturacia.LayoutControlItemCisloFaktury.Visibility = LayoutVisibility.Never
                Me.panelFakturacia.LayoutControlItemCena.Visibility = LayoutVisibility.Never
                Me.panelFakturacia.EmptySpaceItemCena.Visibility = LayoutVisibility.Never
                Me.panelFakturacia.LayoutControlItemPoznamka.Visibility = LayoutVisibility.Always
            End If
        Else
            Me.panelFakturacia.LayoutControlItemCisloFaktury.Visibility = LayoutVisibility.Never
            Me.panelFakturacia.LayoutControlItemCena.Visibility = LayoutVisibility.Never
            Me.panelFakturacia.EmptySpaceItemCena.Visibility = LayoutVisibility.Never
            Me.panelFakturacia.LayoutControlItemPoznamka.Visibility = LayoutVisibility.Always
        End If
    End Sub
    Private Sub BCheckEditFakturacia_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles panelFakturacia.ZmenaFakturacie
        NastavFakturaciu()
    End Sub

    Private Sub PresunPoruchuDoPripadu(ByVal pripadObject As Object)
        ' The lookup value is turned into a string and matched against Oid. All changes below are
        ' made to objects of the form's unit of work.
        Dim pripad As tPripad = Me.EditUnitOfWork.FindObject(Of tPripad)(CriteriaOperator.Parse("Oid = ?", pripadObject.ToString))
        '  Prenesenie požiadavky do projektu a aktivity do plánu aktivít
        Dim uloha As tUloha = Me.EditUnitOfWork.FindObject(Of tUloha)(CriteriaOperator.Parse("Oid = ? And Pripad = ?", Me.EditObjectPorucha.Oid, pripad))

        Dim RozpracovanaPraca As tPraca = Nothing

        If uloha Is Nothing Then
            pripad.Ulohy.Add(Me.EditObjectPorucha)
        End If

        ' ak je práca v procese rozpracovania tak ju treba zapísať aj práci
        '  ešte NEzapísaná do databázy
        For Each pr As tPraca In Me.EditObjectPorucha.Prace
            pr.Uloha.Pripad = pripad
        Next
        ' a už zapísaná do databázy
        Dim zoznamPraci As New XPCollectionSun(Of tPraca)(Me.EditUnitOfWork, CriteriaOperator.Parse("Uloha.Oid = ?", Me.EditObjectPorucha.Oid))
        If zoznamPraci IsNot Nothing Then
            For i As Integer = 0 To zoznamPraci.Count - 1
                RozpracovanaPraca = zoznamPraci(i)
                RozpracovanaPraca.Pripad = pripad
                RozpracovanaPraca.Uloha = Me.EditObjectPorucha
            Next
        End If

        ' Every attachment of the task is added to the case's Prilohy as well.
        For Each priloha As tPriloha In Me.EditObjectPorucha.Prilohy
            pripad.Prilohy.Add(priloha)
        Next

        ' Completion flows in one direction only. A finished task marks the case finished, but an
        ' unfinished task never clears that flag.
        If Me.EditObjectPorucha.Dokoncene Then
            pripad.Dokoncene = True
        End If
    End Sub
    ''' <summary>
    ''' The Obchod, Projekt, Servis and Reklamacia handlers all call the same routine. Each one
    ''' skips an empty selection, so clearing a lookup moves nothing.
    ''' </summary>
    Private Sub BSearchLookUpEditLinqPripadObchod_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles panelPrepojenieCRM.ZmenaPripadObchod
        If DataSpolFun.MaHodnotu(Me.panelPrepojenieCRM.BSearchLookUpEditLinqPripadObchod.EditValue) Then
            PresunPoruchuDoPripadu(Me.panelPrepojenieCRM.BSearchLookUpEditLinqPripadObchod.EditValue)
        End If
    End Sub

    Private Sub BSearchLookUpEditLinqPripadProjekt_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles panelPrepojenieCRM.ZmenaPripadProjekt
        If DataSpolFun.MaHodnotu(Me.panelPrepojenieCRM.BSearchLookUpEditLinqPripadProjekt.EditValue) Then
            PresunPoruchuDoPripadu(Me.panelPrepojenieCRM.BSearchLookUpEditLinqPripadProjekt.EditValue)
        End If
    End Sub
    Private Sub BSearchLookUpEditLinqPripadServis_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles panelPrepojenieCRM.ZmenaPripadServis
        If DataSpolFun.MaHodnotu(Me.panelPrepojenieCRM.BSearchLookUpEditLinqPripadServis.EditValue) Then
            PresunPoruchuDoPripadu(Me.panelPrepojenieCRM.BSearchLookUpEditLinqPripadServis.EditValue)
        End If
    End Sub
    Private Sub BSearchLookUpEditLinqPripadReklamacia_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles panelPrepojenieCRM.ZmenaPripadReklamacia
        If DataSpolFun.MaHodnotu(Me.panelPrepojenieCRM.BSearchLookUpEditLinqPripadReklamacia.EditValue) Then
            PresunPoruchuDoPripadu(Me.panelPrepojenieCRM.BSearchLookUpEditLinqPripadReklamacia.EditValue)
        End If
    End Sub
End Class
End Namespace
