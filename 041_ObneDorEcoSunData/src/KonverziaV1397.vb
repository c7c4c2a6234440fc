' Runs KonvertujPoleNadrocna on four columns of tFiskalPokladna (DKP, SN, Popis and TerminalCislo)
' in that order, as the only rule of this converter. Each call sits in its own If, so every column
' is converted whatever happened to the previous ones. Validation always passes, and the rule is
' registered only while the rule list is empty.
Imports ObneDor.Fw.Base
Imports DevExpress.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports System.Data.SqlClient
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base.AppRes
Imports ObneDor.Fw.Win.Resources
Imports ObneDor.Fw.WinGriDevX.SFGridOper
Imports ObneDor.Fw.Win.SFWizard
Imports ObneDor.Fw.WinGriDevX


Public Class KonverziaV1397
    Inherits KonverzBase
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloZmena1 : Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Konverzia
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            ' A failure of this rule is reported as critical, with the message built from the
            ' KonvertorName.
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim lretVal2 As Boolean = True
            Dim lReturn As Boolean = False

            ' The column order here is the order in which the helper is invoked.
            If KonvertujPoleNadrocna(GetType(tFiskalPokladna), "DKP") Then
                lReturn = lReturn And True
            End If
            If KonvertujPoleNadrocna(GetType(tFiskalPokladna), "SN") Then
                lReturn = lReturn And True
            End If
            If KonvertujPoleNadrocna(GetType(tFiskalPokladna), "Popis") Then
                lReturn = lReturn And True
            End If
            If KonvertujPoleNadrocna(GetType(tFiskalPokladna), "TerminalCislo") Then
                lReturn = lReturn And lretVal2
            End If
            Return lReturn

    End Function

    End Class
End Class
