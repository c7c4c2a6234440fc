Imports ObneDor.EcoSun.Data

Public Class parVtzPrehliadky
    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

#Region "Validator"
    ''' <summary>
    ''' No checks are made, so any values entered are accepted.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function
#End Region

#Region "Load"
    Private Sub parVtzPrehliadky_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        chkPrehliadkyVKalendari.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzPrehliadkyVKalendari.PropertyName, True))
        chkPripomienkyPrehliadok.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzPrehliadkyPripomienky.PropertyName, True))
        BCalcEditPripomienkaPocetDniPred.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, tNastaveniaEcoSunUzivatel.Fields.VtzPrehliadkyPripPocDniPred.PropertyName, True))

        chkPrehliadkaNova.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzPrehliadkyNotifikacia.PropertyName, True))
        BCalcEditNotifikaciaPocetDniPred.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzPrehliadkyNotifPocDniPred.PropertyName, True))
        ' This binding uses a literal property name, so a rename of the field is not caught at
        ' compile time.
        BSpinEditOpakovatKazdychXdni.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "VtzPrehliadkyNotifOpakovanie", True))
        txtNotifikacieDalsieAdresy.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzPrehliadkyNotifikaciaDalsieAdresy.PropertyName, True))

        ' Each combo is bound to the slot of the same number. GetTitle reads the slots in order 1
        ' to 6, which sets the order of parts in the title.
        SetParams(Me.BEnumGridLookUpEditUdaj1, Me.NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzNazovPrehliadky1.PropertyName, GetType(enumUdajePrehliadky))
        SetParams(Me.BEnumGridLookUpEditUdaj2, Me.NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzNazovPrehliadky2.PropertyName, GetType(enumUdajePrehliadky))
        SetParams(Me.BEnumGridLookUpEditUdaj3, Me.NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzNazovPrehliadky3.PropertyName, GetType(enumUdajePrehliadky))
        SetParams(Me.BEnumGridLookUpEditUdaj4, Me.NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzNazovPrehliadky4.PropertyName, GetType(enumUdajePrehliadky))
        SetParams(Me.BEnumGridLookUpEditUdaj5, Me.NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzNazovPrehliadky5.PropertyName, GetType(enumUdajePrehliadky))
        SetParams(Me.BEnumGridLookUpEditUdaj6, Me.NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzNazovPrehliadky6.PropertyName, GetType(enumUdajePrehliadky))

        BTextEditOddelovacUdajov.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VtzOddelovacUdajov.PropertyName, True))

        ' The repeat interval cannot be negative.
        BSpinEditOpakovatKazdychXdni.Properties.MinValue = 0
        BSpinEditOpakovatKazdychXdni.Properties.MaxValue = Integer.MaxValue

        OznacGlobalnePrvky(Me.BLayoutControl1)
    End Sub
#End Region

