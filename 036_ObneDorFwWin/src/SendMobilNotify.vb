Imports System.Net
Imports System.Text
Imports System.Threading

''' <summary>
''' Odoslanie notifikácie (push správy) do mobilného zariadenia cez notifikačnú službu: zariadenie je dané
''' registračným ID (GcmRegistrationId), služba kľúčom jeho mobilnej aplikácie (GcmApiKey). Správa sa posiela
''' na pozadí; výsledok sa oznámi používateľovi.
''' </summary>
Public Class SendMobilNotify

    ''' <summary>Adresa notifikačnej služby (HTTP POST s JSON správou).</summary>
    Public Shared Property AdresaSluzby As String = "https://fcm.googleapis.com/fcm/send"

    ''' <summary>Posledná odpoveď služby (alebo text chyby); Nothing kým odoslanie neskončilo.</summary>
    Public Property Odpoved As String

    ''' <summary>Beží, kým sa odosiela; skončí, keď je výsledok oznámený.</summary>
    Public Property Uloha As Task

    ''' <summary>
    ''' Načíta zariadenie podľa Oid a pošle mu testovaciu správu na pozadí. Zariadeniu bez registračného ID
    ''' alebo aplikácii bez kľúča služby sa nič neposiela: používateľ dostane výstrahu.
    ''' </summary>
    Public Sub StartAsyncOperationTestNotifi(ByVal sprava As String, ByVal zariadenieOid As String, ByVal lAplikaciaData As ObneDor.Fw.Data.AplikaciaData)
        Dim registracia As String = Nothing
        Dim kluc As String = Nothing
        Using uow As New UnitOfWorkSun(lAplikaciaData)
            Dim zariadenie = TryCast(uow.GetObjectByKey(GetType(tMobilneZariadenia), New Guid(zariadenieOid)), tMobilneZariadenia)
            registracia = zariadenie?.GcmRegistrationId
            kluc = zariadenie?.oMobilnaAplikacia?.GcmApiKey
        End Using
        If String.IsNullOrEmpty(registracia) OrElse String.IsNullOrEmpty(kluc) Then
            Info.Vystraha("Zariadenie nemá registračné ID alebo jeho mobilná aplikácia nemá kľúč notifikačnej služby.")
            Exit Sub
        End If
        Dim ui = SynchronizationContext.Current
        Dim adresa = AdresaSluzby
        Uloha = Task.Run(Sub()
                             Dim ok As Boolean = Odoslat(adresa, kluc, registracia, sprava)
                             If ui Is Nothing Then
                                 Oznamit(ok)
                             Else
                                 ui.Send(Sub(x) Oznamit(ok), Nothing)
                             End If
                         End Sub)
    End Sub

    Private Sub Oznamit(ok As Boolean)
        If ok Then
            Info.Oznam("Správa bola odoslaná do zariadenia.")
        Else
            Info.Vystraha("Správu sa nepodarilo odoslať.", Odpoved)
        End If
    End Sub

    ''' <summary>Pošle správu službe; True, keď ju služba prijala pre zariadenie ("success" väčšie ako 0).</summary>
    Private Function Odoslat(adresa As String, kluc As String, registracia As String, sprava As String) As Boolean
        Dim telo As String = "{""registration_ids"":[" & Json(registracia) & "],""data"":{""message"":" & Json(sprava) & "}}"
        Try
            Using klient As New WebClient()
                klient.Encoding = Encoding.UTF8
                klient.Headers(HttpRequestHeader.ContentType) = "application/json"
                klient.Headers(HttpRequestHeader.Authorization) = "key=" & kluc
                Odpoved = klient.UploadString(adresa, "POST", telo)
            End Using
        Catch ex As WebException
            Odpoved = ex.Message
            Return False
        End Try
        Dim m = RegularExpressions.Regex.Match(Odpoved, """success""\s*:\s*(\d+)")
        Return m.Success AndAlso CInt(m.Groups(1).Value) > 0
    End Function

    Private Shared Function Json(text As String) As String
        Dim sb As New StringBuilder("""")
        For Each c As Char In If(text, "")
            Select Case c
                Case """"c : sb.Append("\""")
                Case "\"c : sb.Append("\\")
                Case Else
                    If AscW(c) < 32 Then sb.Append("\u" & AscW(c).ToString("x4")) Else sb.Append(c)
            End Select
        Next
        Return sb.Append("""").ToString
    End Function
End Class
