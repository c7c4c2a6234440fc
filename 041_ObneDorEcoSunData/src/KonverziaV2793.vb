' Asks the base class to convert the DalsieSkladoveKarty column of tOoppKarta through
' KonvertujPoleNadrocna. On the SQLiteEx engine the column is left alone. The single rule is
' registered once and reports the result of that step.
Imports ObneDor.Fw.Data

''' <summary>
''' Prisposobenie tabulky tOoppKarta na Calculated položku
''' </summary>
''' <remarks></remarks>

Public Class KonverziaV2793 : Inherits KonverzBase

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
            ' On SQLiteEx the rule returns True at once, so the column conversion never runs
            ' there.
            If SqlDataHelper.GetSQLEngineType(oAplikaciaData) = eSQLEngineType.SQLiteEx Then
                'Pre SQLiteEx sa nic nedeje
                Return True
            End If

            Dim lUspech As Boolean = True
            ' lUspech starts as True and drops to False only when KonvertujPoleNadrocna returns
            ' False.
            If MyBase.KonvertujPoleNadrocna(GetType(tOoppKarta), "DalsieSkladoveKarty") = False Then lUspech = False

            Return lUspech
        End Function

    End Class
End Class
