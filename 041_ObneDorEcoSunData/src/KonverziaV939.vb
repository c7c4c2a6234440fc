' Links inspections that point at equipment but have no inspection definition to a matching
' tDefiniciaPrehliadky. The match is found by the equipment, through a column chosen by the
' equipment's DruhVtz, and by the inspection's DruhPrehliadky. The work runs in its own unit of
' work and is committed once. The single registered rule calls this repair and reports its result,
' which is True whenever the run completes.
Imports ObneDor.Fw.Data

Public Class KonverziaV939
    Inherits KonverzBase
    Public Sub New(pvAplikaciaData As AplikaciaData)
        MyBase.New(pvAplikaciaData)
    End Sub

    ''' <summary>
    ''' Adds the rule only when none is registered yet, so repeated initialization does not register
    ''' it twice.
    ''' </summary>
    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Me.Pravidla.Count = 0 Then
            Me.PridajPravidlo(New KonverznePravidloZmena1(Me.oAplikaciaData), Me)
        End If
    End Sub

    ''' <summary>
    ''' Returns True once the loop and the commit finish. An exception from a lookup or a save ends
    ''' the run before the commit, so none of the links are stored.
    ''' </summary>
    Public Shared Function OpravitDefiniciePrehliadokVTZ(ByVal lAplikaciaData As AplikaciaData) As Boolean

        ' The unit-of-work type comes from the shared app data and is built by reflection with the
        ' app data as its constructor argument.
        Dim oUow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, lAplikaciaData), UnitOfWorkEcoSun)

        ' Only inspections that have equipment and still lack a definition are loaded, so
        ' inspections that are already linked are never overwritten.
        Dim xpc As New XPCollectionSun(Of tPrehliadka)(oUow, DevExpress.Data.Filtering.CriteriaOperator.Parse("Zariadenie IS NOT NULL And DefiniciaPrehliadky IS NULL"))
        Dim ltDefiniciaPrehliadky As tDefiniciaPrehliadky = Nothing
        Dim ltZariadenie As tZariadenie

        For Each ltRecord In xpc

            ltZariadenie = ltRecord.Zariadenie
            ' The column name is chosen from the equipment's DruhVtz. If VratMenoStlpca returned
            ' "K", the criteria would read "(K = ? ) And Definicia.DruhPrehliadky = ?" with the
            ' equipment and the inspection's kind as its parameters.
            ltDefiniciaPrehliadky = oUow.FindObject(Of tDefiniciaPrehliadky)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0} = ? )", DatoveFunkcieVtz.VratMenoStlpca(ltZariadenie.DruhVtz)) & " And Definicia.DruhPrehliadky = ?", ltZariadenie, ltRecord.DruhPrehliadky))

            ' When no definition matches, the inspection keeps its null definition and stays
            ' eligible for a later run.
            If ltDefiniciaPrehliadky IsNot Nothing Then
                ltRecord.DefiniciaPrehliadky = ltDefiniciaPrehliadky
                ltRecord.Save()
            End If

        Next

        ' Save only queues each change, so the links are stored together at this single commit.
        oUow.CommitChanges()

        Return True
    End Function

#Region "Pravidla pre overenie konzistentnosti udajov"
    'Kazde pravidlo je potrebne definovat v samostatnej triede
#Region "Pravidlo: <Zmena-1.0>"
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo
        ' konštruktor ...
        '-----------------------------------------------------------------------------------
        ' Meno:  New
        '-----------------------------------------------------------------------------------
        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            ' Sets the rule up as a check whose failure is critical, with a message formatted from
            ' a resource and KonvertorName.
            Druh = eDruhKonverzie.Kontrola
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        ' implementacia metod pre validacnu a konverznu cast kontroly/konverzie
#Region "Implementacia:  KonvertujPodlaPravidiel"
        '-----------------------------------------------------------------------------------
        ' Meno:  Validacia
        '-----------------------------------------------------------------------------------
        Public Overrides Function Validacia() As Boolean
            ' Reports no validation problem, so the outcome rests on Konvertuj.
            Return True
        End Function

        '-----------------------------------------------------------------------------------
        ' Meno:  Konvertuj
        '-----------------------------------------------------------------------------------
        Public Overrides Function Konvertuj() As Boolean
            ' Stays False unless the repair returns. Because the repair returns only True, the
            ' rule reports True whenever the run completes.
            Dim lLadka As Boolean = False
            'Nastavenie definicii prehliadok na prehliadkach, ktore odkazuju na zariadenie
            If KonverziaV939.OpravitDefiniciePrehliadokVTZ(oAplikaciaData) Then lLadka = True

            Return lLadka
        End Function

#End Region

    End Class
#End Region
#End Region
End Class
