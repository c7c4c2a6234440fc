' Adds one structural-check rule with two independent steps. First it runs KonvertujPoleRocna on
' the "StaryTyp" field of tDokladFS. Then, in its own UnitOfWorkEcoSun, it sets MailSablona on the
' tDokladTyp whose Kod is "450-00". The returned flag reflects only the first step.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.DXErrorProvider

Public Class KonverziaRocnaV3531
    Inherits KonverzBase

    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        MyBase.New(lAplikaciaData)
    End Sub

    Public Overrides Sub InicializaciaPravidiel()
        MyBase.InicializaciaPravidiel()
        If Pravidla.Count = 0 Then
            PridajPravidlo(New KonverznePravidloZmena1(oAplikaciaData), Me)
        End If
    End Sub

    ' definicia konverznych pravidiel, ktore sa aplikuju pri kontrole struktury databazy
    ' novo pridane konverzne pravidlo treba vlozit na prve volne zaujate cislo
    Public Class KonverznePravidloZmena1
        Inherits KonverznePravidlo

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
            Druh = eDruhKonverzie.eKontrolaStruktury
            Sprava = String.Format(My.Resources.Konverzia_na_tabulke_0_neprebe, KonvertorName)
            TypChyby = ErrorType.Critical
        End Sub

        Public Overrides Function Validacia() As Boolean
            Return True
        End Function

        Public Overrides Function Konvertuj() As Boolean
            Dim Uspesne As Boolean = True

            ' A failure here clears Uspesne but does not stop the method; the template update
            ' below still runs.
            If KonvertujPoleRocna(GetType(tDokladFS), "StaryTyp") = False Then
                Uspesne = False
            End If

            Using XPSession As New UnitOfWorkEcoSun(oAplikaciaData)
                Dim XPCollection As New XPQuery(Of tDokladTyp)(XPSession)
                ' FirstOrDefault gives Nothing when no record has Kod "450-00"; if several match,
                ' only the first is changed.
                Dim tt As tDokladTyp = (From p In XPCollection Where p.Kod = "450-00" Select p).FirstOrDefault

                If (Not tt Is Nothing) Then
                    tt.MailSablona = "~MailTuzemskyOVPFDov.rtf"
                    XPSession.CommitChanges()
                End If
            End Using

            ' True exactly when the "StaryTyp" conversion succeeded; whether the template record
            ' existed has no effect.
            Return Uspesne
        End Function
    End Class
End Class
