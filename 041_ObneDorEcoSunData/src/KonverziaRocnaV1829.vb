' Yearly conversion rule that passes twenty-nine fields of tDanovePriznanieVykaz to the base
' KonvertujPoleRocna, one field at a time through a small helper. Before any field is touched, a
' short-lived unit of work is opened only to read the database engine type, and databases on the
' PostgreNative engine skip the whole conversion. The outer class registers the rule once, and the
' nested class carries its kind, message and severity.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class KonverziaRocnaV1829
    Inherits KonverzBase

    Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        ' The rule is added only to an empty list, so a repeated initialization does not register
        ' it twice.
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If

    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            MyBase.Druh = eDruhKonverzie.Rocna
            Sprava = String.Format(My.Resources.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean

            ' Returning inside Using still disposes the unit of work, which exists here only to
            ' learn the engine type.
            Using uow As New UnitOfWorkEcoSun(oAplikaciaData)
                Select Case uow.SQLEngineType
                    Case eSQLEngineType.PostgreNative
                        Return True
                End Select
            End Using

            Dim result As Boolean = False

            ' Each call threads the running result through KonvertujPole, and the field order here
            ' is the order of processing.
            result = KonvertujPole("S01r01DIC", result)
            result = KonvertujPole("S01r02ICO", result)
            result = KonvertujPole("S01r03PravnaForma1", result)
            result = KonvertujPole("S01r03PravnaForma2", result)
            result = KonvertujPole("S01r07SupisneCislo", result)
            result = KonvertujPole("S01r08psc", result)
            result = KonvertujPole("S01r10stat", result)
            result = KonvertujPole("S01r11telefon", result)
            result = KonvertujPole("S01r14supisneCislo", result)
            result = KonvertujPole("S01r15psc", result)
            result = KonvertujPole("S01r17pocetPrevadzkarni", result)
            result = KonvertujPole("S12prijimatelICO", result)
            result = KonvertujPole("S12prijimatelCislo", result)
            result = KonvertujPole("S12prijimatelPSC", result)
            result = KonvertujPole("S13Meno", result)
            result = KonvertujPole("S13Titul", result)
            result = KonvertujPole("S13TitulZa", result)
            result = KonvertujPole("S13Cislo", result)
            result = KonvertujPole("S13PSC", result)
            result = KonvertujPole("S13stat", result)
            result = KonvertujPole("S13telefon", result)
            result = KonvertujPole("S14par13softver", result)
            result = KonvertujPole("S14par13cislo", result)
            result = KonvertujPole("S15ciele", result)
            result = KonvertujPole("S16prijimatel1ico", result)
            result = KonvertujPole("S16prijimatel1psc", result)
            result = KonvertujPole("S16prijimatel2ico", result)
            result = KonvertujPole("S16prijimatel2psc", result)
            result = KonvertujPole("S13platbaIBAN", result)

            Return result
        End Function

        ''' <summary>
        ''' Converts one named field of tDanovePriznanieVykaz through the base KonvertujPoleRocna
        ''' and hands the running result back to the caller.
        ''' </summary>
        Private Function KonvertujPole(ByVal pole As String, ByVal result As Boolean) As Boolean
            Dim boolToReturn As Boolean = True
            If MyBase.KonvertujPoleRocna(GetType(tDanovePriznanieVykaz), pole) Then result = result And boolToReturn
            Return result
        End Function

    End Class

End Class
