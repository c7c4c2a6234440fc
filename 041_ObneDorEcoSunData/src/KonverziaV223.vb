' Registers one automatic conversion rule that converts the Zadanie field of tUloha through
' KonvertujPoleNadrocna, inherited from the rule's base class. The rule's constructor fixes its
' kind, a message formatted with KonvertorName and a critical error type.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Public Class KonverziaV223
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()

        ' The rule is added only when base initialization left the list empty, so running this
        ' again does not register it twice.
        If Me.Pravidla.Count = 0 Then
            MyBase.PridajPravidlo(New KonverznePravidloZmena1(Me.oAplikaciaData), Me)
        End If

    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo


        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)

            Me.Druh = eDruhKonverzie.Automaticka
            Me.Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, Me.KonvertorName)

            Me.TypChyby = DXErrorProvider.ErrorType.Critical

        End Sub


        ''' <summary>
        ''' No precondition is checked, so the rule always counts as valid and conversion is never
        ''' blocked here.
        ''' </summary>
        Public Overrides Function Validacia() As Boolean
            Return True
        End Function


        Public Overrides Function Konvertuj() As Boolean


            ' Passes back exactly the Boolean that the field conversion returns for
            ' tUloha.Zadanie.
            If Me.KonvertujPoleNadrocna(GetType(tUloha), NameOf(tUloha.Zadanie)) = True Then
                Return True
            Else
                Return False
            End If


        End Function


    End Class


End Class
