' A person info panel that binds the edit form's current object to its editors. The five-argument
' Nabinduj runs the base binding, binds the optional extra fields chosen by chcemzosnuly and
' coToJe, and then calls the three-argument overload. That overload runs its own base binding,
' gives the object a default CirkZbor when it has none, and binds the name, birth, lookup and
' contact editors. Every binding path is lxpobject joined directly to a property name.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Melvavel

Namespace EcoSun.Win.Melvavel
Public Class uPanelInfoOsoba
    Inherits uPanelInfo

    Public Overrides Sub Nabinduj(ByVal lofrmEditDetail As ObneDor.Fw.Win._frmEditDetail, ByVal lxpobject As String, ByVal luPanelInfoParametre As uPanelInfoParametre,
                                  ByVal chcemzosnuly As Boolean, ByVal coToJe As enumTypOsoby)
        MyBase.Nabinduj(lofrmEditDetail, lxpobject, luPanelInfoParametre, chcemzosnuly, coToJe)
        ' The Zosnuly editor is shown and bound only when the caller asks for it.
        If chcemzosnuly Then
            Me.LayoutControlItemZosnuly.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            ' lxpobject is joined with no separator, so it must already be empty or end with
            ' whatever the path needs. For example, "Osoba." gives "Osoba.Zosnuly".
            lofrmEditDetail.BindXpoCheckEdit(Me.BCheckEditZosnuly, lxpobject & "Zosnuly")
        End If

        ' Only enumTypOsoby.Svedok gets DatumKonfirmacie and RodneCislo bound and their layout
        ' items made visible. Other types leave these editors unbound.
        If coToJe = enumTypOsoby.Svedok Then
            lofrmEditDetail.BindXpoDateEdit(Me.BDateEditDatKonfirm, lxpobject & "DatumKonfirmacie")
            lofrmEditDetail.BindXpoTextEdit(Me.BTextEditROdCislo, lxpobject & "RodneCislo")

            Me.LayoutControlItem11.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Me.LayoutControlItem20.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
        ' The common fields are bound last, after both the base binding and the optional ones.
        Nabinduj(lofrmEditDetail, lxpobject, luPanelInfoParametre)
    End Sub
    Public Overrides Sub Nabinduj(ByVal lofrmEditDetail As ObneDor.Fw.Win._frmEditDetail, ByVal lxpobject As String, ByVal luPanelInfoParametre As uPanelInfoParametre)
        MyBase.Nabinduj(lofrmEditDetail, lxpobject, luPanelInfoParametre)

        Me.GridView1.Name = "uPanelInfoOsoba.GridView1.Zamestnavatel" 'aby som vedel na co sa hladat v designerovi
        ' The edited object must be a tMelvavelKazualia, otherwise this assignment fails before
        ' anything below is bound.
        Dim k As tMelvavelKazualia = lofrmEditDetail.EditObject

        ' The default is set before the CirkZbor lookup is bound below, so the editor opens
        ' showing it. The default is the first item of the supplied collection. If that collection
        ' is empty, CirkZbor stays Nothing.
        If k.GetMemberValue("CirkZbor") Is Nothing Then
            If luPanelInfoParametre.lXPCollectionSunCirkZbor.Count > 0 Then
                k.SetMemberValue("CirkZbor", luPanelInfoParametre.lXPCollectionSunCirkZbor.Object(0))
            End If
        End If


        lofrmEditDetail.BindXpoTextEdit(BTextEditMeno, lxpobject & "Meno")
        lofrmEditDetail.BindXpoTextEdit(BTextEditMeno2, lxpobject & "Meno2")
        lofrmEditDetail.BindXpoTextEdit(BTextEditPriezvisko, lxpobject & "Priezvisko")
        lofrmEditDetail.BindXpoTextEdit(BTextEditRodnePriezvisko, lxpobject & "RodnePriezvisko")
        lofrmEditDetail.BindXpoDateEdit(Me.BDateEditDatumNarodenia, lxpobject & "DatumNarodenia")
        ' Lookup bindings use paths ending in "!", unlike the plain text and date editors. The
        ' array lists the member names handed to the binding helper.
        lofrmEditDetail.BindSearchLookUpEdit(Me.BGridLookUpEditMiestoNarodenia, tObce.Fields.NazovObce.PropertyName, luPanelInfoParametre.lServerCollectionObce, lxpobject & "MiestoNarodenia!", {tObce.Fields.NazovObce.PropertyName})
        lofrmEditDetail.BindXpoLookup(BLookUpEditXpcVierovyz, "Nazov", luPanelInfoParametre.lXPCollectionSunVierovyznanie, lxpobject & "Vierovyznanie!", {"Nazov"})
        lofrmEditDetail.BindImageComboBoxEditEnum(BEnumGridLookUpEditPohlavie, GetType(enumPohlavie), lxpobject & "Pohlavie")
        lofrmEditDetail.BindImageComboBoxEditEnum(Me.BEnumGridLookUpEditStav, GetType(EnumStavOsoby),
                                                  lxpobject & "StavOsoby")
        lofrmEditDetail.BindXpoLookup(BLookUpEditTitul, tTitul.Fields.Titul.PropertyName, luPanelInfoParametre.lXPCollectionSunTitul, lxpobject & "Titul!", {tTitul.Fields.Titul.PropertyName})
        lofrmEditDetail.BindXpoLookup(BLookUpEditTitulZa, tTitulZa.Fields.TitulZa.PropertyName, luPanelInfoParametre.lXPCollectionSunTitulza, lxpobject & "TitulZa!", {tTitulZa.Fields.TitulZa.PropertyName})
        lofrmEditDetail.BindXpoLookup(BLookUpEditXpcCirkZbor, "Nazov", luPanelInfoParametre.lXPCollectionSunCirkZbor, lxpobject & "CirkZbor!", {"Nazov", "Popis", "SpravcaCirkZboru.CeleMeno", "MestoCirkZborbu.NazovObce", "TypCirkZboru"})
        lofrmEditDetail.BindSearchLookUpEdit(BSearchLookUpZamestnanie, tSKISCO08.Fields.Popis.PropertyName, luPanelInfoParametre.lXPServerCollectionSourceSunZamestnanie, lxpobject & "Zamestnanie!", {tSKISCO08.Fields.Kod.PropertyName, tSKISCO08.Fields.Popis.PropertyName})

        ' The employer search lookup binds to ZamestnavatelX and lists the Nazov, Popis and
        ' employer town members.
        lofrmEditDetail.BindSearchLookUpEdit(BSearchLookUpEditXnoZamestnavatel, "Nazov", luPanelInfoParametre.lXPCollectionSunZamestnavatelia, lxpobject & "ZamestnavatelX!", {"Nazov", "Popis", "miestoZamestnavatela.NazovObce"})

        ' Email and both phone numbers are bound as plain text editors.
        lofrmEditDetail.BindXpoTextEdit(BTextEditMail, lxpobject & "Email")
        lofrmEditDetail.BindXpoTextEdit(BTextEditTelefon, lxpobject & "TelefCislo")
        lofrmEditDetail.BindXpoTextEdit(BTextMobil, lxpobject & "TelefCislo2")
    End Sub
End Class
End Namespace
