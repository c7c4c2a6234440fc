' Extends the document edit form with checks and adjustments made before saving, helpers for a
' rounding payment entry, and handlers for several controls. BeforeSave checks the document type
' and warns about a duplicate OP/DL number. It then relaxes negative-stock exceptions on item
' stock cards and copies batch data from the first item to every item. Next it may reprice items,
' and only then calls the base save. The rounding helpers all work on the Saldo and unit of work
' of EditDokladPE. Option Compare Text makes string comparisons in this file case-insensitive,
' including the note match used to find the rounding entry.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Fenrevel
Partial Public Class EditPE

    Inherits EditDokladExterny

    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved

        ' The type is required because the warehouse branch below reads led.Typ.DruhUctDokladuSkl.
        ' The message is prefixed with a GlobalDataError constant.
        If Me.led.Typ Is Nothing Then
            Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace &
                                       "Typ dokladu nesmie byť prázdny.")
        End If

        NastavOrganizaciaNazov()

        If AplikaciaData.SpolocneAppData.ObrarelCentrala Then
            If Me.EditDokladPE.CisloOP.IsNotEmpty Then
                ' Counts other documents with the same CisloOP. Excluding the current Oid keeps
                ' the document from matching itself. A hit only shows a warning and the save goes
                ' on.
                Dim c As Integer = Me.EditUnitOfWork.Evaluate(Of tDokladPE)(CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("CisloOP = ? And Oid <> ?", Me.EditDokladPE.CisloOP, Me.EditDokladPE.Oid))
                If c > 0 Then
                    Info.Vystraha(String.Format("Zadané číslo OP/DL {0} už existuje na inom doklade.", Me.EditDokladPE.CisloOP))
                End If
            End If
        End If

        ' Applies only when lSomFA is False and the type has a warehouse accounting kind. Both
        ' settings are read again per item, so either flag can be set without the other.
        If Me.lSomFA = False And Me.led.Typ.DruhUctDokladuSkl IsNot Nothing Then
            If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PovolDispStavDLD Or CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PovolOkamzityStavDLD Then
                If Me.led.PolozkyBase IsNot Nothing Then
                    For Each pol As tPolFS In Me.led.PolozkyBase
                        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PovolDispStavDLD Then
                            ' The DL variant of the available-stock flag is set only when the card
                            ' does not already ignore that exception.
                            If Not pol.SkladKarta.IgnorujExceptionKartaZapornyDispStav Then
                                pol.SkladKarta.IgnorujExceptionKartaZapornyDispStavDL = True
                            End If
                        End If
                        If CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.PovolOkamzityStavDLD Then
                            pol.SkladKarta.IgnorujExceptionKartaZapornyStavDL = True
                        End If
                    Next
                End If
            End If
        End If

        ' In Zalletec mode the batch dialog opens for the first item only. After OK, that item's
        ' first batch is copied to every item, including the first one itself.
        If CType(AplikaciaData, AplikaciaDataEcosun).SpolocneAppDataEcoSun.Zalletec Then
            If Me.led.PolozkyBase IsNot Nothing AndAlso Me.led.PolozkyBase.Count > 0 Then
                Dim pol As tPolFS = Me.led.PolozkyBase(0)
                Dim frm As New GridSarze(Me.AWIN, Me, pol)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Dim sa As tPolFsSarza = Nothing
                    If pol.Sarze IsNot Nothing AndAlso pol.Sarze.Count > 0 Then sa = pol.Sarze(0)
                    If sa IsNot Nothing Then
                        Dim t1 As String = sa.Text1
                        Dim t2 As String = sa.Text2
                        Dim t3 As String = sa.Text3
                        Dim s As String = sa.Sarza
                        Dim e As Date = sa.Exspiracia
                        Dim v As Date = sa.DatumVyroby
                        For Each p As tPolFS In Me.led.PolozkyBase
                            Dim su As tPolFsSarza = Nothing
                            'Predpokladam, že pri vstupnom doklade je Sarze pol. obsahuje práve jednu šaržu, teda sa berie prvý záznam (pouzivatel ju nemoze zadáť viackrát).
                            If p.Sarze IsNot Nothing AndAlso p.Sarze.Count > 0 Then
                                su = p.Sarze(0)
                            Else
                                ' Items with no batch get a new batch row tied to them, so every
                                ' item ends up with exactly one filled first batch.
                                su = New tPolFsSarza(EditUnitOfWork)
                                su.PolFS = p
                                p.Sarze.Add(su)
                            End If
                            su.Text1 = t1
                            su.Text2 = t2
                            su.Text3 = t3
                            su.Sarza = s
                            su.Exspiracia = e
                            su.DatumVyroby = v

                            ' The received amount follows each item's own quantity; an item of 5
                            ' units gets Prijem_mj 5.
                            su.Prijem_mj = p.Mnozstvo

                            'Upraví sa aj stav karty s danou šaržou.
                            If p.SkladKarta IsNot Nothing AndAlso Not String.IsNullOrEmpty(s) Then
                                ' The stock-batch row is matched by card Oid and batch text. If
                                ' none is found, nothing is created, and an empty batch text skips
                                ' this step.
                                Dim ks As tKartaStavSarza = EditUnitOfWork.FindObject(Of tKartaStavSarza)(CriteriaOperator.Parse("Karta.Oid = ? And Sarza = ?", p.SkladKarta.Oid, s))
                                If ks IsNot Nothing Then
                                    ks.Text1 = t1
                                    ks.Text2 = t2
                                    ks.Text3 = t3
                                    ks.Exspiracia = e
                                    ks.DatumVyroby = v
                                    ' Prijem is overwritten with the item quantity, not added to
                                    ' it.
                                    ks.Prijem = p.Mnozstvo
                                End If
                            End If
                        Next
                    End If
                End If
            End If
        End If

        ' Repricing runs when the user setting says every purchase, or when the global flag is on.
        ' This loop walks EditDokladPE.Polozky rather than led.PolozkyBase.
        If Me.ADE.Nastavenia.UzivatelOasis.ZmenuCenyPredCenyVykonatPodla = eZmenaCenyNakupu.Kazdy_nakup OrElse Me.ADE.Nastavenia.GlobalOasis.ZmenaPredajnychCienPoZadaniON Then
            For Each p As tPolFS In Me.EditDokladPE.Polozky
                Dim zmen As Boolean = SpolFunES.ZmenitCenuPodlaPrirazky(p)
                ' The changed cards are shown only for items where ZmenitCenuPodlaPrirazky
                ' reported a change.
                If zmen Then SpolfunOasis.ZobrazKartySoZmenenouCenou(Me.AWIN, Me.ADE, Me.EditUnitOfWork, p, MyBase.EditMod, True)
            Next
        End If

        ' All the adjustments above are already applied to the unit of work when the base save
        ' decides the outcome.
        Return MyBase.BeforeSave(TypSave)

    End Function

