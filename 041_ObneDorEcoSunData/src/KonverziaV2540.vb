' Defines a conversion step with one registered rule whose Konvertuj returns success without
' changing any data. The rule also contains a helper that copies the read, new, change and delete
' flags from one agenda permission record onto another. Initialisation adds the rule only when the
' list is empty, and validation always passes.
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Utils
Imports ObneDor.Fw.Data

Public Class KonverziaV2540
    Inherits KonverzBase

    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        ' The rule is registered only while the list is empty, which prevents duplicates on
        ' repeated initialisation.
        If Pravidla.Count = 0 Then

            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)

        End If

    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Parameter
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical
        End Sub
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim Uspech As Boolean = True

            Dim JeToPriVyvojariTesteri As Boolean = False

            Return Uspech

        End Function

        ''' <summary>
        ''' The four flags are copied only when both records exist, and the method then returns
        ''' True. If either record is Nothing, nothing is written and it returns False. For example,
        ''' an original record with Citanie True and Vymaz False leaves the new record with Citanie
        ''' True and Vymaz False, replacing whatever values it held before.
        ''' </summary>
        Private Function AktualizujNoveOpravneniaPovodnymi(noveOpravenie As tOpravnenieAgenda, povodneOpravnenie As tOpravnenieAgenda) As Boolean
            If noveOpravenie IsNot Nothing AndAlso povodneOpravnenie IsNot Nothing Then
                noveOpravenie.Citanie = povodneOpravnenie.Citanie
                noveOpravenie.Novy = povodneOpravnenie.Novy
                noveOpravenie.Zmena = povodneOpravnenie.Zmena
                noveOpravenie.Vymaz = povodneOpravnenie.Vymaz
                Return True
            Else
                Return False
            End If
        End Function
    End Class
End Class
