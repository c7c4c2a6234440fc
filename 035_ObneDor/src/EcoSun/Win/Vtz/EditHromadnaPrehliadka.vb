' Edits one bulk inspection record for a device group and, once it is marked completed, carries
' that completion over to the matching unfinished inspections of each device in the parent group.
' The constructor binds the controls after the base constructor has filled EditObject. The Load
' handler then sets which buttons are available and raises bolLoad. Only after that does ticking
' the completed box assign a report number, default the date and, after confirmation, finish the
' group's inspections. The report number counter comes from GetMaxStringByPrefix, which runs its
' own query in a separate unit of work.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class EditHromadnaPrehliadka

    ''' <summary>
    ''' Stays False until the Load handler ends, so the CheckedChanged handler ignores value changes
    ''' made by data binding while the form opens.
    ''' </summary>
    Public bolLoad As Boolean = False

    Public ReadOnly Property EditObjectHromadnaPrehliadka As tHromadnaPrehliadka
        Get
            Return Me.EditObject
        End Get
    End Property

    ''' <summary>
    ''' Uses the record's own kind unless it is empty or its text is "0". Otherwise the kind comes
    ''' from a parent tSkupinaZariadeni, and failing that it falls through to the end.
    ''' </summary>
    Public ReadOnly Property DruhVtz() As EnumDruhVTZ
        Get
            'podporujeme aj starú verziu, nedefinovaná value by mala byť 0 a nie neplatná
            If DataSpolFun.MaHodnotu(EditObjectHromadnaPrehliadka.DruhVtz) AndAlso EditObjectHromadnaPrehliadka.DruhVtz.ToString <> "0" Then Return EditObjectHromadnaPrehliadka.DruhVtz
            'inak si to preberám z nadradeného objektu
            If ParentObject IsNot Nothing AndAlso ParentObject.GetType Is GetType(tSkupinaZariadeni) Then
                Dim p As tSkupinaZariadeni = ParentObject
                Return p.DruhVtz
            End If
            ' Nothing converts to the enum's zero value here, so callers get 0 rather than a null.
            Return Nothing
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        'Podpora DesignTime - tvorba jednoduchej instancie na inicializaciu komponentov
        Me.InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        'Podpora DesignTime - tvorba jednoduchej instancie na inicializaciu komponentov
        Me.InitializeComponent()

        ' InitProperties runs here, after the base constructor, because the bindings and the
        ' lookup filter read EditObject and DruhVtz.
        If Not Systemove.IsDesignMode Then
            '10.1.2011 Vadilo, že InitProperties sa volalo v inicializácii vyššej triedy, keď ešte EditObject neboolo naplnené
            Me.InitProperties()
        End If

    End Sub

    Private Sub InitProperties()
        Me.oPomocnyObjekt = DruhVtz
        Me.BindXpoTextEdit(BDateEditDatum, tHromadnaPrehliadka.Fields.Datum.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditSchopne, tHromadnaPrehliadka.Fields.VyhovujePrevadzke.PropertyName)
        Me.BindXpoCheckEdit(BCheckEditDokoncena, tHromadnaPrehliadka.Fields.Dokoncene.PropertyName)

        ' The lookup offers only inspection kinds whose DruhVtz equals this form's resolved kind,
        ' so changing the kind requires rebuilding this collection.
        BindXpoLookup(BLookUpEditXnoDruhPrehliadky, tDruhPrehliadky.Fields.Nazov.PropertyName _
                     , New XPCollectionSun(Me.EditUnitOfWork,
                                           GetType(tDruhPrehliadky),
                                           CriteriaOperator.Parse("DruhVtz = ? ", DruhVtz)),
                      CType(tHromadnaPrehliadka.Fields.DruhPrehliadky, OperandProperty).PropertyName & "!",
                      New String() {tDruhPrehliadky.Fields.Nazov.PropertyName})

        Me.BindXpoTextEdit(BTextEditCisloReviznejSpravy, tHromadnaPrehliadka.Fields.CisloRevSpravy.PropertyName)

    End Sub

    Private Sub BSimpleButtonHromadnaRS_Click(sender As Object, e As EventArgs) Handles BSimpleButtonHromadnaRS.Click

        ' The report opens only when the completed box has a value and that value is True.
        If DataSpolFun.MaHodnotu(BCheckEditDokoncena) AndAlso BCheckEditDokoncena.EditValue = True Then
            Dim oHromadnaPrehliadka As tHromadnaPrehliadka = Me.EditObject
            ZobrazRevizneSpravy_AktualnyUOW(oHromadnaPrehliadka, Me.AplikaciaWin)
        Else
            Info.Vystraha("Revíznu správu je možné vytvoriť len k vykonanej prehliadke !")
        End If

    End Sub

    Private Sub BSimpleButtonUnlock_Click(sender As Object, e As EventArgs) Handles BSimpleButtonUnlock.Click

        ' Each child inspection with a closed report is reopened and committed on its own. The
        ' bulk record's own state is only set on the object, and the warning appears only if that
        ' record itself was closed.
        For Each ovtzPres As tPrehliadka In EditObjectHromadnaPrehliadka.Prehliadky
            If ovtzPres.StavReviznejSpravy = EnumStavReviznejSpravy.Uzavretá Then
                ovtzPres.StavReviznejSpravy = EnumStavReviznejSpravy.Otvorená
                ovtzPres.SaveAndCommit()
            End If
        Next
        If EditObjectHromadnaPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Uzavretá Then
            EditObjectHromadnaPrehliadka.StavReviznejSpravy = EnumStavReviznejSpravy.Otvorená
            Info.Vystraha("Revízna správa je sprístupnená pre editáciu !")
        End If

    End Sub

    ''' <summary>
    ''' Shared so other forms can open the report for any row object. A null row or a report for
    ''' which existujeRS is False shows nothing.
    ''' </summary>
    Public Shared Sub ZobrazRevizneSpravy_AktualnyUOW(ByVal lViewGetRow As Object, ByVal oAplikaciaWin As AplikaciaWin)

        Dim EPZ As EditReviznaSprava = Nothing
        If lViewGetRow IsNot Nothing Then

            EPZ = New EditReviznaSprava(oAplikaciaWin, lViewGetRow, True)
        End If
        If EPZ IsNot Nothing AndAlso EPZ.existujeRS Then EPZ.Show()

    End Sub

    ''' <summary>
    ''' The date and report number can be edited only while the record is completed. Unchecking
    ''' clears the number to an empty string, not to Nothing.
    ''' </summary>
    Private Sub NastavDokoncenie(Optional ByVal Zmena As Boolean = False)

        Dim bDokoncena As Boolean = BCheckEditDokoncena.Checked
        BDateEditDatum.Enabled = bDokoncena
        BTextEditCisloReviznejSpravy.Enabled = bDokoncena

        If Not bDokoncena Then
            'POZOR prázdny string ak zmažem text !!!!!
            BTextEditCisloReviznejSpravy.EditValue = String.Empty
        End If

    End Sub

    Private Sub BCheckEditDokoncena_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDokoncena.CheckedChanged

        ' Order matters: the number is assigned and the date defaulted to today before the prompt.
        ' If the answer is No, the box stays checked with the number and date already set.
        If bolLoad AndAlso BCheckEditDokoncena.EditValue = True Then
            NastavCisloRevSpravy()
            If BDateEditDatum.EditValue = Date.MinValue Then BDateEditDatum.EditValue = Today
            If MsgBox("Chcete vykonať všetky prehliadky zariadení zahrnutých do skupiny zariadení ? " &
                      "POZOR : Pred vykonaním zapíšte nedostatky a merania k jednotlivým prehliadkam.",
                      MsgBoxStyle.YesNo, Title:="Hromadné vykonanie prehliadok") = MsgBoxResult.Yes Then
                If NastavPrehliadkyVSkupine() Then
                    NastavDokoncenie()
                    ' Locks the box once the child inspections are committed, so the bulk
                    ' completion cannot be unticked afterwards.
                    BCheckEditDokoncena.Enabled = False
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns False when there is no parent group or when no inspection was completed. For each
    ''' device it takes the first unfinished inspection of the same kind, using the column that
    ''' VtzHelper names for the device's table. For example, a group of 3 devices with 2 open
    ''' inspections completes 2, reports "= 2" and returns True.
    ''' </summary>
    Private Function NastavPrehliadkyVSkupine() As Boolean
        Dim oSkupinaZariadeni As tSkupinaZariadeni
        If ParentObject IsNot Nothing AndAlso ParentObject.GetType Is GetType(tSkupinaZariadeni) Then
            oSkupinaZariadeni = ParentObject
        Else
            Info.Oznam("Nie sú priradené žiadne zariadenia v skupine!")
            Return False
        End If
        Dim iNajdene As Integer = 0

        For Each oZariadenie As tZariadenie In oSkupinaZariadeni.Zariadenia
            Dim ovtzPres As tPrehliadka =
                EditUnitOfWork.FindObject(Of tPrehliadka)(CriteriaOperator.Parse(String.Format("({0} = ? )",
                                    VtzHelper.GetColumnNameOfPrehliadka(oZariadenie.ClassInfo.Table.Name, "prehliadkacolumnname")) &
                                    " AND DruhPrehliadky = ? AND Dokoncene = 0", oZariadenie, EditObjectHromadnaPrehliadka.DruhPrehliadky))
            'hromadná prehliadka sa vykoná len pre nedokončené prehliadky

            If ovtzPres Is Nothing Then
                Continue For
            End If
            ovtzPres.Dokoncene = True
            ' Copies the date only when the editor holds one; otherwise each child keeps its own
            ' date.
            If BDateEditDatum.EditValue <> Date.MinValue Then
                ovtzPres.Datum = EditObjectHromadnaPrehliadka.Datum
            End If
            ovtzPres.HromadnaPrehliadka = EditObjectHromadnaPrehliadka
            ovtzPres.VyhovujePrevadzke = BCheckEditSchopne.EditValue
            ' Each child is committed immediately, so cancelling this form later does not roll
            ' back the completion.
            ovtzPres.SaveAndCommit()
            iNajdene += 1

            '***** pridanie novej úlohy->zadania 
            DatoveFunkcieVtz.PrehliadkaJedna(oZariadenie, ovtzPres)
        Next
        If iNajdene = 0 Then
            Info.Vystraha("Neboli nájdené žiadne prehliadky typu '" & EditObjectHromadnaPrehliadka?.DruhPrehliadky?.Nazov & "' !")
            Return False
        End If

        Info.Oznam("Počet dokončených prehliadok = " & iNajdene)
        Return True

    End Function

    ''' <summary>
    ''' Assigns a number only when none exists, so ticking the box again keeps the earlier number.
    ''' The format is prefix-counter/year; for example, prefix "X" with a highest stored sort value
    ''' of 41 gives "X-42/" followed by the current year.
    ''' </summary>
    Private Sub NastavCisloRevSpravy()
        If EditObjectHromadnaPrehliadka.CisloRevSpravy Is Nothing Then
            Dim oMax As String = GetMaxStringByPrefix(GetType(tHromadnaPrehliadka),
                                                      "CisloRevSpravy",
                                                      "CisloRevSpravySort",
                                                      EditObjectHromadnaPrehliadka.DruhVtzSkratka,
                                                      AplikaciaData)
            Dim sScislo As String = EditObjectHromadnaPrehliadka.DruhVtzSkratka & "-" & oMax & "/" & Year(Now).ToString
            EditObjectHromadnaPrehliadka.CisloRevSpravy = sScislo
            BTextEditCisloReviznejSpravy.EditValue = EditObjectHromadnaPrehliadka.CisloRevSpravy
        End If
    End Sub

    ''' <summary>
    ''' Takes Max of the sort field over rows whose field starts with the prefix and whose sort
    ''' value is at most five characters and compares below 'a'. No match counts as 0, and a value
    ''' that cannot be parsed also falls back to 0. The result is that number plus one, with no zero
    ''' padding.
    ''' </summary>
    Public Shared Function GetMaxStringByPrefix(ByVal lTable As Type,
                                                ByVal lField As String,
                                                ByVal lFieldSort As String,
                                                ByVal lPrefix As String,
                                                ByVal AplikaciaData As AplikaciaData) As String
        Dim s As String = lPrefix & "00000"

        ' A fresh unit of work queries what is stored in the database, not the form's pending
        ' changes.
        Using UnitOfWorkC As New UnitOfWorkSun(AplikaciaData)
            Dim mcol As String = "Max(" & lFieldSort & ")"

            Dim lValue = UnitOfWorkC.Evaluate(lTable,
                                              CriteriaOperator.Parse(mcol),
                                              CriteriaOperator.Parse(lField & " like ?" _
                                                     & " AND " & lFieldSort & " < 'a' AND Len(" & lFieldSort & ")<=5", lPrefix & "%"))
            If lValue Is Nothing Then lValue = 0
            Dim strValue As String = lValue.ToString
            Dim intValue As Integer = 0
            Try
                intValue = CType(strValue, Integer)
            Catch ex As Exception
            End Try
            intValue += 1
            s = intValue.ToString
        End Using
        Return s
    End Function

    Private Sub NovyZaznam()

        ' A new record is stamped with the resolved kind, and its report and unlock buttons stay
        ' disabled because no saved inspections are linked to it yet.
        If EditMod = ObneDor.Fw.Win.EditMod.Novy Then
            EditObjectHromadnaPrehliadka.DruhVtz = DruhVtz
            BSimpleButtonHromadnaRS.Enabled = False
            BSimpleButtonUnlock.Enabled = False
        Else
            BSimpleButtonHromadnaRS.Enabled = True
            BSimpleButtonUnlock.Enabled = True
        End If
    End Sub

    Private Sub EditPrehliadky_Load(sender As Object, e As EventArgs) Handles Me.Load
        NovyZaznam()
        Me.SkryLayoutItemForButton(BSimpleButtonHromadnaRS, LayoutControlItemReviznaSprava, "VtzModulyRevizneSpravy")
        Me.SkryLayoutItemForButton(BSimpleButtonUnlock, LayoutControlItemUnlock, "VtzModulyRevizneSpravy")

        ' An already completed record keeps its box locked, matching the lock set after a bulk
        ' completion.
        If BCheckEditDokoncena.EditValue = True Then
            BCheckEditDokoncena.Enabled = False
        End If
        ' Set last so that only user changes after loading trigger the bulk completion.
        bolLoad = True
    End Sub


End Class
End Namespace
