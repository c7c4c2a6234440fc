' Turns the TypIstenia enum value of each tIstenieRozvadzaca into a link to a tDruhIstenia record
' named after that value. GetListEnumTypIstenia supplies the value-to-name table.
' PrepisHodnotuDruhIstenia uses it to find or create one named record per kind and assigns it to
' DruhIstenia. The nested rule calls that shared method from Konvertuj.
Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering

''' <summary>
''' Zmena hodnoty Enumu pri Druhu istenia
''' </summary>
''' <remarks></remarks>

Public Class KonverziaV1118 : Inherits KonverzBase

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
    ''' The keys are the four listed eTypIstenia values. Because the return type is Object, indexing
    ''' the result later is late-bound.
    ''' </summary>
    Private Shared Function GetListEnumTypIstenia() As Object
        Dim retVal As New Dictionary(Of Integer, String)

        retVal.Add(eTypIstenia.IsticMCB, "Istič")
        retVal.Add(eTypIstenia.PrudovyChranic, "Prúdový chránič")
        retVal.Add(eTypIstenia.ChraničsIsticom, "Prúdový chránič s ističom")
        retVal.Add(eTypIstenia.Poistka, "Poistka")

        Return retVal
    End Function

    Public Shared Function PrepisHodnotuDruhIstenia(lAplikaciaData As AplikaciaData) As Boolean
        Dim lUspech As Boolean = False
        Dim lUow As UnitOfWorkEcoSun
        ' A new unit of work is built from the TypUow type configured in the shared application
        ' data, with the application data passed to its constructor.
        lUow = CType(Activator.CreateInstance(lAplikaciaData.SpolocneAppData.TypUow, New Object() {lAplikaciaData}), UnitOfWorkEcoSun)

        Dim lIsteniaRozvadzaca As New XPCollectionSun(Of tIstenieRozvadzaca)(lUow, True)

        Dim lDI As tDruhIstenia
        Dim lHodnotaEnumu As Integer = eTypIstenia.NonSpecified
        Dim lHodnotaStrVariable As String
        Dim lSlovnik = GetListEnumTypIstenia()

        For Each lIstenieRozvadzaca As tIstenieRozvadzaca In lIsteniaRozvadzaca
            lHodnotaEnumu = lIstenieRozvadzaca.TypIstenia
            ' Records whose TypIstenia is NonSpecified are left without a DruhIstenia.
            If lHodnotaEnumu <> eTypIstenia.NonSpecified Then
                If lSlovnik(lHodnotaEnumu) IsNot Nothing Then
                    lHodnotaStrVariable = lSlovnik(lHodnotaEnumu).ToString()
                    If lHodnotaStrVariable IsNot Nothing Then
                        ' Finding by Nazov first makes records of the same type share one
                        ' tDruhIstenia. For example, every Poistka record points at the one row
                        ' named "Poistka".
                        lDI = lUow.FindObject(Of tDruhIstenia)(CriteriaOperator.Parse("Nazov = ?", lHodnotaStrVariable))
                        If lDI Is Nothing Then
                            lDI = New tDruhIstenia(lUow)
                            lDI.Nazov = lHodnotaStrVariable
                            ' Committing the new row at once lets the next record with the same
                            ' value find it rather than insert a duplicate name.
                            lDI.SaveAndCommit()
                        End If
                        'prerobenie
                        lIstenieRozvadzaca.DruhIstenia = lDI
                        ' Each record is saved and committed separately inside the loop, not in
                        ' one batch at the end.
                        lIstenieRozvadzaca.SaveAndCommit()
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

            ' Konvertuj returns exactly what PrepisHodnotuDruhIstenia returns.
            If PrepisHodnotuDruhIstenia(oAplikaciaData) Then lUspech = True

            Return lUspech
        End Function

    End Class
End Class
