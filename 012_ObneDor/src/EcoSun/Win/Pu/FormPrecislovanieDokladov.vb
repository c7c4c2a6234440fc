' Collects the options for a document filter in a dialog and turns them into a DevExpress criteria
' expression. The constructor files the passed object into one of two fields by the caller tag
' string. It then sets every start date to January 1 of the current year and hides the layout
' items that do not apply to the object's type. DajCriteria later reads the check boxes and date
' editors and joins them with the object's identifier, returning Nothing when no condition is
' built. OK closes the dialog with DialogResult.OK, and Escape clicks the cancel button.
Namespace EcoSun.Win.Pu
Public Class FormPrecislovanieDokladov

    Private pokladnaBankaJU As Data.tAgendaPenaznyDennik
    Private pokladnaBanka As Data.IPokladnaBankaZKR
    Private odkialSom As String
    Private pokladna As Object


    Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal paramPokladna As Object, Optional ByVal paramOdkialSom As String = "neviem")
        MyBase.New(lAplikaciaWin)
        odkialSom = paramOdkialSom
        pokladna = paramPokladna
        ' DajCriteria tests the same five tag values again, so the two lists must stay in step. A
        ' tagged object is stored in pokladnaBankaJU and any other object in pokladnaBanka, while
        ' the other field stays Nothing.
        If paramOdkialSom = "Dennik" Or paramOdkialSom = "Banka" Or paramOdkialSom = "Pokladna" Or paramOdkialSom = "InyPrijemVydaj" _
        Or paramOdkialSom = "SocialnyFond" Then
            pokladnaBankaJU = paramPokladna
        Else : pokladnaBanka = paramPokladna
        End If
        ' This call is required by the designer.
        InitializeComponent()
        ' The current year gives the default start date: any day of a year yields January 1 of
        ' that year, used for all three date editors.
        Dim aktDatum As Date = Date.Today
        Dim lOdDate As New Date(aktDatum.Year, 1, 1)

        Me.BDateEditPrijmoveDokladyOd.DateTime = lOdDate
        Me.BDateEditVydavkoveDokladyOd.DateTime = lOdDate
        Me.BDateEditOd.DateTime = lOdDate

        ' Only one of the two fields is set. A tagged object therefore fails the first two tests
        ' and reaches the third, and an object of any other type leaves every item visible.
        If TypeOf pokladnaBanka Is Data.tPokladna Then
            BLayoutControlItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        ElseIf TypeOf pokladnaBanka Is Data.tBanka Then
            BLayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            BLayoutControlItem5.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        ElseIf TypeOf pokladnaBankaJU Is Data.tAgendaPenaznyDennik Then
            BLayoutControlItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        End If
    End Sub

    Private Shared Function TypDokladuAOdDoCriteria(ByVal poklPohyb As Data.ePoklPohyb, ByVal odDate As Date)
        ' Positional parameters keep the values out of the expression text, and the enum member is
        ' passed as its integer value for comparison with PV.
        Dim lCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("PV = ? And Datum >= ?", CInt(poklPohyb), odDate)
        Return lCriteria
    End Function
    Private Shared Function OdDoCriteria(ByVal odDate As Date)
        Dim lCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("Datum >= ?", odDate)
        Return lCriteria
    End Function


    ''' <summary>
    ''' For example, a tagged tAgendaPenaznyDennik with both boxes checked gives AgendaDennik.Oid =
    ''' id And ((PV = income And Datum &gt;= from1) Or (PV = expense And Datum &gt;= from2)). With
    ''' neither box checked, the result is Nothing.
    ''' </summary>
    Public Function DajCriteria() As DevExpress.Data.Filtering.CriteriaOperator
        Dim lCriteria As DevExpress.Data.Filtering.CriteriaOperator
        Dim lCriteriaList As New List(Of DevExpress.Data.Filtering.CriteriaOperator)

        If odkialSom = "Dennik" Or odkialSom = "Banka" Or odkialSom = "Pokladna" Or odkialSom = "InyPrijemVydaj" _
        Or odkialSom = "SocialnyFond" Then
            If TypeOf pokladnaBankaJU Is Data.tAgendaPenaznyDennik Then
                If BCheckEditPrijmoveDoklady.Checked = True Then
                    lCriteriaList.Add(TypDokladuAOdDoCriteria(Data.ePoklPohyb.Príjem, BDateEditPrijmoveDokladyOd.DateTime))
                End If
                If BCheckEditVydavkoveDoklady.Checked = True Then
                    lCriteriaList.Add(TypDokladuAOdDoCriteria(Data.ePoklPohyb.Výdaj, BDateEditVydavkoveDokladyOd.DateTime))
                End If

                ' Or over a one-item list is just that item, so a single checked box yields one
                ' type-and-date condition.
                If lCriteriaList.Count > 0 Then
                    Dim lPokladnaBankaCriteria As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse("AgendaDennik.Oid = ?", pokladnaBankaJU.Oid)
                    Dim lTypDokOdDo As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Or(lCriteriaList)
                    lCriteria = DevExpress.Data.Filtering.CriteriaOperator.And(lPokladnaBankaCriteria, lTypDokOdDo)
                Else
                    lCriteria = Nothing
                End If
            Else
                ' For a tagged object of another type only the common start date is used, so the
                ' list holds one entry and the count check below always passes.
                lCriteriaList.Add(OdDoCriteria(BDateEditOd.DateTime))
                If lCriteriaList.Count > 0 Then
                    lCriteria = DevExpress.Data.Filtering.CriteriaOperator.And(DevExpress.Data.Filtering.CriteriaOperator.Parse("CisloDokladu = ?", pokladnaBankaJU.Cislo), DevExpress.Data.Filtering.CriteriaOperator.Or(lCriteriaList))
                Else
                    lCriteria = Nothing
                End If
            End If
        Else
            ' Only tPokladna offers separate start dates per movement type; every other type uses
            ' the single start date editor.
            If TypeOf pokladnaBanka Is Data.tPokladna Then
                If BCheckEditPrijmoveDoklady.Checked = True Then
                    lCriteriaList.Add(TypDokladuAOdDoCriteria(Data.ePoklPohyb.Príjem, BDateEditPrijmoveDokladyOd.DateTime))

                End If
                If BCheckEditVydavkoveDoklady.Checked = True Then
                    lCriteriaList.Add(TypDokladuAOdDoCriteria(Data.ePoklPohyb.Výdaj, BDateEditVydavkoveDokladyOd.DateTime))

                End If
            Else
                lCriteriaList.Add(OdDoCriteria(BDateEditOd.DateTime))

            End If
            If lCriteriaList.Count > 0 Then
                ' An object that is neither tPokladna nor tBanka leaves lCriteria unassigned, so
                ' the method returns Nothing.
                If TypeOf pokladnaBanka Is Data.tPokladna Then
                    lCriteria = DevExpress.Data.Filtering.CriteriaOperator.And(DevExpress.Data.Filtering.CriteriaOperator.Parse("Pokladna.Cislo = ?", pokladnaBanka.Cislo), DevExpress.Data.Filtering.CriteriaOperator.Or(lCriteriaList))
                ElseIf TypeOf pokladnaBanka Is Data.tBanka Then
                    lCriteria = DevExpress.Data.Filtering.CriteriaOperator.And(DevExpress.Data.Filtering.CriteriaOperator.Parse("Banka.Cislo=?", pokladnaBanka.Cislo), DevExpress.Data.Filtering.CriteriaOperator.Or(lCriteriaList))
                Else

                End If
            Else
                lCriteria = Nothing
            End If
        End If
        Return lCriteria
    End Function


    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        ' Setting DialogResult tells a ShowDialog caller that the choices were confirmed.
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            ' Escape runs the cancel button's own handler, and the key is still passed to the base
            ' class afterwards.
            BSimpleButtonZrusit.PerformClick()
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        ' Layout upgrades are handed to the base form's reset routine instead of being handled
        ' here.
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