#Region " Kontrola IBANu "

    Private Sub BLookUpEditBankovyUcet_Properties_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BLookUpEditBankovyUcet.ButtonClick
        ' Only the Redo button runs the IBAN check. With no bank account selected, Nothing is
        ' passed as the IBAN.
        If e.Button.Kind <> DevExpress.XtraEditors.Controls.ButtonPredefines.Redo Then Return
        SpolFunES.KontrolaIbanNaFS(Me.EditDokladPE.ICDPH, Me.EditDokladPE.BankovyUcet?.IBAN)
    End Sub

#End Region

#Region " HORNÝ SKLAD "

    Private Sub BLookUpEditXpcHS_EditValueChanged(sender As Object, e As System.EventArgs) Handles BLookUpEditXpcHS.EditValueChanged
        ' Ignores value changes raised while the form is still loading.
        If Not formLoaded Then Return
        Me.EditDokladPE.SynchronizujHS()
    End Sub

#End Region

#Region "cenové vyrovnanie "

    'Vráti položku CV ak v doklade existuje.
    Private Function DajUhraduCentoveVyrovnanie() As tSaldoPol
        ' The entry is recognised by its note text, matched without regard to case. The result is
        ' Nothing when there is no such entry, and the first match when there are several.
        Return Me.EditDokladPE.Saldo.Uhrady.Where(Function(u) u.Poznamka = "centové vyrovnanie").FirstOrDefault()
    End Function

    'Vytvorí položku uhrady pre centové vyrovnanie.
    Private Sub VytvorCenoveVyrovnanie(rozdiel As Decimal, pokladna As tPokladna)
        Dim uow = Me.EditDokladPE.Uow
        Dim sa = Me.EditDokladPE.Saldo
        Dim sadzbaDph As tDphSadzba = uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", 0D))
        Dim p = New tSaldoPol(uow) With {
                    .Poznamka = "centové vyrovnanie",
                    .CisloDokladu = Me.EditDokladPE.CisloFa,
                    .Saldo = sa,
                    .DruhDokladu = pokladna.VydajDruhDokladu,
                    .DruhPlatidla = eDruhPlatidla._0_BezPlatidla,
                    .FormaUhrady = eFormaUhrady.Iná,
                    .ZauctUhr = False
                    }
        ' The amount, account and date are set before the entry is added to Uhrady.
        NastavCenoveVyrovnanie(p, rozdiel, pokladna)
        sa.Uhrady.Add(p)
    End Sub

    'Nastavi pol. poloziek uhrady pre centové vyrovnanie.
    Private Shared Sub NastavCenoveVyrovnanie(pol As tSaldoPol, rozdiel As Decimal, pokladna As tPokladna)
        pol.Uhrada = rozdiel
        ' A positive difference goes to the expense account, and zero or negative to the revenue
        ' account. For example, 0.02 uses UcetNakladovy and -0.01 uses UcetVynosovy.
        pol.Ucet = If(rozdiel > 0, pokladna.UcetNakladovy, pokladna.UcetVynosovy)
        pol.Datum = Date.Now
    End Sub

    'Odstrani pol. poloziek uhrady pre centové vyrovnanie.
    Private Sub OdstranCenoveVyrovnanie(pol As tSaldoPol)
        ' Accepts Nothing, so the result of DajUhraduCentoveVyrovnanie can be passed straight in.
        If pol IsNot Nothing Then Me.EditDokladPE.Uow.Delete(pol)
    End Sub

