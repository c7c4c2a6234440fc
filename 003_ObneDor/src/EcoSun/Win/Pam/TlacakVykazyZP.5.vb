' Fills the health-insurance report fields of this print form for the insurer picked in the lookup
' and the period in AplikaciaData.ROT. Picking an insurer runs VyplnHodnotyVykazuNaForm, which
' uses the tree node index to choose what to load. For node 2221 it loads a
' tVykazZdravotnaPoistovna into eighteen calc editors, and for node 2225 it loads a dividend
' record into six labels. For node 2221, the attachment button opens the attachment grid,
' recalculates and commits the stored report in a separate unit of work, and copies its amounts
' back through NacitajHodnotyPoistne. A toggle button calls NastavEditaciuUdajov with False or
' True.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
Namespace EcoSun.Win.Pam
Partial Public Class TlacakVykazyZP
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

#Region "Deklaracie"

#End Region

    ''' <summary>
    ''' Reads the selected insurer's report for the period and shows it, after first calling
    ''' NastavEditaciuUdajov(True) whatever state the toggle button is in. With nothing selected
    ''' nothing else changes, and a tree index other than 2221 or 2225 leaves the editors and labels
    ''' as they were.
    ''' </summary>
    Private Sub VyplnHodnotyVykazuNaForm()
        NastavEditaciuUdajov(True)
        If MaHodnotu(BGridLookUpEditXnoZPVykaz.EditValue) Then
            Select Case oTlacakTree.Index
                ' The criteria string becomes ZdravPoistovna.Oid=? And Mesiac=?, and the two ? are
                ' filled in order with the insurer's Oid and the period. FindObject returns
                ' Nothing when no record matches. The lookup's EditValue is cast straight to
                ' tZdravPoistovna, so it holds the insurer object itself.
                Case 2221
                    'vypln udaje pre qvartalnu zakladnu uctovnu jednotku (ZU)
                    lVykazZP = CType(Uow.FindObject(GetType(tVykazZdravotnaPoistovna), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=?", "ZdravPoistovna", "Oid", "Mesiac"), CType(BGridLookUpEditXnoZPVykaz.EditValue, tZdravPoistovna).Oid,
                    Uow.AplikaciaData.ROT.Obdobie)), tVykazZdravotnaPoistovna)

                    ' BindujHodnotyVykazu runs before the values are copied into the editors. When
                    ' no record exists, ZrusBinding runs first and the editors are then emptied,
                    ' so values from a previously shown insurer do not stay on screen.
                    If lVykazZP IsNot Nothing Then
                        BindujHodnotyVykazu()
                        BCalcEditPocetPrihlasenych.EditValue = lVykazZP.PocetPrihlasenych
                        BCalcEditVsetciZamestnanci.EditValue = lVykazZP.PocetVsetkych
                        BCalcEditPocetZamesZdr.EditValue = lVykazZP.PocetZamesZdr
                        BCalcEditPocetDniZdr.EditValue = lVykazZP.PocetDniZdr
                        BCalcEditCelkovyPrijemZdr.EditValue = lVykazZP.CelkovyPrijemZdr
                        BCalcEditVymeriavaciZakladZdr.EditValue = lVykazZP.VymeriavaciZakladZdr
                        BCalcEditPoistneZamestnavatelZdr.EditValue = lVykazZP.PoistneZamestnavatelZdr
                        BCalcEditPoistneZamestnanecZdr.EditValue = lVykazZP.PoistneZamestnanecZdr
                        BCalcEditPoistneZdr.EditValue = lVykazZP.PoistneZdr

                        BCalcEditPocetZamesInv.EditValue = lVykazZP.PocetZamesInv
                        BCalcEditPocetDniInv.EditValue = lVykazZP.PocetDniInv
                        BCalcEditCelkovyPrijemInv.EditValue = lVykazZP.CelkovyPrijemInv
                        BCalcEditVymeriavaciZakladInv.EditValue = lVykazZP.VymeriavaciZakladInv
                        BCalcEditPoistneZamestnavatelInv.EditValue = lVykazZP.PoistneZamestnavatelInv
                        BCalcEditPoistneZamestnanecInv.EditValue = lVykazZP.PoistneZamestnanecInv
                        BCalcEditPoistneInv.EditValue = lVykazZP.PoistneInv
                        BCalcEditPoistneCelkom.EditValue = lVykazZP.PoistneCelkom
                        BCalcEditDopocetMinZP.EditValue = lVykazZP.DopocetDoMinPreZPZnec
                    Else
                        ZrusBinding()
                        VynulujHodnotyVykazu()
                    End If
                ' Dividend report: the same insurer and period lookup on
                ' tVykazZdravotnaPoistovnaDividendy, shown in labels instead of editors.
                Case 2225
                    ''vypln udaje  vykazu o vyplatenych dividend
                    Dim lDividendy As tVykazZdravotnaPoistovnaDividendy = CType(Uow.FindObject(GetType(tVykazZdravotnaPoistovnaDividendy), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=?", "ZdravPoistovna", "Oid", "Mesiac"), CType(BGridLookUpEditXnoZPVykaz.EditValue, tZdravPoistovna).Oid,
                   Uow.AplikaciaData.ROT.Obdobie)), tVykazZdravotnaPoistovnaDividendy)

                    If lDividendy IsNot Nothing Then
                        'vyplnit
                        BLabelDiv1.Text = String.Format("{0:# ### ### ### ##0.00}", lDividendy.PocetPoistenych).ToString
                        BLabelDiv2.Text = String.Format("{0:# ### ### ### ##0.00}", lDividendy.VyplateneDividendy).ToString
                        BLabelDiv3.Text = String.Format("{0:# ### ### ### ##0.00}", lDividendy.VymeriavaciZakladDividendy).ToString
                        ' A stored rate of zero is displayed as 14.00 rather than 0.00; only the
                        ' label text is affected, not the record.
                        If lDividendy.SadzbaDividendy = 0 Then
                            BLabelDiv4.Text = String.Format("{0:# ### ### ### ##0.00}", 14).ToString
                        Else
                            BLabelDiv4.Text = String.Format("{0:# ### ### ### ##0.00}", lDividendy.SadzbaDividendy).ToString
                        End If
                        BLabelDiv5.Text = String.Format("{0:# ### ### ### ##0.00}", lDividendy.PoistneDividendy).ToString
                        ' BLabelDiv6 shows the moment the labels were filled, in the current
                        ' culture's date and time format.
                        BLabelDiv6.Text = Now.ToString
                    Else
                        ' With no dividend record, the five numeric labels show 0.00 and the time
                        ' label is cleared.
                        BLabelDiv1.Text = String.Format("{0:# ### ### ### ##0.00}", 0).ToString
                        BLabelDiv2.Text = String.Format("{0:# ### ### ### ##0.00}", 0).ToString
                        BLabelDiv3.Text = String.Format("{0:# ### ### ### ##0.00}", 0).ToString
                        BLabelDiv4.Text = String.Format("{0:# ### ### ### ##0.00}", 0).ToString
                        BLabelDiv5.Text = String.Format("{0:# ### ### ### ##0.00}", 0).ToString
                        BLabelDiv6.Text = String.Empty
                    End If

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Sets to Nothing the same eighteen editors that case 2221 fills, so they appear blank rather
    ''' than zero.
    ''' </summary>
    Private Sub VynulujHodnotyVykazu()
        BCalcEditPocetPrihlasenych.EditValue = Nothing
        BCalcEditVsetciZamestnanci.EditValue = Nothing
        BCalcEditPocetZamesZdr.EditValue = Nothing
        BCalcEditPocetDniZdr.EditValue = Nothing
        BCalcEditCelkovyPrijemZdr.EditValue = Nothing
        BCalcEditVymeriavaciZakladZdr.EditValue = Nothing
        BCalcEditPoistneZamestnavatelZdr.EditValue = Nothing
        BCalcEditPoistneZamestnanecZdr.EditValue = Nothing
        BCalcEditPoistneZdr.EditValue = Nothing
        BCalcEditPocetZamesInv.EditValue = Nothing
        BCalcEditPocetDniInv.EditValue = Nothing
        BCalcEditCelkovyPrijemInv.EditValue = Nothing
        BCalcEditVymeriavaciZakladInv.EditValue = Nothing
        BCalcEditPoistneZamestnavatelInv.EditValue = Nothing
        BCalcEditPoistneZamestnanecInv.EditValue = Nothing
        BCalcEditPoistneInv.EditValue = Nothing
        BCalcEditPoistneCelkom.EditValue = Nothing
        BCalcEditDopocetMinZP.EditValue = Nothing
    End Sub

    ''' <summary>
    ''' Reloads only the twelve amount editors (incomes, assessment bases, premiums, total and
    ''' minimum top-up) from the insurer's report; the people and day count editors are not touched.
    ''' Unlike case 2221, the match also requires Rok to equal the application year converted to an
    ''' integer. With no record the editors keep their previous values, but the form is still
    ''' repainted.
    ''' </summary>
    Private Sub NacitajHodnotyPoistne(plZdravPoistovna As tZdravPoistovna)
        If plZdravPoistovna Is Nothing Then Exit Sub

        Dim lZpVykaz As tVykazZdravotnaPoistovna = Nothing
        lZpVykaz = CType(Uow.FindObject(GetType(tVykazZdravotnaPoistovna), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "Mesiac", "Rok", "ZdravPoistovna"), AplikaciaData.ROT.Obdobie, AplikaciaData.ROT.AppRok.Rok.ToInteger, plZdravPoistovna.Oid)), tVykazZdravotnaPoistovna)
        If lZpVykaz IsNot Nothing Then
            BCalcEditCelkovyPrijemZdr.EditValue = lZpVykaz.CelkovyPrijemZdr
            BCalcEditVymeriavaciZakladZdr.EditValue = lZpVykaz.VymeriavaciZakladZdr
            BCalcEditPoistneZamestnavatelZdr.EditValue = lZpVykaz.PoistneZamestnavatelZdr
            BCalcEditPoistneZamestnanecZdr.EditValue = lZpVykaz.PoistneZamestnanecZdr
            BCalcEditPoistneZdr.EditValue = lZpVykaz.PoistneZdr
            BCalcEditCelkovyPrijemInv.EditValue = lZpVykaz.CelkovyPrijemInv
            BCalcEditVymeriavaciZakladInv.EditValue = lZpVykaz.VymeriavaciZakladInv
            BCalcEditPoistneZamestnavatelInv.EditValue = lZpVykaz.PoistneZamestnavatelInv
            BCalcEditPoistneZamestnanecInv.EditValue = lZpVykaz.PoistneZamestnanecInv
            BCalcEditPoistneInv.EditValue = lZpVykaz.PoistneInv
            BCalcEditPoistneCelkom.EditValue = lZpVykaz.PoistneCelkom
            BCalcEditDopocetMinZP.EditValue = lZpVykaz.DopocetDoMinPreZPZnec
        End If
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Only tree node 2221 reacts. The attachment dialog is shown modally and disposed once it
    ''' closes, so the recalculation below runs only after the dialog is gone.
    ''' </summary>
    Private Sub btnPrilohaVykazu_Click(sender As Object, e As EventArgs) Handles btnPrilohaVykazu.Click
        'ak mame v grid lookupe nejaky vyjadrhnuty zaznam
        If MaHodnotu(BGridLookUpEditXnoZPVykaz.EditValue) Then
            'spustime prip. tlacove zostavy...
            Select Case oTlacakTree.Index
                Case 2221
                    'spustime tlac priloha vykazy zdravotneho poistovni
                    Dim lpoistovna As tZdravPoistovna = CType(BGridLookUpEditXnoZPVykaz.EditValue, tZdravPoistovna)
                    Dim lPrilo As New GridVykazZdrPoistovnaPriloha(CType(oAplikaciaWin, AplikaciaWin), lpoistovna)
                    lPrilo.ShowDialog()
                    lPrilo.Dispose()

                    'Beriem to z databazy eventualne z nacitanych suborovych udajov....
                    Using lSeparatVykazy As New UnitOfWorkEcoSun(AplikaciaData)
                        ' A separate UnitOfWorkEcoSun does the recalculation and commit, so the
                        ' form's Uow is not committed here. The Using block disposes it even if
                        ' the commit throws.
                        Dim lZpVykaz As tVykazZdravotnaPoistovna = Nothing
                        lZpVykaz = CType(lSeparatVykazy.FindObject(GetType(tVykazZdravotnaPoistovna), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "Mesiac", "Rok", "ZdravPoistovna"), AplikaciaData.ROT.Obdobie, AplikaciaData.ROT.AppRok.Rok.ToInteger, lpoistovna.Oid)), tVykazZdravotnaPoistovna)
                        If lZpVykaz IsNot Nothing Then
                            lZpVykaz.NacitajHodnotyZPrilohy()
                            ' NacitajHodnotyPoistne is called after this commit and reads through
                            ' the form's Uow, not through this unit of work.
                            lSeparatVykazy.CommitChanges()
                            'to same potom vypisem v texboxoch na zakldnej obrazovke......
                            NacitajHodnotyPoistne(lpoistovna)
                        End If
                    End Using
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Every change of the selected insurer refills the form for the current tree node.
    ''' </summary>
    Private Sub BGridZPVykaz_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditXnoZPVykaz.EditValueChanged
        VyplnHodnotyVykazuNaForm()
    End Sub

    ''' <summary>
    ''' Passes False to NastavEditaciuUdajov when the button is checked and True otherwise.
    ''' VyplnHodnotyVykazuNaForm also passes True on every selection change. The sender is cast to
    ''' bCheckButton.
    ''' </summary>
    Private Sub BCheckButtonZamok_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckButtonZamok.CheckedChanged
        If DirectCast(sender, bCheckButton).Checked = True Then
            NastavEditaciuUdajov(False)
        Else
            NastavEditaciuUdajov(True)
        End If
    End Sub

End Class
End Namespace
