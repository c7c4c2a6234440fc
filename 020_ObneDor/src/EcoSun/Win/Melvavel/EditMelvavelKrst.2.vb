' Edit form for a tMelvavelKrst record, bound to the record, its Osoba, Otec, Matka and up to
' three KrstnyRodic entries. The parameter constructor runs InitProperties, which prepares a new
' record, binds the editors and lookups, and wires the info panels. All panels share one
' uPanelInfoParametre, built from the edit unit of work and the record Oid, which also supplies
' most lookup collections. Buttons and the KrstnyRodic lookups call the record's Zapis methods to
' copy a person's or address's data into the record's Info properties.
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Melvavel
Partial Public Class EditMelvavelKrst
    Inherits Fw.Win._frmEditDetail

    Private WithEvents RepositoryItemComboBoxVyber As DevExpress.XtraEditors.Repository.RepositoryItemComboBox

    ''' <summary>
    ''' Runs InitializeComponent only, without InitProperties, so no record is prepared and no
    ''' editor is bound.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' InitProperties reads EditMod, EditObject and ParentObject and binds controls by name, so it
    ''' must run after the base constructor has received EDP and after InitializeComponent has
    ''' created the controls.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        Me.InitProperties()
    End Sub

    ''' <summary>
    ''' This property relies on EditObject being a tMelvavelKrst. Any other type fails the implicit
    ''' conversion at run time.
    ''' </summary>
    Public ReadOnly Property EditObjectMelvavelKrst As tMelvavelKrst
        Get
            Return Me.EditObject
        End Get
    End Property


    ''' <summary>
    ''' Builds all data bindings for the form; called only from the parameter constructor.
    ''' </summary>
    Private Sub InitProperties()
        ' In the designer there is no edit object or unit of work, so nothing below may run.
        If Systemove.IsDesignMode Then Return

        ' Osoba is taken from ParentObject before ZapisPriNovom runs, so that call sees the person
        ' already assigned; existing records skip both steps.
        If Me.EditMod = EditMod.New Then

            EditObjectMelvavelKrst.Osoba = Me.ParentObject
            EditObjectMelvavelKrst.ZapisPriNovom()

        End If

        Me.BindXpoRtfPanel(RtFpanelPoznamka, tMelvavelOsoba.Fields.Poznamka.PropertyName)

        Me.BindXpoTextEdit(BTextEditIDCislo, tMelvavelKrst.Fields.EvidencneCislo.PropertyName)

        ' Filled once as a short date string instead of bound, so later changes to the person's
        ' date are not reflected; it requires Osoba to be set, which the new-record branch above
        ' does from ParentObject.
        Me.BTextEditDatumNarodenia.EditValue = EditObjectMelvavelKrst.Osoba.DatumNarodenia.ToShortDateString
        Me.BindXpoDateEdit(BDateEditDatumKrstu, tMelvavelKrst.Fields.DatumKrstu.PropertyName)
        Me.BindXpoTextEdit(BTextEditRok, tMelvavelKrst.Fields.Rok.PropertyName)
        Me.BindXpoTextEdit(BTextEditChramKrstu, tMelvavelKrst.Fields.ChramKazualie.PropertyName)
        Me.BindXpoTextEdit(BTextEditPoznamka2, tMelvavelKrst.Fields.Poznamka2.PropertyName)
        ' Dotted paths bind through related objects, here Osoba, then MiestoNarodenia, then
        ' NazovObce.
        Me.BindXpoTextEdit(BTextEditMiestoNarodenia, tMelvavelKrst.Fields.Osoba.Dot(tOsoba.Fields.MiestoNarodenia.Dot(tObce.Fields.NazovObce)).PropertyName)
        Me.BindXpoTextEdit(BTextEditEvidCisloOs, tMelvavelKrst.Fields.Osoba.Dot(tMelvavelOsoba.Fields.EVidCislo).PropertyName)


        ' Created before any Nabinduj or lookup call below, because those read its collections
        ' (lServerCollectionObce, lXPCollectionSunCirkZbor, lServerCollectionZapisal, VolneOsoby).
        luPanelInfoParametre = New uPanelInfoParametre(EditUnitOfWork, EditObjectMelvavelKrst.Oid)

        Me.BindXpoTextEdit(BTextEditKrsteny, tMelvavelKrst.Fields.Osoba.CeleMeno().PropertyName)
        ' Each prefix ends with a dot, so the panel's own field names follow it; for the address
        ' panels the prefix goes one level deeper, for example OsobaInfo, then AdrseaTrvalPobytu,
        ' then the address field.
        UPnaleInfoKrsteny.Nabinduj(Me, tMelvavelKrst.Fields.OsobaInfo.PropertyName & ".", luPanelInfoParametre)
        UPnaleInfoAdresaKrstenyTrvala.Nabinduj(Me, tMelvavelKrst.Fields.OsobaInfo.PropertyName & "." & tMelvavelOsoba.Fields.AdrseaTrvalPobytu.PropertyName & ".", luPanelInfoParametre)
        UPnaleInfoAdresaKrstenyPrechod.Nabinduj(Me, tMelvavelKrst.Fields.OsobaInfo.PropertyName & "." & tMelvavelOsoba.Fields.AdrseaPrechPobytu.PropertyName & ".", luPanelInfoParametre)
        ' An empty prefix binds this panel directly to the record's own properties rather than to
        ' an Info object.
        UPanelInfoPlan1.Nabinduj(Me, "", luPanelInfoParametre)

        Me.BindXpoTextEdit(BTextEditOtec, tMelvavelKrst.Fields.Otec.CeleMeno().PropertyName)
        ' Otec and Matka panels pass True with their enumTypOsoby value, while the KrstnyRodic
        ' panels below pass False with KrsnyRodic.
        UPnaleInfoOtec.Nabinduj(Me, tMelvavelKrst.Fields.OtecInfo.PropertyName & ".", luPanelInfoParametre, True, enumTypOsoby.Otec)
        UPnaleInfoAdresaOtecTrvala.Nabinduj(Me, tMelvavelKrst.Fields.OtecInfo.PropertyName & "." & tMelvavelOsoba.Fields.AdrseaTrvalPobytu.PropertyName & ".", luPanelInfoParametre)
        UPanelInfoArchiv1.Nabinduj(Me, "", luPanelInfoParametre)

        Me.BindXpoTextEdit(BTextEditMatka, tMelvavelKrst.Fields.Matka.CeleMeno().PropertyName)
        UPnaleInfoMatka.Nabinduj(Me, tMelvavelKrst.Fields.MatkaInfo.PropertyName & ".", luPanelInfoParametre, True, enumTypOsoby.Matka)
        UPnaleInfoAdresaMatkaTrvala.Nabinduj(Me, tMelvavelKrst.Fields.MatkaInfo.PropertyName & "." & tMelvavelOsoba.Fields.AdrseaTrvalPobytu.PropertyName & ".", luPanelInfoParametre)

        Me.BindXpoTextEdit(BTextEditCeleMelvavelMeno, tMelvavelKrst.Fields.Osoba.CeleMeno().PropertyName)


        Me.BindXpoDateEdit(BDateEditDatumzapisu, tMelvavelKrst.Fields.DatumZapisu.PropertyName)

        Me.BindImageComboBoxEditEnum(Me.BEnumGridLookUpManzelNemanz, GetType(EnumNarodeny), tMelvavelKrst.Fields.NarodenyAko.PropertyName)
        Me.BindImageComboBoxEditEnum(Me.BEnumGridLookUpEditDomKrstu, GetType(EnumDomKrstu), tMelvavelKrst.Fields.DomKrstu.PropertyName)

        ' The reference properties MiestoKrstu and CirkZbor are bound with a trailing "!", the
        ' same form every lookup in this method uses for its reference property.
        Me.BindSearchLookUpEdit(BSearchLookUpEditMiestoKrstu, tObce.Fields.NazovObce.PropertyName, luPanelInfoParametre.lServerCollectionObce, tMelvavelKrst.Fields.MiestoKrstu.PropertyName & "!",
                                     {tObce.Fields.NazovObce.PropertyName})
        Me.BindXpoLookup(BLookUpEditXpcCirkZbor, tSunCirkZbor.Fields.Nazov.PropertyName, Me.luPanelInfoParametre.lXPCollectionSunCirkZbor, tMelvavelKrst.Fields.CirkZbor.PropertyName & "!",
                             {tSunCirkZbor.Fields.Nazov.PropertyName, tSunCirkZbor.Fields.Popis.PropertyName, tSunCirkZbor.Fields.SpravcaCirkZboru.Dot(tMelvavelOsoba.Fields.CeleMeno).PropertyName,
                              tSunCirkZbor.Fields.MestoCirkZborbu.Dot(tObce.Fields.NazovObce).PropertyName, tSunCirkZbor.Fields.TypCirkZboru.PropertyName})


        ' Built locally rather than taken from luPanelInfoParametre; the two ? placeholders take,
        ' in order, the record Oid and the Kňaz value, so only persons of that type whose Oid
        ' differs are offered.
        Dim luKnaz As New XPServerCollectionSourceSun(Me.EditUnitOfWork, GetType(tMelvavelOsoba), CriteriaOperator.Parse("Oid <> ? and TypOsoby = ?", EditObjectMelvavelKrst.Oid, tMelvavelOsoba.EnumKnaz.Kňaz))
        Me.BindSearchLookUpEdit(BSearchLookUpEditKnaz, tMelvavelOsoba.Fields.CeleMeno.PropertyName, luKnaz, tMelvavelKrst.Fields.Knaz.PropertyName & "!",
                                New String() {tMelvavelOsoba.Fields.Priezvisko.PropertyName, tMelvavelOsoba.Fields.Meno.PropertyName, tMelvavelOsoba.Fields.DatumNarodenia.PropertyName, tMelvavelOsoba.Fields.PostovaAdresa.Dot(tAdresa.Fields.CelaAdresa).PropertyName})


        Me.BindSearchLookUpEdit(BSearchLookUpEditZapisal, tMelvavelOsoba.Fields.CeleMeno.PropertyName, luPanelInfoParametre.lServerCollectionZapisal, tMelvavelKrst.Fields.Zapisal.PropertyName & "!",
                               {tMelvavelOsoba.Fields.Priezvisko.PropertyName, tMelvavelOsoba.Fields.Meno.PropertyName, tMelvavelOsoba.Fields.DatumNarodenia.PropertyName, tMelvavelOsoba.Fields.PostovaAdresa.Dot(tAdresa.Fields.CelaAdresa).PropertyName})

        ' All three KrstnyRodic lookups share the same VolneOsoby collection, and each has its own
        ' Info and address panel bound right after it.
        Me.BindSearchLookUpEdit(BSearchLookUpEditXnoKrstnyRodic1, tMelvavelOsoba.Fields.CeleMeno.PropertyName, luPanelInfoParametre.VolneOsoby, tMelvavelKrst.Fields.KrstnyRodic1.PropertyName & "!",
                             {tMelvavelOsoba.Fields.Priezvisko.PropertyName, tMelvavelOsoba.Fields.Meno.PropertyName, tMelvavelOsoba.Fields.DatumNarodenia.PropertyName, tMelvavelOsoba.Fields.PostovaAdresa.Dot(tAdresa.Fields.CelaAdresa).PropertyName})
        UPnaleInfoKrstnyRodic1.Nabinduj(Me, tMelvavelKrst.Fields.KrstnyRodic1Info.PropertyName & ".", luPanelInfoParametre, False, enumTypOsoby.KrsnyRodic)
        UPnaleInfoAdresaKrstnyRodic1Trvala.Nabinduj(Me, tMelvavelKrst.Fields.KrstnyRodic1Info.PropertyName & "." & tMelvavelOsoba.Fields.AdrseaTrvalPobytu.PropertyName & ".", luPanelInfoParametre)


        Me.BindSearchLookUpEdit(BSearchLookUpEditXnoKrstnyRodic2, tMelvavelOsoba.Fields.CeleMeno.PropertyName, luPanelInfoParametre.VolneOsoby, tMelvavelKrst.Fields.KrstnyRodic2.PropertyName & "!",
                             {tMelvavelOsoba.Fields.Priezvisko.PropertyName, tMelvavelOsoba.Fields.Meno.PropertyName, tMelvavelOsoba.Fields.DatumNarodenia.PropertyName, tMelvavelOsoba.Fields.PostovaAdresa.Dot(tAdresa.Fields.CelaAdresa).PropertyName})
        UPnaleInfoKrstnyRodic2.Nabinduj(Me, tMelvavelKrst.Fields.KrstnyRodic2Info.PropertyName & ".", luPanelInfoParametre, False, enumTypOsoby.KrsnyRodic)
        UPnaleInfoAdresaKrstnyRodic2Trvala.Nabinduj(Me, tMelvavelKrst.Fields.KrstnyRodic2Info.PropertyName & "." & tMelvavelOsoba.Fields.AdrseaTrvalPobytu.PropertyName & ".", luPanelInfoParametre)


        Me.BindSearchLookUpEdit(BSearchLookUpEditXnoKrstnyRodic3, tMelvavelOsoba.Fields.CeleMeno.PropertyName, luPanelInfoParametre.VolneOsoby, tMelvavelKrst.Fields.KrstnyRodic3.PropertyName & "!",
                              {tMelvavelOsoba.Fields.Priezvisko.PropertyName, tMelvavelOsoba.Fields.Meno.PropertyName, tMelvavelOsoba.Fields.DatumNarodenia.PropertyName, tMelvavelOsoba.Fields.PostovaAdresa.Dot(tAdresa.Fields.CelaAdresa).PropertyName})
        UPnaleInfoKrstnyRodic3.Nabinduj(Me, tMelvavelKrst.Fields.KrstnyRodic3Info.PropertyName & ".", luPanelInfoParametre, False, enumTypOsoby.KrsnyRodic)
        UPnaleInfoAdresaKrstnyRodic3Trvala.Nabinduj(Me, tMelvavelKrst.Fields.KrstnyRodic3Info.PropertyName & "." & tMelvavelOsoba.Fields.AdrseaTrvalPobytu.PropertyName & ".", luPanelInfoParametre)


        ' Attachments are edited through the record's Prilohy collection in the embedded file
        ' grid.
        Me.UPanelGridFileEcoSun1.InitAsChildEdit(Me.EditObject, "Prilohy", Nothing, Me.AplikaciaWin, True, Nothing, True)

        ' Runs last, after every binding above is in place.
        Me.InitPanels()

    End Sub

    ''' <summary>
    ''' Adds nothing to the base behaviour.
    ''' </summary>
    Public Overrides Sub InitPanels()
        MyBase.InitPanels()

    End Sub

    ''' <summary>
    ''' Each button handler below makes one Zapis call on the record; button numbers do not follow
    ''' form order, so check the method called, not the control name.
    ''' </summary>
    Private Sub BSimpleButtonVyctSpisu_Click(sender As Object, e As System.EventArgs) Handles BSimpleButtonVyctSpisu.Click
        EditObjectMelvavelKrst.ZapisOsobu()
    End Sub

    ''' <summary>
    ''' Button1 and Button2 copy the person's permanent and temporary addresses into the Osoba info.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton1.Click
        EditObjectMelvavelKrst.ZapisAdrseuTrvaluOsoby()
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton2.Click
        EditObjectMelvavelKrst.ZapisAdrseuPrechodOsoby()
    End Sub

    ''' <summary>
    ''' Button4 copies the father and Button3 his address; Button6 and Button5 do the same for the
    ''' mother.
    ''' </summary>
    Private Sub BSimpleButton4_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton4.Click
        EditObjectMelvavelKrst.ZapisOtca()
    End Sub

    Private Sub BSimpleButton3_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton3.Click
        EditObjectMelvavelKrst.ZapisAdrseuOtca()
    End Sub

    Private Sub BSimpleButton6_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton6.Click
        EditObjectMelvavelKrst.ZapisMatku()
    End Sub

    Private Sub BSimpleButton5_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton5.Click
        EditObjectMelvavelKrst.ZapisAdrseuMatku()
    End Sub

    ''' <summary>
    ''' Button8 and Button7 cover KrstnyRodic1, Button10 and Button9 KrstnyRodic2, Button11 and
    ''' Button12 KrstnyRodic3.
    ''' </summary>
    Private Sub BSimpleButton8_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton8.Click
        EditObjectMelvavelKrst.ZapisKrstnehoRodica1()
    End Sub

    Private Sub BSimpleButton7_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton7.Click
        EditObjectMelvavelKrst.ZapisAdrseuKrstnehoRodica1()
    End Sub

    Private Sub BSimpleButton10_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton10.Click
        EditObjectMelvavelKrst.ZapisKrstnehoRodica2()
    End Sub

    Private Sub BSimpleButton9_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton9.Click
        EditObjectMelvavelKrst.ZapisAdrseuKrstnehoRodica2()
    End Sub

    ''' <summary>
    ''' An empty lookup value does nothing, so clearing the editor leaves KrstnyRodic1 unchanged. A
    ''' chosen person is assigned, and person and address data are written when no Info exists yet
    ''' or when it holds another person's Oid. Example: switching from person A to person B finds
    ''' A's Oid in the Info, so both Zapis calls run; choosing A again while the Info holds A
    ''' rewrites nothing, keeping manual edits in its panel.
    ''' </summary>
    Private Sub BSearchLookUpEditXnoKrstnyRodic1_EditValueChanged(sender As Object, e As System.EventArgs) Handles BSearchLookUpEditXnoKrstnyRodic1.EditValueChanged
        If DataSpolFun.MaHodnotu(BSearchLookUpEditXnoKrstnyRodic1.EditValue) Then
            ' EditValue is an Object; it is converted implicitly to the property's type on
            ' assignment.
            EditObjectMelvavelKrst.KrstnyRodic1 = BSearchLookUpEditXnoKrstnyRodic1.EditValue
            If EditObjectMelvavelKrst.KrstnyRodic1Info Is Nothing Then
                EditObjectMelvavelKrst.ZapisKrstnehoRodica1()
                EditObjectMelvavelKrst.ZapisAdrseuKrstnehoRodica1()
            End If
            ' The snapshot is matched to the chosen person by OidMelvavelOsoby, not by reference.
            If Not EditObjectMelvavelKrst.KrstnyRodic1.Oid.Equals(EditObjectMelvavelKrst.KrstnyRodic1Info.OidMelvavelOsoby) Then
                If EditObjectMelvavelKrst.KrstnyRodic1 IsNot Nothing Then
                    EditObjectMelvavelKrst.ZapisKrstnehoRodica1()
                    EditObjectMelvavelKrst.ZapisAdrseuKrstnehoRodica1()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the KrstnyRodic1 handler, applied to KrstnyRodic2 and its Info.
    ''' </summary>
    Private Sub BSearchLookUpEditXnoKrstnyRodic2_EditValueChanged(sender As Object, e As System.EventArgs) Handles BSearchLookUpEditXnoKrstnyRodic2.EditValueChanged
        If DataSpolFun.MaHodnotu(BSearchLookUpEditXnoKrstnyRodic2.EditValue) Then
            EditObjectMelvavelKrst.KrstnyRodic2 = BSearchLookUpEditXnoKrstnyRodic2.EditValue
            If EditObjectMelvavelKrst.KrstnyRodic2Info Is Nothing Then
                EditObjectMelvavelKrst.ZapisKrstnehoRodica2()
                EditObjectMelvavelKrst.ZapisAdrseuKrstnehoRodica2()
            End If
            If Not EditObjectMelvavelKrst.KrstnyRodic2.Oid.Equals(EditObjectMelvavelKrst.KrstnyRodic2Info.OidMelvavelOsoby) Then
                If EditObjectMelvavelKrst.KrstnyRodic2 IsNot Nothing Then
                    EditObjectMelvavelKrst.ZapisKrstnehoRodica2()
                    EditObjectMelvavelKrst.ZapisAdrseuKrstnehoRodica2()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as the KrstnyRodic1 handler, applied to KrstnyRodic3 and its Info.
    ''' </summary>
    Private Sub BSearchLookUpEditXnoKrstnyRodic3_EditValueChanged(sender As Object, e As System.EventArgs) Handles BSearchLookUpEditXnoKrstnyRodic3.EditValueChanged
        If DataSpolFun.MaHodnotu(BSearchLookUpEditXnoKrstnyRodic3.EditValue) Then
            EditObjectMelvavelKrst.KrstnyRodic3 = BSearchLookUpEditXnoKrstnyRodic3.EditValue
            If EditObjectMelvavelKrst.KrstnyRodic3Info Is Nothing Then
                EditObjectMelvavelKrst.ZapisKrstnehoRodica3()
                EditObjectMelvavelKrst.ZapisAdrseuKrstnehoRodica3()
            End If
            If Not EditObjectMelvavelKrst.KrstnyRodic3.Oid.Equals(EditObjectMelvavelKrst.KrstnyRodic3Info.OidMelvavelOsoby) Then
                If EditObjectMelvavelKrst.KrstnyRodic3 IsNot Nothing Then
                    EditObjectMelvavelKrst.ZapisKrstnehoRodica3()
                    EditObjectMelvavelKrst.ZapisAdrseuKrstnehoRodica3()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Manual refresh of the KrstnyRodic3 person data, independent of the lookup handler above.
    ''' </summary>
    Private Sub BSimpleButton11_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton11.Click
        EditObjectMelvavelKrst.ZapisKrstnehoRodica3()
    End Sub

    ''' <summary>
    ''' Manual refresh of the KrstnyRodic3 address data.
    ''' </summary>
    Private Sub BSimpleButton12_Click(sender As Object, e As System.EventArgs) Handles BSimpleButton12.Click
        EditObjectMelvavelKrst.ZapisAdrseuKrstnehoRodica3()
    End Sub

End Class
End Namespace
