' Copies the ERP and ZjednodusenyDoklad flags from each cash-journal entry's linked document onto
' the entry itself. It does this through a single conversion rule registered with the base
' converter. The rule's validation always passes, and the copy runs inside one unit of work.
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


Public Class KonverziaRocnaV2819

    Inherits KonverzBase
    Public Sub New(lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)

    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        ' The rule is added only while the list is empty, so initializing again does not register
        ' it a second time.
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.Konverzia
            ' Sprava is the message text built from the KonvertorName, and TypChyby marks a
            ' failure of this rule as critical.
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean

            Using lUow As New UnitOfWorkEcoSun(oAplikaciaData)
                Dim lData = From t In New XPQuery(Of tPenaznyDennik)(lUow)
                            Select t

                For Each t In lData
                    ' An entry with no linked document gives Nothing = True, which is not True, so
                    ' its flags stay as they are. Flags are only ever set here, never cleared.
                    If t.DennikDoklad?.ERP = True Then
                        t.ERP = True
                    End If
                    If t.DennikDoklad?.ZjednodusenyDoklad = True Then
                        t.ZjednodusenyDoklad = True
                    End If
                    ' Commits inside the loop, so each entry is saved before the next one is
                    ' processed.
                    lUow.CommitChanges()
                Next t

            End Using

            Return True
        End Function

    End Class

End Class
