Imports ObneDor.EcoSun.Win
Imports ObneDor.SelneRix
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Namespace Global.ObneDor.SelneRix.Win
Public Class parVtzPrehliadkyV3
    Inherits _parSelneRix

    Public Sub New(ByVal lParamParSelneRix As ParamParSelneRix)
        MyBase.New(lParamParSelneRix)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' The panel never blocks saving.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parVtzPrehliadky_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Calendar display and reminders are stored per user. Notification settings below are
        ' stored globally.
        chkPrehliadkyVKalendari.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzPrehliadkyVKalendari.PropertyName, True))
        chkPripomienkyPrehliadok.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzPrehliadkyPripomienky.PropertyName, True))
        BCalcEditPripomienkaPocetDniPred.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzPrehliadkyPripPocDniPred.PropertyName, True))
        chkPrehliadkaNova.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzPrehliadkyNotifikacia.PropertyName, True))
        BCalcEditNotifikaciaPocetDniPred.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzPrehliadkyNotifPocDniPred.PropertyName, True))
        ' This binds by a literal property name, so renaming the property is not caught at compile
        ' time.
        BSpinEditOpakovatKazdychXdni.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "VtzPrehliadkyNotifOpakovanie", True))
        txtNotifikacieDalsieAdresy.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzPrehliadkyNotifikaciaDalsieAdresy.PropertyName, True))

        SetParams(BEnumGridLookUpEditUdaj1, NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzNazovPrehliadky1.PropertyName, GetType(enumUdajePrehliadky))
        SetParams(BEnumGridLookUpEditUdaj2, NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzNazovPrehliadky2.PropertyName, GetType(enumUdajePrehliadky))
        SetParams(BEnumGridLookUpEditUdaj3, NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzNazovPrehliadky3.PropertyName, GetType(enumUdajePrehliadky))
        SetParams(BEnumGridLookUpEditUdaj4, NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzNazovPrehliadky4.PropertyName, GetType(enumUdajePrehliadky))
        SetParams(BEnumGridLookUpEditUdaj5, NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzNazovPrehliadky5.PropertyName, GetType(enumUdajePrehliadky))
        SetParams(BEnumGridLookUpEditUdaj6, NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzNazovPrehliadky6.PropertyName, GetType(enumUdajePrehliadky))
        BTextEditOddelovacUdajov.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzOddelovacUdajov.PropertyName, True))

        BindSablonyWebProtokolov(BCheckedComboBoxEditSuboryDraha, tNastaveniaEcoSunGlobal.Fields.SablonyWebProtokolovDraha)
        BindSablonyWebProtokolov(BCheckedComboBoxEditSuboryElektrickeZariadenia, tNastaveniaEcoSunGlobal.Fields.SablonyWebProtokolovElektrickeZariadenia)
        BindSablonyWebProtokolov(BCheckedComboBoxEditSuboryPHP, tNastaveniaEcoSunGlobal.Fields.SablonyWebProtokolovPHP)
        BindSablonyWebProtokolov(BCheckedComboBoxEditSuboryPlynoveZariadenia, tNastaveniaEcoSunGlobal.Fields.SablonyWebProtokolovPlynoveZariadenia)
        BindSablonyWebProtokolov(BCheckedComboBoxEditSuboryTlakoveZariadenia, tNastaveniaEcoSunGlobal.Fields.SablonyWebProtokolovTlakoveZariadenia)
        BindSablonyWebProtokolov(BCheckedComboBoxEditSuboryZdvihacieZariadenia, tNastaveniaEcoSunGlobal.Fields.SablonyWebProtokolovZdvihacieZariadenia)
        BindSablonyWebProtokolov(BCheckedComboBoxEditSuboryPoziarneUzavery, tNastaveniaEcoSunGlobal.Fields.SablonyWebProtokolovPoziarneUzavery)
        BindSablonyWebProtokolov(BCheckedComboBoxEditSuboryHydrantoveSystemy, tNastaveniaEcoSunGlobal.Fields.SablonyWebProtokolovHydrantoveSystemy)
        BindSablonyWebProtokolov(BCheckedComboBoxEditSuboryNezaradeneZariadenia, tNastaveniaEcoSunGlobal.Fields.SablonyWebProtokolovNezaradeneZariadenia)

        ' The repeat interval accepts any non-negative integer.
        BSpinEditOpakovatKazdychXdni.Properties.MinValue = 0
        BSpinEditOpakovatKazdychXdni.Properties.MaxValue = Integer.MaxValue

        OznacGlobalnePrvky(BLayoutControl1)

    End Sub

    Private Sub BindSablonyWebProtokolov(control As bCheckedComboBoxEditSubory, field As DevExpress.Data.Filtering.OperandProperty)
        ' The template folder must be set before binding so the list offers files from it.
        control.Adresar = parentParamForm.AplikaciaData.Cesty.UsersDir("Protokoly", True, "", "", False)
        ObneDor.Fw.Win.SpolFun.BindCheckedComboBox(control, Nothing, Nothing, Nothing, field.PropertyName, NastaveniaGlobal)
        Dim s As String = TryCast(NastaveniaGlobal.GetMemberValue(field.PropertyName), String)
        ' Splits on ';', the same separator the combo boxes use, and trims each name. With no
        ' stored value, nothing is pre-checked.
        control.DefaultneZakliknute = If(s Is Nothing, Nothing, s.Split(";"c).Select(Function(x) x.Trim).ToList)
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        'Pripomienkovat vsetky prehliadky

        Dim uow As New UnitOfWorkSelneRix(parentParamForm.AplikaciaData)
        ' The count comes from the editor as currently shown, not from the stored setting.
        Dim pocDniPripomienky As Integer = BCalcEditPripomienkaPocetDniPred.EditValue

        'Nacitanie some pre progres bar
        Dim nazovZariadenia As String = String.Empty
        Dim progresbar_pocetSpravovanychVyjazdov As Integer
        Dim progresbar_vyjazd_Aktualny As Integer = 0
        ' Only technical-equipment inspections that are not blank, not completed and not yet
        ' reminders. Null columns are listed explicitly so rows with no value still match.
        Dim prehliadky = New ObneDor.Fw.Data.XPCollectionSun(Of tPrehliadka)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("Vtz = 1 And (Zadanie IS NULL Or Zadanie <> 'Prázdna prehliadka') And (Dokoncene IS NULL Or Dokoncene <> 1) And (JePripomienka IS NULL Or JePripomienka <> 1)"), New DevExpress.Xpo.SortProperty(-1) {})
        progresbar_pocetSpravovanychVyjazdov = prehliadky.Count
        uow.AplikaciaData.odkazAplikaciaWin.SplashInit(progresbar_pocetSpravovanychVyjazdov, My.Resources.NastaveniaparUtzPrehliadkyPrebiehaNastaveniePripomienkovaniaNaVsetkyNedokoncenePrehliadky, My.Resources.NastaveniaparUtzPrehliadkyPripomienkovaniePrehliadok, String.Empty)

        For Each prehliadka In prehliadky

            ' The counter is incremented first, so the splash shows "1 of N" for the first item.
            progresbar_vyjazd_Aktualny += 1
            ' An inspection without a device, or with an unnamed one, shows an empty name in the
            ' progress text.
            If prehliadka.Zariadenie IsNot Nothing AndAlso Not String.IsNullOrEmpty(prehliadka.Zariadenie.Nazov) Then
                nazovZariadenia = prehliadka.Zariadenie.Nazov
            Else
                nazovZariadenia = String.Empty
            End If
            uow.AplikaciaData.odkazAplikaciaWin.SplashUpdate(String.Format(My.Resources.NastaveniaparUtzPrehliadkyPrehliadkaKZariadeniu01Z2, nazovZariadenia, progresbar_vyjazd_Aktualny, progresbar_pocetSpravovanychVyjazdov), String.Empty, progresbar_vyjazd_Aktualny)

            prehliadka.JePripomienka = True
            ' Zero or a negative day count marks the reminder but keeps any existing
            ' PripomienkaTermin. For example, 14 days sets it to Termin minus 14 days.
            If pocDniPripomienky > 0 Then
                prehliadka.PripomienkaTermin = prehliadka.Termin.AddDays(pocDniPripomienky * -1)
            End If

            ' Each inspection is committed on its own. If the loop stops partway, the ones already
            ' processed stay saved.
            prehliadka.SaveAndCommit()
        Next
        uow.AplikaciaData.odkazAplikaciaWin.SplashClose()
    End Sub

    Private Sub BSimpleButtonPrepisatNazvy_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrepisatNazvy.Click
        'Prepisat nazvy vsetkych prehliadok

        Dim uow As New UnitOfWorkSelneRix(parentParamForm.AplikaciaData)
        Dim pocDniPripomienky As Integer = BCalcEditPripomienkaPocetDniPred.EditValue

        'Nacitanie some pre progres bar
        Dim nazovZariadenia As String = String.Empty
        Dim progresbar_pocetSpravovanychVyjazdov As Integer
        Dim progresbar_vyjazd_Aktualny As Integer = 0
        Dim prehliadky = New ObneDor.Fw.Data.XPCollectionSun(Of tPrehliadka)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("Vtz = 1 And Zadanie <> 'Prázdna prehliadka'"), New DevExpress.Xpo.SortProperty(-1) {})
        progresbar_pocetSpravovanychVyjazdov = prehliadky.Count
        uow.AplikaciaData.odkazAplikaciaWin.SplashInit(progresbar_pocetSpravovanychVyjazdov, My.Resources.NastaveniaparUtzPrehliadkyPrebiehaPrepisanieNazvovVsetkychPrehliadok, My.Resources.NastaveniaparUtzPrehliadkyNazvyPrehliadok, String.Empty)

        For Each prehliadka In prehliadky

            progresbar_vyjazd_Aktualny += 1
            If prehliadka.Zariadenie IsNot Nothing AndAlso Not String.IsNullOrEmpty(prehliadka.Zariadenie.Nazov) Then
                nazovZariadenia = prehliadka.Zariadenie.Nazov
            Else
                nazovZariadenia = String.Empty
            End If
            uow.AplikaciaData.odkazAplikaciaWin.SplashUpdate(String.Format(My.Resources.NastaveniaparUtzPrehliadkyPrehliadkaKZariadeniu01Z2, nazovZariadenia, progresbar_vyjazd_Aktualny, progresbar_pocetSpravovanychVyjazdov), String.Empty, progresbar_vyjazd_Aktualny)

            Dim title As String = Me.GetTitle(uow.AplikaciaData, prehliadka)

            prehliadka.Zadanie = title

            ' Only inspections already marked as reminders get their reminder text renamed too.
            If prehliadka.JePripomienka Then
                prehliadka.Pripomienka = title
            End If

            prehliadka.SaveAndCommit()
        Next
        uow.AplikaciaData.odkazAplikaciaWin.SplashClose()
    End Sub

    ''' <summary>
    ''' Builds a title from up to six configured parts, in slot order 1 to 6, joined by the global
    ''' separator.
    ''' </summary>
    Private Function GetTitle(lAplikaciaData As AplikaciaData, EditObjectPrehliadka As tPrehliadka) As String
        Dim Zariadenie As tZariadenie = Nothing
        If EditObjectPrehliadka.Zariadenie IsNot Nothing Then Zariadenie = EditObjectPrehliadka.Zariadenie

        Dim nazov As String = String.Empty
        For i As Integer = 1 To 6
            ' Settings are read by the name "VtzNazovPrehliadky" plus 1..6, so those property
            ' names must keep this pattern. They come from the application's settings object, not
            ' from the panel's bound controls.
            Dim NazovPrehliadky As Object = CType(lAplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.GetMemberValue("VtzNazovPrehliadky" & i.ToString)
            If DataSpolFun.MaHodnotu(NazovPrehliadky) Then
                Dim enumUdaja As enumUdajePrehliadky = CType(NazovPrehliadky, enumUdajePrehliadky)
                Select Case enumUdaja
                    Case enumUdajePrehliadky.Prehliadka
                        nazov &= "Prehliadka"
                    Case enumUdajePrehliadky.Druh_VTZ
                        If Zariadenie IsNot Nothing Then nazov &= Zariadenie.DruhVtz.ToString
                    Case enumUdajePrehliadky.Druh_prehliadky
                        ' When the inspection has a definition, the definition's kind wins, even
                        ' if its kind is null. The inspection's own kind is used only without a
                        ' definition.
                        If EditObjectPrehliadka.DefiniciaPrehliadky IsNot Nothing Then
                            If EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.DruhPrehliadky IsNot Nothing Then nazov &= EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.DruhPrehliadky.Nazov
                        Else
                            If EditObjectPrehliadka.DruhPrehliadky IsNot Nothing Then nazov &= EditObjectPrehliadka.DruhPrehliadky.Nazov
                        End If
                    Case enumUdajePrehliadky.Vykonávateľ_prehliadky
                        ' Same precedence as the kind: the definition's performer, else the
                        ' inspection's own.
                        If EditObjectPrehliadka.DefiniciaPrehliadky IsNot Nothing Then
                            If EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.VykonavatelPrehliadky IsNot Nothing Then nazov &= EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.VykonavatelPrehliadky.Vykonavatel
                        Else
                            If EditObjectPrehliadka.VykonavatelPrehliadky IsNot Nothing Then nazov &= EditObjectPrehliadka.VykonavatelPrehliadky.Vykonavatel
                        End If
                    Case enumUdajePrehliadky.Evidenčné_číslo_zariadenia
                        If Zariadenie IsNot Nothing Then nazov &= Zariadenie.EvidencneCislo
                    Case enumUdajePrehliadky.Názov_zariadenia
                        If Zariadenie IsNot Nothing Then nazov &= Zariadenie.Nazov
                    Case enumUdajePrehliadky.Organizácia
                        If Zariadenie IsNot Nothing AndAlso Zariadenie.Organizacia IsNot Nothing Then nazov &= Zariadenie.Organizacia.Nazov
                End Select
                ' The separator follows every slot that is set and not PrazdnyUdaj, except slot 6.
                ' It is added even when the slot itself added nothing, for example a null device.
                ' With slot 1 = NazovPrehliadky, slot 2 = EvidencneCislo, slot 6 = NazovZariadenia
                ' and separator " / ", the result is "Prehliadka / 123 / Kotol". With slot 6
                ' unset, it ends in " / ".
                If enumUdaja <> enumUdajePrehliadky.Nič AndAlso i <> 6 Then nazov &= CType(lAplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.VtzOddelovacUdajov
            End If
        Next
        Return nazov

    End Function

End Class
End Namespace
