' Wraps the Daktela API client for the application. The constructor reads the global settings and
' builds the client with the access token when one is set, and otherwise with a user name and
' password. The instance methods send a single SMS, test the connection and read the client's log
' files. The shared SendSMS takes a case or invoice record and picks its organisation's mobile or
' phone number. It merges a mail template into plain text, sends it through a new service instance
' and records the outcome as an event on the record.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Daktela.API
Imports ObneDor.EcoSun.Data.Daktela.API.Models
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Namespace Global.ObneDor.EcoSun.Data
Public Class DaktelaService
    Private ReadOnly ADE As AplikaciaDataSelnerix
    Private ReadOnly Daktela As DaktelaApiClient

    Private _nastaveniaGlobal As tNastaveniaSelneRixGlobal
    ''' <summary>
    ''' Loads the global settings on first access and reuses the cached object afterwards.
    ''' </summary>
    Private ReadOnly Property NastaveniaGlobal As tNastaveniaSelneRixGlobal
        Get
            If _nastaveniaGlobal Is Nothing Then
                _nastaveniaGlobal = ADE.Nastavenia.Global
            End If
            Return _nastaveniaGlobal
        End Get
    End Property

    Public Sub New(ByVal ADE As AplikaciaDataSelnerix)
        Me.ADE = ADE

        Dim nazovInstancie As String = NastaveniaGlobal.CrmDaktelaNazovInstancie
        ' A non-empty access token takes precedence, and the stored name and password are then
        ' ignored.
        If Not String.IsNullOrEmpty(NastaveniaGlobal.CrmDaktelaAccessToken) Then
            'prihlásenie cez token
            Dim accessToken As String = NastaveniaGlobal.CrmDaktelaAccessToken

            Daktela = New DaktelaApiClient(ADE, nazovInstancie, accessToken)
        Else
            'prihlásenie cez login
            Dim username As String = NastaveniaGlobal.CrmDaktelaMeno
            Dim password As String = NastaveniaGlobal.CrmDaktelaHeslo

            Daktela = New DaktelaApiClient(ADE, nazovInstancie, username, password)
        End If
    End Sub

    ''' <summary>
    ''' The log file name is joined to the log directory, and callers use only the directory part of
    ''' this path.
    ''' </summary>
    Public Function DajLogCestu() As String
        Return IO.Path.Combine(ADE.Cesty.LogDir, Daktela.logFileNazov)
    End Function

    Public Function DajDetailDatumLog(datum As Date) As (Boolean, String)
        Dim sCestaLogu As String = DajLogCestu()
        ' The ddMMyyyy format pads day and month to two digits and uses no separators.
        Dim sNazovSuboruLogu As String = $"{Daktela.logFileNazov}_{datum.ToString("ddMMyyyy")}.txt"
        Dim logCesta As String = IO.Path.Combine(IO.Path.GetDirectoryName(sCestaLogu), sNazovSuboruLogu)
        ' The path is built before this check, so the default Date value still produces a name but
        ' is rejected here.
        If datum = Nothing Then Return (False, "Nie je zvolený dátum")

        If Not IO.File.Exists(logCesta) Then Return (False, "Log s daným dátumom neexistuje")

        Try
            Dim sObsah As String = IO.File.ReadAllText(logCesta)
            Return (True, sObsah)
        Catch ex As Exception
            Return (False, $"Chyba: {ex.Message}")
        End Try
    End Function

    Public Function DajSMSLog() As (Boolean, String)
        Dim sCestaLogu As String = DajLogCestu()
        ' The SMS log is a single file, not one file per date.
        Dim logCesta As String = IO.Path.Combine(IO.Path.GetDirectoryName(sCestaLogu), $"{Daktela.logFileNazov}_SMS.txt")

        If Not IO.File.Exists(logCesta) Then Return (False, "Log neexistuje")

        Try
            Dim sOjsah As String = IO.File.ReadAllText(logCesta)
            Return (True, sOjsah)
        Catch ex As Exception
            Return (False, $"Chyba: {ex.Message}")
        End Try
    End Function

    ''' <summary>
    ''' Sends one SMS activity and passes the client's success flag and message through unchanged.
    ''' </summary>
    Public Async Function SendSMS(cislo As String, text As String) As Task(Of (Boolean, String))
        Dim aktivita As New ActivityRequestSMS With {.number = cislo, .text = text}
        Return Await Daktela.PostActivity(aktivita)
    End Function

    Public Shared Async Function SendSMS(objekt As XPObjectObneDor, sablona As tSablonaMail) As Task(Of (Boolean, String))
        Dim sPredmetMailu As String = String.Empty
        Dim sTelo As String = String.Empty
        Dim sCisloDoCrm As String = String.Empty

        Dim rocnik As XPCollectionSun = Nothing
        Dim ADE As AplikaciaDataSelnerix = Nothing

        If objekt Is Nothing Then Return (False, "Žiadny záznam")
        If sablona Is Nothing Then Return (False, "Šablóna musí byť zvolená")

        Dim povoleneTypy = {GetType(tPripad), GetType(tDokladODPFV)}
        ' Contains compares exact runtime types, so subclasses of the two allowed types are
        ' rejected.
        If Not povoleneTypy.Contains(objekt.GetType) OrElse Not objekt.HasMember("Organizacia") Then Return (False, "chybný typ")

        ' Late binding through Object reaches Organizacia, which the base type does not expose.
        Dim plainObj As Object = objekt

        If plainObj.Organizacia Is Nothing Then Return (False, "Nie je vyplená organizácia")

        If plainObj.Organizacia.Mobil Is Nothing AndAlso plainObj.Organizacia.Telefon Is Nothing Then Return (False, "Organizácia nemá vyplnenený mobil ani telefón")

        ' The mobile number is preferred, and the telephone number is used only when the mobile
        ' gives no number.
        sCisloDoCrm = plainObj.Organizacia.Mobil?.Cislo

        If sCisloDoCrm.IsEmpty Then sCisloDoCrm = plainObj.Organizacia.Telefon?.Cislo

        ' The template merge works on a collection, so the record is wrapped in a one-item
        ' collection.
        rocnik = New XPCollectionSun(objekt.Uow, objekt.GetType, False)
        rocnik.Add(objekt)
        ADE = objekt.oAplikaciaData

        Dim typ As eUdalostZaznamuTyp

        ' Only the two types accepted above can arrive here, and each one maps to its own event
        ' type.
        Select Case objekt.GetType
            Case GetType(tPripad) : typ = eUdalostZaznamuTyp.CaseMailPODATEHODNI
            Case GetType(tDokladODPFV) : typ = eUdalostZaznamuTyp.InvoiceEmailPODATEHODNI
        End Select

        MailyMerge.DajTeloAPredmetSablony(ADE, rocnik, sTelo, sPredmetMailu, sablona.CestaNazovSuboru, sablona.CestaNazovSuboru,
                                        True, "Mail", True)

        ' The merged body comes back as RTF and is reduced to plain text for the SMS.
        sTelo = DataSpolFun.DajRtfText(sTelo)

        Dim client As New DaktelaService(ADE)


        Dim vysledok As (Boolean, String)

        ' In developer mode on that one machine, nothing is sent and a success result is faked.
        If Systemove.VyvojarskyMod AndAlso Systemove.VratPocitacNazov() = "dev-pc01" Then
            vysledok = (True, "[neodosielane]")
        Else
            vysledok = Await client.SendSMS(sCisloDoCrm, sTelo)
        End If
        ' The event is written whatever the outcome, with line breaks flattened to spaces so the
        ' message stays on one line.
        objekt.VyrobUdalost(eUdalostZaznamu.Info, typ, String.Empty, vysledok.Item2.Replace(vbNewLine, " ").Replace(vbLf, " "))

        Return vysledok
    End Function

    Public Async Function JeKomunikaciaVPoriadkuTest() As Task(Of Boolean)
        Return Await Daktela.TestKomunikacie()
    End Function
End Class
End Namespace
