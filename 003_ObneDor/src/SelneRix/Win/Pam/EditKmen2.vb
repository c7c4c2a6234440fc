' Backs the employee edit form: it fills the header label and an e-mail lookup limited to the
' person's mail contact numbers, and turns the statutory 50% date fields on or off. After a save
' it reconciles the dated parameter records that hold the health state. Click handlers on the
' health-state editors set ZdravotnyStavChanged, and AfterSave reads that flag to decide whether
' to run. Its dialogs can delete parameter records, commit the edit unit of work and mark the date
' from which levies are recomputed. The mail lookup's edit dialog is locked to the mail number
' type, and the access check always uses one fixed permission.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class EditKmen2
    Inherits ObneDor.Fw.Win._frmEditDetail



    ''' <summary>
    ''' Runs after the base panels are built, so the label and lookup controls already exist when
    ''' they are filled here.
    ''' </summary>
    Public Overrides Sub InitPanels()
        MyBase.InitPanels()

        If EditObject IsNot Nothing Then
            UPanelEditLabel1.Controls(0).Text = CType(EditObject, tPamKmen).CeleMenoBezFunkcie
        End If

        ' Only communication numbers whose type is Mail and whose Osoba is the edited person are
        ' offered, and they are loaded through EditUnitOfWork, the same unit the form edits.
        BLookUpEditXnoMail.Properties.DataSource = New XPCollectionSun(EditUnitOfWork, GetType(tKomunikacneCislo), CriteriaOperator.Parse("[TypCisla.TypID]=? AND Osoba=?", eTypCisla.Mail, CType(EditObject, tPamKmen).Oid))

        ' The statutory date fields follow the ZamestnanecStatutar50perc flag on the person's
        ' current parameter record.
        NastavDatumyStatutara(CType(EditObject, tPamKmen).PamKmenParametre?.ZamestnanecStatutar50perc)
    End Sub

    ''' <summary>
    ''' Enables both the from and to layout items when the flag is True and disables both otherwise,
    ''' so they always change together.
    ''' </summary>
    Private Sub NastavDatumyStatutara(in_JeStatutar As Boolean)
        If in_JeStatutar Then
            lcStatutar50Od.Enabled = True
            lcStatutar50Do.Enabled = True
        Else
            lcStatutar50Od.Enabled = False
            lcStatutar50Do.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Binds a lookup to the detail collection named by lPoleTabulky on EditObject; the case
    ''' branches are empty, so every name ends in the same two assignments.
    ''' </summary>
    Private Sub InitLookUpCol(ByRef bLookUp As bLookUpEditXno, lPoleTabulky As String)
        Select Case lPoleTabulky
            Case "KomunikacnyZoznam"
            Case "Adresy"

            Case Else
        End Select

        bLookUp.ParentObject = EditObject
        bLookUp.DetailMember = lPoleTabulky
    End Sub

    Private Sub EditObject_PoZmeneHodnotyEditObject(sender As FW.Data.XPObjectObneDor, propertyName As String, oldValue As Object, newValue As Object) Handles EditObject.PoZmeneHodnotyEditObject
        Select Case propertyName
            Case Is = "MailOsobny"
                ' When MailOsobny changes, the new value is added to the lookup's collection so it
                ' can be shown as a selectable item.
                If BLookUpEditXnoMail.Properties.DataSource IsNot Nothing Then
                    CType(BLookUpEditXnoMail.Properties.DataSource, DevExpress.Xpo.XPCollection)?.Add(newValue)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Does nothing unless a health-state editor was clicked since the form opened and a From date
    ''' is set.
    ''' </summary>
    Private Sub EditKmen_AfterSave() Handles Me.AfterSave
        If ZdravotnyStavChanged Then
            If DataSpolFun.MaHodnotu(BDateEditZdravStavOd.EditValue) Then
                ' Dates are compared by month, so both entered dates are cut back to the first day
                ' of their month.
                Dim lPrvyDenDatumuOd As New Date(CType(BDateEditZdravStavOd.EditValue, Date).Year, CType(BDateEditZdravStavOd.EditValue, Date).Month, 1)
                ' A Nothing Date is Date.MinValue, so when the ZP date is empty the later
                ' earlier-than-period test is always true for it.
                Dim lPrvyDenPrepocOdvodov As Date = Nothing
                If DataSpolFun.MaHodnotu(BDateEditZdravStavOdZP.EditValue) Then
                    lPrvyDenPrepocOdvodov = New Date(CType(BDateEditZdravStavOdZP.EditValue, Date).Year, CType(BDateEditZdravStavOdZP.EditValue, Date).Month, 1)
                End If
                ' Start of the month after the working period; with period month 5 it is the first
                ' day of month 6 of the application year.
                Dim lprvyDenDalsiehoObdobia As Date = New Date(AplikaciaData.ROT.AppRok.Rok.ToInteger(), AplikaciaData.ROT.Obdobie, 1).AddMonths(1)
                ' Records before that boundary ordered newest first, so lDatumy(0) is the newest
                ' state and lDatumy(1) the one before it.
                Dim lDatumy As List(Of enumZdravotnyStav) = (From a In New XPQuery(Of tPamKmenParametre)(CType(EditObject, XPObjectBase).Session)
                                                             Where a.Rodic.Oid = CType(EditObject, XPObjectBase).Oid AndAlso
                                      a.Od < lprvyDenDalsiehoObdobia
                                                             Order By a.Od Descending
                                                             Select a.ZdravotnyStav).Take(2).ToList 'Vyberame 2 posledne parametre. Prvy by mal byt prave editovany. Druhy je ten predtym.

                Dim Dlg As MsgBoxResult
                ' The first question is asked only when the newest state is good health and an
                ' older record exists; otherwise Dlg keeps its default value, which is not Yes.
                If lDatumy(0) = enumZdravotnyStav.Dobrý_zdravotný_stav AndAlso lDatumy.Count > 1 Then
                    Dlg = MsgBox("Zdravotný stav bol zmenený na 'Dobrý zdravotný stav'." & vbNewLine & "Chcete vymazať predchádzajúce zmeny zdravotného stavu ?" & vbNewLine & "Áno = Vymaže všetky záznamy v parametroch a nastaví 'Dobrý zdravotný stav' od začiatku prac. pomeru, Nie = Doplní do parametrov ďalšiu zmenu zdrav. stavu", vbYesNo, "Záznamy o zmenách zdrav. stavu v parametroch")
                End If
                If Dlg = MsgBoxResult.Yes Then
                    ' Yes removes every record before the boundary whose state is not good health,
                    ' leaving only good-health records.
                    Dim lZmazat As List(Of tPamKmenParametre) = (From a In New XPQuery(Of tPamKmenParametre)(CType(EditObject, XPObjectBase).Session)
                                                                 Where a.Rodic.Oid = CType(EditObject, XPObjectBase).Oid AndAlso
                                      a.Od < lprvyDenDalsiehoObdobia AndAlso
                                      a.ZdravotnyStav <> enumZdravotnyStav.Dobrý_zdravotný_stav
                                                                 Order By a.Od Descending
                                                                 Select a).ToList

                    If lZmazat.Count > 0 Then
                        EditUnitOfWork.Delete(lZmazat)
                        EditUnitOfWork.CommitChanges()
                    End If
                Else
                    ' Records that start in periods after the working one are the ones that would
                    ' carry the old state forward.
                    Dim lZmena As List(Of tPamKmenParametre) = (From a In New XPQuery(Of tPamKmenParametre)(CType(EditObject, XPObjectBase).Session)
                                                                Where a.Rodic.Oid = CType(EditObject, XPObjectBase).Oid AndAlso
                                   a.Od >= lprvyDenDalsiehoObdobia
                                                                Order By a.Od Descending
                                                                Select a).ToList
                    ' The overwrite question appears only when a non-good state follows an earlier
                    ' record and later-period records exist.
                    If lDatumy(0) <> enumZdravotnyStav.Dobrý_zdravotný_stav AndAlso lDatumy.Count > 1 AndAlso lZmena.Count > 0 Then 'Ak je posledny zdravotny stav iny ako "Dobry" a mame aj nejaky predosly, tak potrebujeme, aby sme chceli vymazat historiu, ak bola urobena nejaka zmena
                        Dlg = MsgBox("Zdravotný stav bol zmenený na '" & lDatumy(0).ToString.Replace("_", " ") & "'." & vbNewLine & "Chcete tento zdravotný stav prepísať na všetky nasledujúce obdobia ktoré už boli vytvorené ?" & vbNewLine & "Áno = Prepíše tento zdravotný stav na všetkých nasledujúcich obdobiach, Nie = Prepíše tento zdravotný stav iba na aktuálnom období", vbYesNo, "Zmeny zdrav. stavu v parametroch")
                    End If
                    If Dlg = MsgBoxResult.Yes Then
                        If lZmena.Count > 0 Then
                            ' Deleting the later-period records lets the newly saved state apply
                            ' to those periods as well.
                            EditUnitOfWork.Delete(lZmena)
                            EditUnitOfWork.CommitChanges()
                        End If
                    End If

                    ' Checks whether a recompute-from mark with this exact From date was already
                    ' stored, so the same change is not marked twice.
                    Dim lZmenaPrepocitatOdvodyOd As List(Of Date) = (From a In New XPQuery(Of tPamKmenParametre)(CType(EditObject, XPObjectBase).Session)
                                                                     Where a.Rodic.Oid = CType(EditObject, XPObjectBase).Oid AndAlso
                                                                    a.PrepocitatOdvodyOd = CType(BDateEditZdravStavOd.EditValue, Date)
                                                                     Select a.Od).Take(1).ToList
                    If lZmenaPrepocitatOdvodyOd.Count = 0 Then
                        ' A mark is needed only when the change reaches back before the current
                        ' period start, by either the From date or the ZP date.
                        If lPrvyDenDatumuOd < New Date(AplikaciaData.ROT.AppRok.Rok.ToInteger(), AplikaciaData.ROT.Obdobie, 1) OrElse lPrvyDenPrepocOdvodov < New Date(AplikaciaData.ROT.AppRok.Rok.ToInteger(), AplikaciaData.ROT.Obdobie, 1) Then
                            If lDatumy.Count > 1 Then
                                ' States fall into two groups, no levy (good health, protective
                                ' regime) and levy grades 1 to 3; only a move across groups sets
                                ' the mark, so good to grade 2 marks it but grade 1 to grade 3
                                ' does not.
                                Select Case lDatumy(1)
                                    Case enumZdravotnyStav.Dobrý_zdravotný_stav, enumZdravotnyStav.Cerpanie_ochranneho_rezimu
                                        If lDatumy(0) <> enumZdravotnyStav.Dobrý_zdravotný_stav AndAlso lDatumy(0) <> enumZdravotnyStav.Cerpanie_ochranneho_rezimu Then
                                            NastavPrepocitatOdvody()
                                        End If
                                    Case enumZdravotnyStav.Odvod_1_stupen, enumZdravotnyStav.Odvod_2_stupen, enumZdravotnyStav.Odvod_3_stupen
                                        If lDatumy(0) <> enumZdravotnyStav.Odvod_1_stupen AndAlso lDatumy(0) <> enumZdravotnyStav.Odvod_2_stupen AndAlso lDatumy(0) <> enumZdravotnyStav.Odvod_3_stupen Then
                                            NastavPrepocitatOdvody()
                                        End If
                                End Select
                            End If
                        End If
                    End If

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Stores the From date as the recompute start on the current parameter record and commits the
    ''' object's own session at once.
    ''' </summary>
    Private Sub NastavPrepocitatOdvody()
        CType(EditObject, tPamKmen).PamKmenParametre.PrepocitatOdvodyOd = BDateEditZdravStavOd.EditValue
        CType(EditObject.Session, UnitOfWorkSelneRix).CommitChanges()
    End Sub

    ''' <summary>
    ''' Runs on a click of either editor; an empty ZP date is filled with the From date so both
    ''' start equal.
    ''' </summary>
    Private Sub BEnumGridLookUpEditZdravotnyStav_EditValueChanged(sender As Object, e As EventArgs) Handles BEnumGridLookUpEditZdravotnyStav.Click, BDateEditZdravStavOd.Click
        ZdravotnyStavChanged = True
        If Not DataSpolFun.MaHodnotu(BDateEditZdravStavOdZP.EditValue) Then
            BDateEditZdravStavOdZP.EditValue = BDateEditZdravStavOd.EditValue
        End If
    End Sub
    ''' <summary>
    ''' An empty From date is first turned into Date.MinValue so CDate cannot fail, and then
    ''' replaced by the birth date.
    ''' </summary>
    Private Sub BDateEditDatumNarodenia_LostFocus(sender As Object, e As EventArgs) Handles BDateEditDatumNarodenia.LostFocus
        If IsDBNull(BDateEditZdravStavOd.EditValue) Then BDateEditZdravStavOd.EditValue = Date.MinValue
        If CDate(BDateEditZdravStavOd.EditValue) = Date.MinValue Then
            BDateEditZdravStavOd.EditValue = BDateEditDatumNarodenia.EditValue
            BDateEditZdravStavOd.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' The requested permission name is ignored; every check is made against PristupAgendaPAM.
    ''' </summary>
    Public Overrides Function KontrolujOpravnenie(lAkeOpravnenie As String) As Boolean
        Return MyBase.KontrolujOpravnenie("PristupAgendaPAM")
    End Function

    ''' <summary>
    ''' A new entry gets the Mail number type preset, and the type lookup is disabled for new and
    ''' existing entries, so this lookup only handles mail numbers.
    ''' </summary>
    Private Sub BLookUpEditXnoMail_BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Handles BLookUpEditXnoMail.BeforeEditFormShowDialog
        If EditForm.EditMod = EditMod.Nove Then
            CType(EditForm, EditCislo).BLookUpTypCisla.EditValue = EditUnitOfWork.FindObject(GetType(tTypCisla), CriteriaOperator.Parse("TypID=?", eTypCisla.Mail))
        End If
        CType(EditForm, EditCislo).BLookUpTypCisla.Enabled = False
    End Sub
    ''' <summary>
    ''' Layout upgrades are handed to the base reset routine.
    ''' </summary>
    Private Sub BLayoutControl2_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl2.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