#End Region

#Region " Nove pokyny pod obsluhu na formulari. "

    Private Sub EditPE_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
    End Sub

    'Vypocet datumu splatnosti podľa dni.
    Private Sub BDateEditDatumSplatnosti_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BDateEditDatumSplatnosti.ButtonClick
        Dim calc As bCalcEdit = New bCalcEdit()
        calc.SetFormatInteger()
        ' Nothing happens until the issue date has a value.
        If Not DataSpolFun.MaHodnotu(BDateEditDatumV.EditValue) Then Return
        If e.Button.Index = 1 Then
            Dim args As XtraInputBoxArgs = New DevExpress.XtraEditors.XtraInputBoxArgs()
            args.Caption = "Počet dní splatnosti"
            args.DefaultButtonIndex = 0
            args.Editor = calc
            Dim dni As Integer = XtraInputBox.Show(args)
            ' The due date is the issue date plus the days entered; entering 14 moves it 14 days
            ' past the issue date.
            BDateEditDatumSplatnosti.EditValue = CDate(BDateEditDatumV.EditValue).AddDays(dni)
        End If
    End Sub

    'Nastavenie editovatelnosti skonta podľa percenta skonta.
    Private Sub BCalcEditPercentoSkonta_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCalcEditPercentoSkonta.EditValueChanged
        ' A cleared percentage leaves the discount field's state unchanged.
        If Me.BCalcEditPercentoSkonta.EditValue Is DBNull.Value Then Return
        Me.BCalcEditSkonto.Properties.ReadOnly = Me.DajSkontoReadonly
        ' The discount amount field is reachable by Tab only at 0 percent. At 0 it is a tab stop,
        ' and at 2 it is not.
        Me.BCalcEditSkonto.TabStop = CDec(Me.BCalcEditPercentoSkonta.EditValue) = 0
    End Sub

    Public Overrides Sub DalsiePriZmeneTypu()
        MyBase.DalsiePriZmeneTypu()
        ' Runs after the base type-change logic, so the DL checkbox reflects the newly chosen
        ' type.
        NastavNepovolitDL(BCheckEditDL)
    End Sub

#End Region

    Private Sub BDateEditDatUctPln_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDatUctPln.EditValueChanged
        ' The warning appears only in Lanrebex mode and after the form has loaded.
        If Not AplikaciaData.SpolocneAppData.Lanrebex OrElse Not Me.Loaded Then Return
        ' Only warns the user; the batches themselves are not changed here.
        Info.Vystraha("Pri zmene dátumu je nutné upraviť šarže.")
    End Sub

End Class
End Namespace
