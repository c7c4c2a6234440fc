' Rewrites the copied subcategory fields of each tPripad that has a PodKategoria. The rule's
' Konvertuj calls the shared PrepisHodnotuPodkategorie, which opens its own unit of work, updates
' the matching cases and commits once. The rule's success comes from the helper, which is True
' only when at least one case changed.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Upgrade step that rewrites each case's subcategory into PodKategorieOid and PodKategorie, only
''' when the Zaldera flag is set.
''' </summary>
Public Class KonverziaV1140
    Inherits KonverzBase
    Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()

        MyBase.InicializaciaPravidiel()

        If (Pravidla.Count = 0) Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If


    End Sub

#Region "Pomocne funkcie"
    ''' <summary>
    ''' Returns True only if at least one case was updated. With no cases, or when no subcategory is
    ''' found by name, nothing is committed and the result is False.
    ''' </summary>
    Public Shared Function PrepisHodnotuPodkategorie(lAplikaciaData As AplikaciaData) As Boolean
        Dim L_Vysledok As Boolean = False
        ' The unit of work is created from the runtime type SpolocneAppData.TypUow, with
        ' lAplikaciaData passed as the single constructor argument; the CType cast throws if that
        ' type is not a UnitOfWorkEcoSun.
        Dim uow As UnitOfWorkEcoSun = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, New Object() {lAplikaciaData}), UnitOfWorkEcoSun)

        Dim PripadColl As XPCollectionSun(Of tPripad) = New XPCollectionSun(Of tPripad)(uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("PodKategoria IS NOT NULL"), New SortProperty() {})

        Dim ifaseKategoriaPripadu As String = String.Empty
        Dim ifasePodKategoriaPripadu As tPodKategoriaPripadu = Nothing
        For Each Pripad As tPripad In PripadColl
            If Pripad.PodKategoria IsNot Nothing Then
                ifaseKategoriaPripadu = Pripad.PodKategoria.Nazov
                If Not String.IsNullOrEmpty(ifaseKategoriaPripadu) Then
                    ' The subcategory is looked up again by its Nazov, so the Oid written belongs
                    ' to whichever object FindObject returns for that name; for example, a name
                    ' that matches a subcategory with Oid 12 stores "12" in PodKategorieOid and
                    ' the name in PodKategorie.
                    ifasePodKategoriaPripadu = uow.FindObject(Of tPodKategoriaPripadu)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Nazov = ?", ifaseKategoriaPripadu))
                    If ifasePodKategoriaPripadu IsNot Nothing Then
                        Pripad.PodKategorieOid = ifasePodKategoriaPripadu.Oid.ToString
                        Pripad.PodKategorie = ifaseKategoriaPripadu
                        L_Vysledok = True
                    End If
                End If
            End If
        Next

        ' Changes stay in this unit of work until this commit, and the commit is skipped when
        ' nothing was updated.
        If L_Vysledok Then
            uow.CommitChanges()
        End If

        Return L_Vysledok

    End Function
#End Region

#Region "Implementacne Pravidla"


    Public Class KonverznePravidloZmena1

        Inherits KonverznePravidlo

        Sub New(ByVal lAplikaciaData As AplikaciaData)

            MyBase.New(lAplikaciaData)

            Druh = eDruhKonverzie.ZmenaKodu
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical

        End Sub

        Public Overrides Function Validacia() As Boolean

            Return True

        End Function

        Public Overrides Function Konvertuj() As Boolean

            Dim L_Vysledok As Boolean = False

            ' Without the Zaldera flag nothing is rewritten, and the step counts as successful.
            If CType(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Zaldera Then
                ' With the flag set, a run that updates no case makes the rule return False.
                If PrepisHodnotuPodkategorie(oAplikaciaData) Then
                    L_Vysledok = True
                End If
            Else
                L_Vysledok = True
            End If

            Return L_Vysledok

        End Function

    End Class

#End Region

End Class