#Region "Udalosti tlacidiel"

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Dim UnitOfWorkEcoSun As New Data.UnitOfWorkEcoSun(parentParamForm.AplikaciaData)
        ' CType rounds the two-decimal editor value to a whole number of days. An empty value
        ' (Nothing) gives 0.
        Dim minus As Integer = CType(BCalcEditPripomienkaPocetDniPred.EditValue, Integer)
        Dim pocetSpracovanych As Integer
        Dim nazovZariadenia As String = String.Empty
        Dim pocitadlo As Integer = 0

        'vrati sa XPBaseCollection
        Dim vtzPrehliadky As New Fw.Data.XPCollectionSun(Of tPrehliadka)(UnitOfWorkEcoSun,
                                                                         DevExpress.Data.Filtering.CriteriaOperator.Parse("Vtz = 1 And (Zadanie IS NULL Or Zadanie <> 'Prázdna prehliadka') And (Dokoncene IS NULL Or Dokoncene <> 1) And (JePripomienka IS NULL Or JePripomienka <> 1)"))
        ' The filter takes only Vtz inspections that are not finished, not yet reminded and not
        ' titled 'Prázdna prehliadka'. The IS NULL branches keep rows where those columns are
        ' null.
        pocetSpracovanych = vtzPrehliadky.Count

        UnitOfWorkEcoSun.AplikaciaData.odkazAplikaciaWin.SplashInit(pocetSpracovanych, My.Resources.NastaveniaparUtzPrehliadkyPrebiehaNastaveniePripomienkovaniaNaVsetkyNedokoncenePrehliadky,
                                                                     My.Resources.NastaveniaparUtzPrehliadkyPripomienkovaniePrehliadok, String.Empty)

        For Each vtzPrehliadka In vtzPrehliadky
            pocitadlo += 1
            ' With no device or no device name, the progress text shows an empty name instead of
            ' failing.
            If vtzPrehliadka.Zariadenie IsNot Nothing AndAlso Not String.IsNullOrEmpty(vtzPrehliadka.Zariadenie.Nazov) Then
                nazovZariadenia = vtzPrehliadka.Zariadenie.Nazov
            Else
                nazovZariadenia = String.Empty
            End If
            UnitOfWorkEcoSun.AplikaciaData.odkazAplikaciaWin.SplashUpdate(String.Format(My.Resources.NastaveniaparUtzPrehliadkyPrehliadkaKZariadeniu01Z2, nazovZariadenia, pocitadlo, pocetSpracovanych), String.Empty, pocitadlo)

            ' Every matched inspection is marked as reminded, whatever the day count is.
            vtzPrehliadka.JePripomienka = True
            ' With 0 or less, PripomienkaTermin keeps its current value. Example: Termin on the
            ' 20th with minus = 7 gives the 13th.
            If minus > 0 Then
                vtzPrehliadka.PripomienkaTermin = vtzPrehliadka.Termin.AddDays(minus * -1)
            End If
            vtzPrehliadka.SaveAndCommit()
        Next

        UnitOfWorkEcoSun.AplikaciaData.odkazAplikaciaWin.SplashClose()
    End Sub


    Private Sub BSimpleButtonPrepisatNazvy_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrepisatNazvy.Click
        Dim UnitOfWorkEcoSun As New Data.UnitOfWorkEcoSun(parentParamForm.AplikaciaData)
        Dim minus As Integer = CType(BCalcEditPripomienkaPocetDniPred.EditValue, Integer)
        Dim pocetSpracovanych As Integer
        Dim nazovZariadenia As String = String.Empty
        Dim pocitadlo As Integer = 0

        'vrati sa XPBaseCollection
        Dim vtzPrehliadky As New Fw.Data.XPCollectionSun(Of tPrehliadka)(UnitOfWorkEcoSun,
                                                                         DevExpress.Data.Filtering.CriteriaOperator.Parse("Vtz = 1 And Zadanie <> 'Prázdna prehliadka'"))
        pocetSpracovanych = vtzPrehliadky.Count
        UnitOfWorkEcoSun.AplikaciaData.odkazAplikaciaWin.SplashInit(pocetSpracovanych, My.Resources.NastaveniaparUtzPrehliadkyPrebiehaPrepisanieNazvovVsetkychPrehliadok,
                                                                     My.Resources.NastaveniaparUtzPrehliadkyNazvyPrehliadok, String.Empty)

        Dim nazov As String
        For Each vtzPrehliadka In vtzPrehliadky
            pocitadlo += 1
            If vtzPrehliadka.Zariadenie IsNot Nothing AndAlso Not String.IsNullOrEmpty(vtzPrehliadka.Zariadenie.Nazov) Then
                nazovZariadenia = vtzPrehliadka.Zariadenie.Nazov
            Else
                nazovZariadenia = String.Empty
            End If
            UnitOfWorkEcoSun.AplikaciaData.odkazAplikaciaWin.SplashUpdate(String.Format(My.Resources.NastaveniaparUtzPrehliadkyPrehliadkaKZariadeniu01Z2, nazovZariadenia, pocitadlo, pocetSpracovanych), String.Empty, pocitadlo)

            ' The title comes from the stored global settings, not from the editors on this panel.
            nazov = Me.GetTitle(UnitOfWorkEcoSun.AplikaciaData, vtzPrehliadka)

            vtzPrehliadka.Zadanie = nazov
            ' The reminder text is rewritten only where a reminder exists, so it stays equal to
            ' the title.
            If vtzPrehliadka.JePripomienka Then
                vtzPrehliadka.Pripomienka = nazov
            End If
            vtzPrehliadka.SaveAndCommit()
        Next

        UnitOfWorkEcoSun.AplikaciaData.odkazAplikaciaWin.SplashClose()
    End Sub

    ''' <summary>
    ''' Builds an inspection title from the six global slots and the global separator. Example: slot
    ''' 1 = Nazov, slot 2 = EvidencneCislo, slot 6 = Nazov_Zariadenia, slots 3 to 5 empty, separator
    ''' " / " gives the ParVtzPrehliadkyPrehliadka text, " / ", the registration number, " / ", then
    ''' the device name.
    ''' </summary>
    Private Function GetTitle(lAplikaciaData As Fw.Data.AplikaciaData, EditObjectPrehliadka As tPrehliadka) As String
        Dim EditObjectZariadenie As tZariadenie = Nothing
        If EditObjectPrehliadka.Zariadenie IsNot Nothing Then
            EditObjectZariadenie = EditObjectPrehliadka.Zariadenie
        End If
        Dim nazov As String = String.Empty
        Dim i As Integer = 1
        ' i runs 1 to 6, one pass per title slot, in slot order.
        Do While i < 7
            ' Slots are read by building the names VtzNazovPrehliadky1 to VtzNazovPrehliadky6, so
            ' renaming those global fields breaks this lookup without a compile error.
            Dim udaj = CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.GetMemberValue("VtzNazovPrehliadky" & i.ToString)
            ' Slots that MaHodnotu rejects add neither text nor a separator.
            If Fw.Data.DataSpolFun.MaHodnotu(udaj) Then
                Select Case CType(udaj, enumUdajePrehliadky)
                    Case enumUdajePrehliadky.Prehliadka
                        nazov = nazov & My.Resources.ParVtzPrehliadkyPrehliadka
                    Case enumUdajePrehliadky.Druh_VTZ
                        If EditObjectZariadenie IsNot Nothing Then nazov = nazov & EditObjectZariadenie.DruhVtz.ToString
                    Case enumUdajePrehliadky.Druh_prehliadky
                        ' When a definition is linked, its type is used instead of the
                        ' inspection's own DruhPrehliadky. Definicia is read without a null check.
                        If EditObjectPrehliadka.DefiniciaPrehliadky IsNot Nothing Then
                            If EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.DruhPrehliadky IsNot Nothing Then
                                nazov = nazov & EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.DruhPrehliadky.Nazov
                            End If
                        Else
                            If EditObjectPrehliadka.DruhPrehliadky IsNot Nothing Then
                                nazov = nazov & EditObjectPrehliadka.DruhPrehliadky.Nazov
                            End If
                        End If
                    Case enumUdajePrehliadky.Vykonávateľ_prehliadky
                        ' Same precedence as the type: the definition's performer wins over the
                        ' inspection's own.
                        If EditObjectPrehliadka.DefiniciaPrehliadky IsNot Nothing Then
                            If EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.VykonavatelPrehliadky IsNot Nothing Then
                                nazov = nazov & EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.VykonavatelPrehliadky.Vykonavatel
                            End If
                        Else
                            If EditObjectPrehliadka.VykonavatelPrehliadky IsNot Nothing Then
                                nazov = nazov & EditObjectPrehliadka.VykonavatelPrehliadky.Vykonavatel
                            End If
                        End If
                    Case enumUdajePrehliadky.Evidenčné_číslo_zariadenia
                        If EditObjectZariadenie IsNot Nothing Then nazov = nazov & EditObjectZariadenie.EvidencneCislo
                    Case enumUdajePrehliadky.Názov_zariadenia
                        If EditObjectZariadenie IsNot Nothing Then nazov = nazov & EditObjectZariadenie.Nazov
                    Case enumUdajePrehliadky.Organizácia
                        If EditObjectZariadenie IsNot Nothing Then
                            If EditObjectZariadenie.Organizacia IsNot Nothing Then nazov = nazov & EditObjectZariadenie.Organizacia.Nazov
                        End If
                End Select
                ' The separator follows every slot that passed the check above except slot 6, and
                ' even when that slot's case added no text (for example, no device). A slot whose
                ' value is 0 gets no separator.
                If Not udaj = 0 And Not i = 6 Then nazov = nazov & CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VtzOddelovacUdajov
            End If
            i += 1
        Loop
        Return nazov
    End Function

#End Region

End Class
