' Before saving, this part of the electrical device editor fills in default inspection definitions
' and locks the fields that chose them. BeforeSave acts only when the device has a placement date,
' an electrical type and no live inspection definitions. It then matches a catalog of inspection
' definitions by device kind, type and group, and may also look up a record by group code
' depending on the device's location. The grid row-change handler disables the type, location and
' group editors once any definition exists, so the inputs behind the generated definitions cannot
' change under them.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Partial Public Class EditElektricke
    Inherits EditZariadenieBase

    ''' <summary>
    ''' The base call's result is ignored and the method ends by returning EnabledSave, so this
    ''' override fills in data but never blocks the save.
    ''' </summary>
    Public Overrides Function BeforeSave(TypSave As ObneDor.Fw.Win.SavedType) As ObneDor.Fw.Win.OdpovedPredSaved
        MyBase.BeforeSave(TypSave)

        Dim colVykonneTypovePrehliadok As XPCollectionSun
        ' For a Date, comparing with Nothing compares against the default date, so a device
        ' without a placement date skips generation entirely.
        If Me.EditObjectZariadenie.DatumZaradenia <> Nothing AndAlso DataSpolFun.MaHodnotu(Me.BEnumGridLookUpEditTypElektrickehoZariadenia.EditValue) Then

            Dim Skupina As EnumTypCiselnika
            Skupina = Me.BEnumGridLookUpEditTypElektrickehoZariadenia.EditValue
            If DataSpolFun.MaHodnotu(Skupina) Then

                ' Copies the device's own definition list into a collection on the same session,
                ' so deleted items can be filtered out below.
                Dim PosledneZvolenaDefiniciaPrehliadky As XPCollectionSun(Of tDefiniciaPrehliadky) = New XPCollectionSun(Of tDefiniciaPrehliadky)(EditObject.Session, DirectCast(Me.EditObject, tVtzZariadenieElektricke).DefiniciePrehliadok)

                Dim NewDefiniciaPrehliadok As XPCollectionSun(Of tDefiniciaPrehliadky) = New XPCollectionSun(Of tDefiniciaPrehliadky)(EditObject.Session, False)
                ' Definitions deleted in this session still appear in the list, so only live ones
                ' are counted; for example, three definitions that are all deleted give a count of
                ' 0 and defaults are generated again.
                For Each DefinciaPrehliadky In PosledneZvolenaDefiniciaPrehliadky
                    If Not DefinciaPrehliadky.IsDeleted Then
                        NewDefiniciaPrehliadok.Add(DefinciaPrehliadky)
                    End If
                Next
                If NewDefiniciaPrehliadok.Count = 0 Then
                    Dim SkupinaVtz As tSkupinaVtz = DirectCast(Me.EditObject, tVtzZariadenieElektricke).Skupina
                    If SkupinaVtz IsNot Nothing Then

                        ' The catalog filter uses the electrical kind, the chosen type as its enum
                        ' name string and the Oid of the device's group, so the group must be set.
                        colVykonneTypovePrehliadok = New XPCollectionSun(EditObject.Session, GetType(tCisDefiniciePrehliadky),
                                                                           DevExpress.Data.Filtering.CriteriaOperator.Parse(
                                                                            "DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaVtz.Oid = ?",
                                                                            EnumDruhVTZ.Elektrické, Skupina.ToString, SkupinaVtz.Oid))

                        ' With no matching catalog rows nothing is generated, and the save still
                        ' goes ahead with no definitions.
                        If colVykonneTypovePrehliadok.Count > 0 Then
                            'Stačí kontrola podľa skupiny
                            If EditZariadenieVtz.UdajePodlaUmiestnenia(Me.BEnumGridLookUpEditTypElektrickehoZariadenia.EditValue) = True Then
                                ' Types that carry location data get the catalog definitions with
                                ' the flag False, plus a possible lookup by group code.
                                Me.VypocetDefiniciiPrehliadok(colVykonneTypovePrehliadok, False)

                                Dim UmiestnenieElektricketoZariadenia As tUmiestnenie = DirectCast(Me.EditObject, tVtzZariadenieElektricke).UmiestnenieObjekt

                                ' The group-code lookup runs only when the device has a location
                                ' whose object kind and environment are both set.
                                If UmiestnenieElektricketoZariadenia IsNot Nothing Then

                                    Dim DruhObjektu As tDruhObjektu = UmiestnenieElektricketoZariadenia.DruhObjektu
                                    Dim VplyvProstredia As tVplyvProstredia = UmiestnenieElektricketoZariadenia.VplyvProstredia

                                    If DruhObjektu IsNot Nothing And VplyvProstredia IsNot Nothing Then
                                        'Stačí kontrola podľa skupiny (19.6.2023), ukladať s prázdnym umiestnením(18.07.2023)
                                        If Skupina = EnumTypCiselnika.RozvodneZariadenie Then
                                            'Zmena 18.07.2023 - Elektrický rozvod: Vliv druhu objektu, prostředí ani umístění na počtu revizí nemá, doporučujeme ukládat s prázdným umístěním.
                                            Me.VypocetDefiniciiPrehliadokElektrickyRozvod(Me.EditUnitOfWork.FindObject(Of tCisDefiniciePrehliadky)(DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaVtz.SkupinaKod = ?", EnumDruhVTZ.Elektrické, Skupina.ToString, "EI")))

                                        Else
                                            ' All types other than RozvodneZariadenie use this
                                            ' different literal group code; each branch passes a
                                            ' single catalog record found through the edit unit of
                                            ' work.
                                            Me.VypocetDefiniciiPrehliadokElektrickyRozvod(Me.EditUnitOfWork.FindObject(Of tCisDefiniciePrehliadky)(DevExpress.Data.Filtering.CriteriaOperator.Parse("DruhVtz = ? AND TypZariadeniaElektricke = ? AND SkupinaVtz.SkupinaKod = ?", EnumDruhVTZ.Elektrické, Skupina.ToString, "CYREZA/A")))
                                        End If
                                    End If
                                End If

                            Else
                                ' Types without location data get the catalog definitions with the
                                ' flag True and no further lookup.
                                Me.VypocetDefiniciiPrehliadok(colVykonneTypovePrehliadok, True)
                            End If
                        End If
                    End If
                End If
            End If
        End If

        Return OdpovedPredSaved.EnabledSave
    End Function

    ''' <summary>
    ''' Runs whenever rows in the inspection definition grid change, keeping editor states in step
    ''' with the device's current definitions.
    ''' </summary>
    Public Sub EditElektricke_ZmenaRiadkovGridu() Handles UPanelGridDefiniciaPrehliadok.ZmenaRiadkovGridu
        If Me.EditObject IsNot Nothing Then
            Dim DefiniciaPrehliadokVElektrickomZariadeni As XPCollectionSun = DirectCast(Me.EditObject, tVtzZariadenieElektricke).DefiniciePrehliadok
            ' The type editor stays editable only while the device has no definitions.
            If DefiniciaPrehliadokVElektrickomZariadeni.Count < 1 Then
                Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Enabled = True
            Else
                Me.BEnumGridLookUpEditTypElektrickehoZariadenia.Enabled = False
            End If

            ' The location editor is toggled only for types that use location data; for other
            ' types its Enabled state is left unchanged.
            If EditZariadenieVtz.UdajePodlaUmiestnenia(Me.BEnumGridLookUpEditTypElektrickehoZariadenia.EditValue) = True Then
                If DefiniciaPrehliadokVElektrickomZariadeni IsNot Nothing Then
                    If DefiniciaPrehliadokVElektrickomZariadeni.Count < 1 Then
                        Me.BLookUpEditXnoUmiestnenie.Enabled = True
                    Else
                        Me.BLookUpEditXnoUmiestnenie.Enabled = False
                    End If

                End If
            End If

            ' The group editor follows the same rule, enabled only at a count of zero.
            If DefiniciaPrehliadokVElektrickomZariadeni IsNot Nothing Then
                If DefiniciaPrehliadokVElektrickomZariadeni.Count < 1 Then
                    Me.BLookUpEditXnoSkupinaDruh.Enabled = True
                Else
                    Me.BLookUpEditXnoSkupinaDruh.Enabled = False
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Layout upgrades are passed to the base class's reset routine.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

End Class
End Namespace
