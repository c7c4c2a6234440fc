' Sets the preset packaging code CalririoPrednastavenyObal of the global settings row to "BL". The
' single rule opens its own unit of work, changes the first tNastaveniaOasisGlobal row and
' commits.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

''' <summary>
''' Zmena prednastaveného obalu v globálnych nastaveniach
''' </summary>
''' <remarks></remarks>

Public Class KonverziaV2732 : Inherits KonverzBase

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
            Dim lUspech As Boolean = False

            ' Using disposes the unit of work both after the commit and when an exception leaves
            ' the block.
            Using lUow As New UnitOfWorkEcoSun(oAplikaciaData)
                ' First throws if the table has no row, so this conversion expects the global
                ' settings row to exist. Only that first row is changed.
                Dim lEnoSunGlobal = (From n In New XPQuery(Of tNastaveniaOasisGlobal)(lUow)
                                     Select n).First()

                ' The value is overwritten regardless of what was stored before.
                lEnoSunGlobal.CalririoPrednastavenyObal = "BL"
                lUow.CommitChanges()
                ' lUspech becomes True only after CommitChanges returns without an exception.
                lUspech = True
            End Using


            Return lUspech
        End Function

    End Class
End Class
