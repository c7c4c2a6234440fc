' Edit form for a warehouse record (tSklad) that shapes its layout and reacts to user edits. On a
' licence flag it hides many layout items, and it drops price levels from a combo based on the
' price settings. Checkbox handlers defer their work with BeginInvoke: the deferred method first
' commits the binding with EndCurrentEdit and only then reads the new value from EditObject. The
' price validators query every tSklad in EditUnitOfWork and warn about differing limits. A button
' loads couriers asynchronously and shows them in a shared progress list window.
Imports DevExpress.Utils.Extensions
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base.Text
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditSklad
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' In Mini mode this hides each listed item. The Else branch sets Visibility back to Always
    ''' only for LayoutControlItem15 and BLayoutControlItem3. Items hidden through ContentVisible
    ''' are not restored here, so they keep whatever state the designer gave them.
    ''' </summary>
    Private Sub NastavMini()
        If Fw.Base.Licencie.Mini Then
            LayoutControlItem15.Visibility = LayoutVisibility.Never
            BLayoutControlItem5.ContentVisible = False
            BLayoutControlItem2.ContentVisible = False
            layOOPP1.ContentVisible = False
            layViacnasobneSkladovePozicie.ContentVisible = False
            layViacSkladovePozicieAlgoritmusVydaj.ContentVisible = False
            LayoutControlItemZapozicky.ContentVisible = False
            BLayoutControlItem3.Visibility = LayoutVisibility.Never
            SimpleLabelItemNotifikacie.ContentVisible = False
            BLCNotifikacie.ContentVisible = False
            SimpleLabelItemNotifikacie1.ContentVisible = False
            BLayoutControlItem4.ContentVisible = False
            BLayoutControlItemPredvolenyTypKarty.ContentVisible = False
            BLayoutControlItemPredvolenaTovarovaSkupina.ContentVisible = False
            layStavyPreTovaroveSkupinyNaEshop.ContentVisible = False
            LayoutControlItemCenyNaDokladeShop.ContentVisible = False
            layPredajneCenyOd.ContentVisible = False
            layPredajneCenyDo.ContentVisible = False
            SimpleLabelItemIndividZlavyNaPol.ContentVisible = False
            BLayoutControlItemIndividZlavaPolMaxHodnota.ContentVisible = False
            BLayoutControlItemZlavaIndividPolPrednost.ContentVisible = False
        Else
            LayoutControlItem15.Visibility = LayoutVisibility.Always
            BLayoutControlItem3.Visibility = LayoutVisibility.Always
        End If
    End Sub

    ''' <summary>
    ''' Each of the eight settings CharakterCeny1..8 is checked on its own. For example, if only
    ''' CharakterCeny3 is NepouzivatZaCenu, only Cena3 is removed and the other seven levels stay in
    ''' the editor.
    ''' </summary>
    Private Sub OdstranCenoveHladiny(lVydavatZaCenu As bImageComboBoxEdit)
        If NastaveniaOasis.CharakterCeny1 = eCharakterCeny.NepouzivatZaCenu Then
            lVydavatZaCenu.OdstranItem(eAkaCenaTyp.Cena1)
        End If
        If NastaveniaOasis.CharakterCeny2 = eCharakterCeny.NepouzivatZaCenu Then
            lVydavatZaCenu.OdstranItem(eAkaCenaTyp.Cena2)
        End If
        If NastaveniaOasis.CharakterCeny3 = eCharakterCeny.NepouzivatZaCenu Then
            lVydavatZaCenu.OdstranItem(eAkaCenaTyp.Cena3)
        End If
        If NastaveniaOasis.CharakterCeny4 = eCharakterCeny.NepouzivatZaCenu Then
            lVydavatZaCenu.OdstranItem(eAkaCenaTyp.Cena4)
        End If
        If NastaveniaOasis.CharakterCeny5 = eCharakterCeny.NepouzivatZaCenu Then
            lVydavatZaCenu.OdstranItem(eAkaCenaTyp.Cena5)
        End If
        If NastaveniaOasis.CharakterCeny6 = eCharakterCeny.NepouzivatZaCenu Then
            lVydavatZaCenu.OdstranItem(eAkaCenaTyp.Cena6)
        End If
        If NastaveniaOasis.CharakterCeny7 = eCharakterCeny.NepouzivatZaCenu Then
            lVydavatZaCenu.OdstranItem(eAkaCenaTyp.Cena7)
        End If
        If NastaveniaOasis.CharakterCeny8 = eCharakterCeny.NepouzivatZaCenu Then
            lVydavatZaCenu.OdstranItem(eAkaCenaTyp.Cena8)
        End If
    End Sub

    Private Sub BCheckEditNeviazany_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNeviazany.CheckedChanged
        ' Deferring the call lets the checkbox finish updating its bound value before
        ' NastavAkNeviazanySklad reads it.
        BeginInvoke(New InvokeDelegate(AddressOf NastavAkNeviazanySklad))
    End Sub

    Private Sub NastavAkNeviazanySklad()
        ' Pushes pending control edits into the bound tSklad, so Neviazany below reflects the
        ' checkbox just toggled.
        BindingContext(EditCollection).EndCurrentEdit()
        If CType(EditObject, tSklad).Neviazany Then
            BCheckEditNezavislaDPH.Enabled = True
        Else
            ' When the warehouse is not unbound, the independent VAT flag is cleared on the object
            ' and its checkbox is disabled, so the flag cannot stay set.
            CType(EditObject, tSklad).NezavislaSadzbaDPH = False
            BCheckEditNezavislaDPH.Enabled = False
        End If
    End Sub

    Private Sub BCheckEditMajetkovySklad_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditMajetkovySklad.CheckedChanged
        BeginInvoke(New InvokeDelegate(AddressOf NastavAkMajetkovy))
    End Sub


    Private Sub NastavAkMajetkovy()
        BindingContext(EditCollection).EndCurrentEdit()
        If CType(EditObject, tSklad).MajetkovySklad Then
            ' Relies on the asset tab being at index 2 of TabbedControlGroup1. Reordering the tabs
            ' would toggle a different page.
            TabbedControlGroup1.TabPages(2).Visibility = LayoutVisibility.Always
        Else
            TabbedControlGroup1.TabPages(2).Visibility = LayoutVisibility.Never
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BCheckEditViacSkladovePozicie_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditViacSkladovePozicie.EditValueChanged
        ' The release algorithm choice is editable only while multiple storage positions are
        ' enabled.
        layViacSkladovePozicieAlgoritmusVydaj.Enabled = BCheckEditViacSkladovePozicie.Checked
    End Sub

    Private Sub EditSklad_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub
        ' Runs the handler once at load so the enabled state matches the initial checkbox value;
        ' skipped in design mode.
        BCheckEditViacSkladovePozicie_EditValueChanged(BCheckEditViacSkladovePozicie, New EventArgs())
    End Sub

    Private Sub BCalcEditPredajneCenyOd_Validated(sender As Object, e As EventArgs) Handles BCalcEditPredajneCenyOd.Validated
        ' If EditObjekt is Nothing, the comparison yields Nothing, which If treats as False, so no
        ' check runs.
        If EditObjekt?.Neviazany <> True Then
            If BCalcEditPredajneCenyOd.EditValue IsNot Nothing Then
                Dim lCena As Decimal = CType(BCalcEditPredajneCenyOd.EditValue, Decimal)
                ' Zero means no limit, so it is neither checked nor compared. The query also
                ' ignores warehouses whose value is 0. Example: entering 10 while another record
                ' holds 12 raises the warning, while a record holding 0 does not.
                If lCena <> 0 Then
                    Dim lExistujeInaCenaNaInomSklade As Boolean = (From s In New XPQuery(Of tSklad)(EditUnitOfWork)
                                                                      Where s.PredajneCenyOd <> 0 And s.PredajneCenyOd <> lCena).Any
                    If lExistujeInaCenaNaInomSklade Then Info.Vystraha("Na iných viazaných skladoch sa nachádza ""Predajná cena od"" v inej výške.", "Pri zmene cien kontrola berie do úvahy maximálnu hodnotu ""Predajnej ceny od"" naprieč všetkými viazanými skladmi - nie nevyhnutne túto.")
                End If
            End If
        End If
    End Sub

    Private Sub BCalcEditPredajneCenyDo_Validated(sender As Object, e As EventArgs) Handles BCalcEditPredajneCenyDo.Validated
        ' Same check as for PredajneCenyOd, applied to the upper limit PredajneCenyDo.
        If EditObjekt?.Neviazany <> True Then
            If BCalcEditPredajneCenyDo.EditValue IsNot Nothing Then
                Dim lCena As Decimal = CType(BCalcEditPredajneCenyDo.EditValue, Decimal)
                If lCena <> 0 Then
                    Dim lExistujeInaCenaNaInomSklade As Boolean = (From s In New XPQuery(Of tSklad)(EditUnitOfWork)
                                                                  Where s.PredajneCenyDo <> 0 And s.PredajneCenyDo <> lCena).Any
                    If lExistujeInaCenaNaInomSklade Then Info.Vystraha("Na iných viazaných skladoch sa nachádza ""Predajná cena do"" v inej výške.", "Pri zmene cien kontrola berie do úvahy minimálnu hodnotu ""Predajnej ceny do"" naprieč všetkými viazanými skladmi - nie nevyhnutne túto.")
                End If
            End If
        End If
    End Sub
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        NacitanieKurierov()
    End Sub

    Private Async Sub NacitanieKurierov()
        ' Prepares the shared Info list window. Rows are added to it below and it is shown modally
        ' at the end.
        Info.ListInicializacia("Načítanie kurierov", "Priebeh spracovania:", True, Int32.MinValue, Int32.MaxValue)
        Dim lList = Info.OknoList
        lList.StartPosition = FormStartPosition.CenterScreen
        lList.ShowInTaskbar = True
        Info.ListShow(True)
        ' Lets the list window paint before the awaited service call.
        Application.DoEvents()

        If DataSpolFun.MaHodnotu(TextEditApiKluc.EditValue) Then
            Dim lApiKey As String = TextEditApiKluc.EditValue.ToString
            Dim lIsTest = CheckEditPouziDemo.Checked
            Dim lService As New Data.Fenrevel.CalririoService(Me.ADE, lApiKey, lIsTest)


            ' Item1 is the success flag and Item2 the courier collection. After the await,
            ' execution resumes on the UI thread, so the Info calls below touch the form from the
            ' thread that owns it.
            Dim lKurieri = Await lService.CheckCouriers()
            If lKurieri.Item1 Then
                ' Each courier becomes one Information row showing its type, name and profile.
                lKurieri.Item2.Cast(Of Data.Fenrevel.Calririo.API.Models.CalririoCourier).ForEach(Sub(x) Info.ListRiadokPridat(ErrorType.Information, $"{x.Typ} {x.Nazov} {x.Profil}", "OK"))
            Else
                Info.ListRiadokPridat(ErrorType.Critical, "V Calririo nie je nakonfigurovaný žiaden kuriér. Alebo platnosť Vášho kľúča vypršala", "")
            End If
        Else
            Info.ListRiadokPridat(ErrorType.Critical, "Zadajte API kľúč", "")
        End If

        ' Every path reaches this call, so the window always ends with a message, a courier list
        ' or an error row.
        Info.ListShowDialog(False)

    End Sub

    ''' <summary>
    ''' Parameterless delegate used to pass the deferred setup methods to BeginInvoke.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()
End Class

End Namespace
