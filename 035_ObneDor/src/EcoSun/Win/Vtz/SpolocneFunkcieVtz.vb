' Builds inspection definitions for a VTZ device from catalogue templates that match its kind and
' group, and can then generate the inspections themselves. GenerujDefiniciePrehliadok runs its
' guards in order: duplicate registration number, calibration completeness in Nortevik mode,
' existing live definitions, then kind and group. Any failing guard exits before anything is
' created. New definitions are created in the edit object's session and added to the caller's
' collection. PriradInyObjekt returns False for every input.
Imports System.Linq
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data.DataSpolFun
Imports ObneDor.Fw.Data.XPObjectBase
Imports ObneDor.Fw.Data.XPCollectionSun
Imports ObneDor.Fw.Data.XPObjectObneDor
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.Xpo.DB
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Vtz
Public Class SpolocneFunkcieVtz

    ''' <summary>
    ''' zariadenie names the property on tDefiniciaPrehliadky that receives the device.
    ''' colDefPrehlAkt is read to detect existing definitions and also receives the new ones.
    ''' </summary>
    Public Shared Sub GenerujDefiniciePrehliadok(ByVal lEditObject As ObneDor.Fw.Data.XPObjectObneDor, ByVal zariadenie As String, ByVal skupinaVtz As tSkupinaVtz, ByVal colDefPrehlAkt As ObneDor.Fw.Data.XPCollectionSun)

        Dim colPrgDefPrehliadky As New ObneDor.Fw.Data.XPCollectionSun(Of tCisDefiniciePrehliadky)
        Dim druhVTZ As EnumDruhVTZ

        ' The cast throws if lEditObject is not a tZariadenie, so callers must pass a device
        ' object.
        Dim objZariadenieVtz As tZariadenie = CType(lEditObject, tZariadenie)

        If Not objZariadenieVtz.ValidaciaDuplicityStlpca("EvidencneCislo") Then
            Info.Vystraha("Duplicitné evidenčné číslo!")
            Exit Sub
        End If
        ' pri vytvarani vybranej skupiny neupodstatnovat previerku potrebnys udajov

        druhVTZ = objZariadenieVtz.DruhVtz

        ' In Nortevik mode, only the exact calibration type must be complete; an incomplete record
        ' returns without any message.
        If CType(lEditObject.oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Nortevik Then
            ''vynechana kontrola spolocnych udajov pre nortevik predpisana kalibracia pri sukromnickych prehliadkach
            If lEditObject.GetType() Is GetType(tVtzZariadenieKalibracia) Then
                ' Or does not short-circuit, so every operand is evaluated. The cast to
                ' tVtzZariadenieKalibracia is valid because the type was checked just above.
                If ((objZariadenieVtz.Organizacia Is Nothing) Or String.IsNullOrEmpty(objZariadenieVtz.Nazov) Or
                        CType(lEditObject, tVtzZariadenieKalibracia).UmiestnenieObjekt Is Nothing Or String.IsNullOrEmpty(objZariadenieVtz.EvidencneCislo) Or
                        String.IsNullOrEmpty(objZariadenieVtz.Vyrobca) Or (objZariadenieVtz.Stav Is Nothing) Or (objZariadenieVtz.Technik Is Nothing)) Then
                    Exit Sub
                End If
            End If
        End If


        '' kontrola ci pre zariadenie existuje uz generovane pr definicia, iba ciastocne aktualizovana
        Dim colDefPrehlAktNew As New XPCollectionSun(Of tDefiniciaPrehliadky)(lEditObject.Session, colDefPrehlAkt)

        ' This collects only the definitions that are not deleted; only its count is used
        ' afterwards.
        Dim colDefPrehlDelete = New XPCollectionSun(Of tDefiniciaPrehliadky)(lEditObject.Session, False)
        For Each objDef As tDefiniciaPrehliadky In colDefPrehlAktNew
            If objDef.IsDeleted Then
                Continue For
            Else
                colDefPrehlDelete.Add(objDef)
            End If

        Next

        ' Any surviving definition blocks regeneration. For example, with three existing
        ' definitions of which one is deleted, the count is 2, so the message is shown and the
        ' method exits.
        If colDefPrehlDelete.Count <> 0 Then
            Info.Oznam("POZOR, definíciu prehliadok už máte vygenerovanú. Ak chcete ešte raz generovať definíciu, vymažte existujúcu.")
            Exit Sub
        End If

        ' If the kind has no value but a group is set, neither branch acts and the method returns
        ' silently.
        If MaHodnotu(druhVTZ) AndAlso skupinaVtz IsNot Nothing Then
            Dim strDruhVTZ = druhVTZ.ToString
            ' The kind is matched by its enum name as a string, together with the group's Oid.
            colPrgDefPrehliadky = New XPCollectionSun(Of tCisDefiniciePrehliadky)(lEditObject.Session, CriteriaOperator.Parse("DruhVtz = ? AND SkupinaVtz.Oid = ?", CType(strDruhVTZ, Object), CType(skupinaVtz.Oid, Object)))

            ' With no matching templates, nothing is added and no message is shown.
            If colPrgDefPrehliadky.Count > 0 Then
                Dim idZariadeniaVTZ As Guid = lEditObject.Oid
                For Each prgDefPrehl As tCisDefiniciePrehliadky In colPrgDefPrehliadky
                    Dim objDefPrehl As New tDefiniciaPrehliadky(CType(lEditObject.Session, ObneDor.EcoSun.Data.UnitOfWorkEcoSun))
                    objDefPrehl.Definicia = prgDefPrehl

                    ''zabranenie vstupu nulovej hodnoty do pol mierka a interval pri registracii vtz, inak padne program
                    objDefPrehl.Interval = prgDefPrehl.Interval
                    'pripad kedy je v definicii mierka položka vyber podnant po vloženi zariadeni

                    If MaHodnotu(prgDefPrehl.Mierka) Then
                        objDefPrehl.Mierka = prgDefPrehl.Mierka
                    Else
                        ' A template without a scale falls back to scale value 2, so the new
                        ' record never has an empty scale.
                        objDefPrehl.Mierka = CType(2, eMierka)
                    End If
                    ' The property is set by name, linking the definition back to the edited
                    ' device.
                    objDefPrehl.SetMemberValue(zariadenie, lEditObject)

                    colDefPrehlAkt.Add(objDefPrehl)
                Next

                ' Answering No keeps the new definitions in colDefPrehlAkt; answering Yes also
                ' generates the inspections.
                If MsgBox("Chcete vygenerovať aj prehliadky ? Definície prehliadok môžete ešte zmeniť a prehliadky vygenerovať neskôr cez tlačidlo 'Generovať prehliadky'.", MsgBoxStyle.YesNo, "Generovanie definícií prehliadok") = MsgBoxResult.No Then
                    Exit Sub
                Else
                    'generuj prehliadky
                    DatoveFunkcieVtz.PrehliadkaJedna(lEditObject, Nothing)
                End If
            End If

        Else
            If skupinaVtz Is Nothing Then
                Info.Oznam("POZOR, nemáte vyplnený 'Skupina/druh'.")
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' Always returns False, whatever arguments are passed.
    ''' </summary>
    Public Shared Function PriradInyObjekt(ByVal lEditObject As DevExpress.Xpo.XPCustomObject, ByVal LinkType As Type, ByVal LinkProperty As String) As Boolean

        Return False

    End Function

End Class

End Namespace
