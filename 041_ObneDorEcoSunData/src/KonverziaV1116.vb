' Replaces the integer kind stored on each tVtzPolozkaRozvadzaca with a reference to a
' tDruhPolozkyRozvadzaca record whose Nazov holds the matching text. A fixed dictionary maps four
' enum values to their names. PrepisHodnotuDruhPolozkyRozvadzaca walks all items in a new unit of
' work, finds or creates the named record and links it to the item. The nested rule runs that
' shared method as its only conversion step.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

''' <summary>
''' Zmena hodnoty Enumu Druhu položky rozvádzača'
''' </summary>
''' <remarks></remarks>

Public Class KonverziaV1116 : Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        Dim lKonverzny As KonverzBase
        lKonverzny = Me
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), lKonverzny)
        End If
    End Sub

    ''' <summary>
    ''' The dictionary is returned as Object, so the lookups in PrepisHodnotuDruhPolozkyRozvadzaca
    ''' are resolved late-bound at run time. Only the four listed values are keys, and NonSpecified
    ''' is not among them.
    ''' </summary>
    Private Shared Function GetListEnumDruhPolozkyRozvadzaca() As Object
        Dim retVal As New Dictionary(Of Integer, String)

        retVal.Add(eDruhPolozkyRozvadzaca.IsticMCB, "Istič")
        retVal.Add(eDruhPolozkyRozvadzaca.PrudovyChranic, "Prúdový chránič")
        retVal.Add(eDruhPolozkyRozvadzaca.ChraničsIsticom, "Prúdový chránič s ističom")
        retVal.Add(eDruhPolozkyRozvadzaca.Poistka, "Poistka")

        Return retVal
    End Function

    Public Shared Function PrepisHodnotuDruhPolozkyRozvadzaca(lAplikaciaData As AplikaciaData) As Boolean
        Dim lUspech As Boolean = False
        Dim lUow As UnitOfWorkEcoSun
        ' The unit of work is created from the configured TypUow type, with the application data
        ' as its only constructor argument, and is then cast to UnitOfWorkEcoSun.
        lUow = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, New Object() {lAplikaciaData}), UnitOfWorkEcoSun)

        ' Every item read here and every lookup record created below belong to this one unit of
        ' work.
        Dim lVtzPolozkyRozvadzaca As New XPCollectionSun(Of tVtzPolozkaRozvadzaca)(lUow, True)

        Dim lDI As tDruhPolozkyRozvadzaca
        Dim lHodnotaEnumu As Integer = eDruhPolozkyRozvadzaca.NonSpecified
        Dim lHodnotaStrVariable As String
        Dim lSlovnik = GetListEnumDruhPolozkyRozvadzaca()

        For Each lVtzPolozkaRozvadzaca As tVtzPolozkaRozvadzaca In lVtzPolozkyRozvadzaca
            lHodnotaEnumu = lVtzPolozkaRozvadzaca.DruhPolozkyRozvadzaca
            ' Items still on NonSpecified are skipped and get no lookup reference.
            If lHodnotaEnumu <> eDruhPolozkyRozvadzaca.NonSpecified Then
                If lSlovnik(lHodnotaEnumu) IsNot Nothing Then
                    lHodnotaStrVariable = lSlovnik(lHodnotaEnumu).ToString()
                    If lHodnotaStrVariable IsNot Nothing Then
                        ' An existing record is searched by exact name first, so items of the same
                        ' kind share one row. For example, two items with PrudovyChranic both end
                        ' up linked to the single row named "Prúdový chránič".
                        lDI = lUow.FindObject(Of tDruhPolozkyRozvadzaca)(CriteriaOperator.Parse("Nazov = ?", lHodnotaStrVariable))
                        If lDI Is Nothing Then
                            lDI = New tDruhPolozkyRozvadzaca(lUow)
                            lDI.Nazov = lHodnotaStrVariable
                            ' The new row is committed before the next item is processed, so a
                            ' later search by the same name finds it instead of creating another.
                            lDI.SaveAndCommit()
                        End If
                        'prerobenie
                        lVtzPolozkaRozvadzaca.DruhPolozkyRozvadzac = lDI
                        ' Each item is committed on its own, so items already processed stay saved
                        ' even if a later one fails.
                        lVtzPolozkaRozvadzaca.SaveAndCommit()
                    End If
                End If
            End If
        Next

        Return lUspech
    End Function

    ''' <summary>
    ''' Konverzná podmienka na zmeny pri konverzii
    ''' </summary>
    ''' <remarks></remarks>
    Public Class KonverznePravidloZmena1 : Inherits KonverznePravidlo
        Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Konverzia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean

            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim lUspech As Boolean = False

            ' The rule's result equals the Boolean returned by the shared method.
            If PrepisHodnotuDruhPolozkyRozvadzaca(oAplikaciaData) Then lUspech = True

            Return lUspech
        End Function

    End Class
End Class
