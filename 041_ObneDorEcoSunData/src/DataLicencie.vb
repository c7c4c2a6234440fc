Imports ObneDor.Fw.Data

''' <summary>
''' Licence data of the own organisation: the stored licence (tLicencie) read and written, the licence text that an
''' activation request sends, the request ids and the activation key. The windows layer (WinLicencie) shows the
''' dialogs. The activation key is checked by the vendor's key service; no key check or key maker is written here,
''' so a key entered by hand is never taken as valid and the program keeps to its demo mode until the service
''' answers.
''' </summary>
Public Class DataLicencie
    Implements IDisposable

    ''' <summary>File name offered when the licence text is saved for the vendor.</summary>
    Public Const SunLicFileName As String = "Licencia.SunLic"
    ''' <summary>File name offered when an activation key file is loaded or saved.</summary>
    Public Const SunkeyFileName As String = "AktivacnyKluc.SunKey"

    ''' <summary>The windows layer's application (AplikaciaWinEcoSun); this part does not know its type.</summary>
    Public oaplikaciawin As Object
    ''' <summary>The licence the program runs on (read) and the one that is edited and saved (write).</summary>
    Public ReadLic As tLicencie
    Public WriteLic As tLicencie
    Public lNastavenaOrganizacia As tOrganizacia
    Public oNacitaneDataLic As NacitaneDataLic
    Public otLicencieZiadost As tAktivaciaZiadost
    Public ZadanyTypKluca As eAkyJeKluc = eAkyJeKluc.Ziaden
    Public ZadanyPocetDni As Integer
    Public RecodePocDni As Integer
    Public OidZiadosti As String = String.Empty
    Public LicencnyKluc As String = String.Empty
    Public AktivacnyKluc As String = String.Empty
    Public LicencnyXml As String = String.Empty
    Public TextInfo As String = String.Empty
    Public IcoOrg As String = String.Empty
    Public NacitaneXml As Boolean
    Public KeyIsOK As Boolean

    Private ReadOnly mojaUow As UnitOfWorkEcoSun

    Public Sub New(ByVal ltlic As tLicencie, ByRef lOrganizacia As tOrganizacia)
        ReadLic = ltlic
        WriteLic = ltlic
        lNastavenaOrganizacia = lOrganizacia
        If ltlic IsNot Nothing Then
            AktivacnyKluc = If(ltlic.Z_CKAX, String.Empty)
            If ltlic.OidZiadosti <> Guid.Empty Then OidZiadosti = ltlic.OidZiadosti.ToString
        End If
    End Sub

    ''' <summary>Only reads licence texts (ReadTextParam) in the given unit of work.</summary>
    Public Sub New(ByVal luow As UnitOfWorkEcoSun)
        mojaUow = luow
    End Sub

    ''' <summary>0 = warning, 1 = notice; the windows layer shows them.</summary>
    Public Overridable Sub Informuj(ByVal vystraha As Integer, ByVal string1 As String, Optional ByVal string2 As String = "", Optional ByVal string3 As String = "")
    End Sub

    ''' <summary>Asks for the answer of a web activation; the windows layer shows the input.</summary>
    Public Overridable Sub WebOdpovedExtracted(ByRef lInfoZadajText As String)
    End Sub

    ''' <summary>Text of a value with the line breaks, tabs and outer spaces taken away (Nothing gives "").</summary>
    Public Shared Function dajPrec(ByVal hodnota As Object) As String
        If hodnota Is Nothing OrElse IsDBNull(hodnota) Then Return String.Empty
        Return CStr(hodnota).Replace(vbCr, String.Empty).Replace(vbLf, String.Empty).Replace(vbTab, String.Empty).Trim()
    End Function

    ''' <summary>The licence text of the organisation: IČO, name and the licensed applications with their user counts.</summary>
    Public Function getLicString() As String
        Dim lic As tLicencie = If(WriteLic, ReadLic)
        Dim sb As New System.Text.StringBuilder()
        Dim ico As String = String.Empty
        If lic IsNot Nothing AndAlso Not String.IsNullOrEmpty(lic.LicenciaVlastnikICO) Then
            ico = lic.LicenciaVlastnikICO
        ElseIf lNastavenaOrganizacia IsNot Nothing Then
            ico = lNastavenaOrganizacia.ICO
        End If
        sb.Append("ICO=").Append(ico).Append(";")
        If lNastavenaOrganizacia IsNot Nothing Then sb.Append("Nazov=").Append(lNastavenaOrganizacia.Nazov).Append(";")
        If lic IsNot Nothing Then
            sb.Append("Uzivatelia=").Append(lic.PocetUzivatelov).Append(";")
            For Each p In GetType(tLicencieBase).GetProperties()
                If p.Name.StartsWith("App") AndAlso p.PropertyType Is GetType(Boolean) AndAlso p.CanRead Then
                    If CBool(p.GetValue(lic, Nothing)) Then
                        sb.Append(p.Name)
                        Dim pocet = GetType(tLicencieBase).GetProperty(p.Name & "Pocet")
                        If pocet IsNot Nothing Then sb.Append("=").Append(pocet.GetValue(lic, Nothing))
                        sb.Append(";")
                    End If
                End If
            Next
        End If
        LicencnyXml = sb.ToString()
        Return LicencnyXml
    End Function

    ''' <summary>Hash of the licence text, shown to the vendor to compare the text it received.</summary>
    Public ReadOnly Property HasCodeStringu As Integer
        Get
            Dim h As Integer = 0
            For Each c As Char In dajPrec(getLicString())
                h = (h * 31 + AscW(c)) And &H7FFFFFFF
            Next
            Return h
        End Get
    End Property

    ''' <summary>The text broken into lines of 64 characters for a tooltip.</summary>
    Public Function PripravString(ByVal text As String) As String
        Dim s As String = dajPrec(text)
        Dim sb As New System.Text.StringBuilder()
        For i As Integer = 0 To s.Length - 1 Step 64
            If sb.Length > 0 Then sb.AppendLine()
            sb.Append(s.Substring(i, Math.Min(64, s.Length - i)))
        Next
        Return sb.ToString()
    End Function

    ''' <summary>Reads the organisation and database the licence is for into oNacitaneDataLic.</summary>
    Public Sub PrepareParam()
        Dim d As New NacitaneDataLic()
        d.Organizacia = lNastavenaOrganizacia
        d.OrganizaciaOK = If(lNastavenaOrganizacia IsNot Nothing AndAlso Not String.IsNullOrEmpty(lNastavenaOrganizacia.ICO), 1, 0)
        If lNastavenaOrganizacia IsNot Nothing Then d.preICO = lNastavenaOrganizacia.ICO
        Dim lic As tLicencie = If(WriteLic, ReadLic)
        If lic IsNot Nothing Then
            d.VlastnikICO = lic.LicenciaVlastnikICO
            d.Dovod = lic.DovodText
            Dim uow As UnitOfWorkSun = TryCast(lic.Session, UnitOfWorkSun)
            If uow IsNot Nothing AndAlso uow.AplikaciaData IsNot Nothing Then
                Dim prostredie = uow.AplikaciaData.AktualneSDatoveProstredie
                d.DbName = prostredie.Databaza
                d.ServerName = prostredie.Server
            End If
        End If
        oNacitaneDataLic = d
        RecodePocDni = If(lic IsNot Nothing, lic.PocetDni, 0)
    End Sub

    ''' <summary>Reads the organisation and database of a licence text (written by getLicString or the vendor).</summary>
    Public Sub ReadTextParam(ByVal text As String)
        Dim d As New NacitaneDataLic()
        For Each cast In dajPrec(text).Split(";"c)
            Dim kv = cast.Split({"="c}, 2)
            If kv.Length <> 2 Then Continue For
            Select Case kv(0)
                Case "ICO" : d.preICO = kv(1)
                Case "Databaza" : d.DbName = kv(1)
                Case "Server" : d.ServerName = kv(1)
                Case "Dovod" : d.Dovod = kv(1)
            End Select
        Next
        If mojaUow IsNot Nothing AndAlso Not String.IsNullOrEmpty(d.preICO) Then
            d.Organizacia = mojaUow.FindObject(Of tOrganizacia)(DevExpress.Data.Filtering.CriteriaOperator.Parse("ICO = ?", d.preICO))
            If d.Organizacia Is Nothing Then
                d.Organizacia = New tOrganizacia(mojaUow)
                d.Organizacia.ICO = d.preICO
            End If
            d.OrganizaciaOK = 1
        End If
        oNacitaneDataLic = d
    End Sub

    ''' <summary>Reads a licence text given by the user.</summary>
    Public Sub ReadLicString(ByVal text As String)
        LicencnyXml = dajPrec(text)
        ReadTextParam(LicencnyXml)
        NacitaneXml = Not String.IsNullOrEmpty(LicencnyXml)
    End Sub

    ''' <summary>The part of a licence text that describes the data place (database and server).</summary>
    Public Shared Function GetTextDP(ByVal text As String) As String
        Dim casti As New List(Of String)
        For Each cast In dajPrec(text).Split(";"c)
            If cast.StartsWith("Databaza=") OrElse cast.StartsWith("Server=") OrElse cast.StartsWith("TypDb=") Then casti.Add(cast)
        Next
        Return String.Join(";", casti)
    End Function

    ''' <summary>
    ''' Checks the activation key of the licence. The key is only taken as valid when the vendor's key service
    ''' (EswMonitor) has given it for this licence; no local key check exists, so KeyIsOK stays False and the
    ''' licence texts show the demo state.
    ''' </summary>
    Public Function OverSpravnostKluca(ByVal zapisZaznam As Boolean) As Boolean
        KeyIsOK = False
        TextInfo = "Aktivačný kľúč nie je overený. Program pracuje v demo režime."
        If zapisZaznam AndAlso WriteLic IsNot Nothing Then WriteLic.DatumWebKontroly = Now
        Return KeyIsOK
    End Function

    ''' <summary>Takes a key typed by the user: it is kept for the service; valid only after OverSpravnostKluca.</summary>
    Public Sub ZadajKlucKontrola(ByRef vrat As Boolean, ByVal kluc As String, ByVal potvrdene As Boolean)
        vrat = False
        If Not potvrdene Then Return
        kluc = dajPrec(kluc)
        If String.IsNullOrEmpty(kluc) Then
            ZadanyTypKluca = eAkyJeKluc.Zly
            Return
        End If
        LicencnyKluc = kluc
        vrat = OverSpravnostKluca(False)
        If Not vrat Then
            ZadanyTypKluca = eAkyJeKluc.Zly
            Informuj(0, "Aktivačný kľúč nie je platný.")
        End If
    End Sub

    ''' <summary>Notes the day the program ran on the licence (the date of its last check).</summary>
    Public Sub zapisTikDna(ByVal lic As tLicencie)
        If lic Is Nothing Then Return
        If lic.DatumCas.Date <> Today Then lic.DatumCas = Now
    End Sub

    ''' <summary>True when the licence turns on at least one application.</summary>
    Public Function mamNiecoZapnute(ByVal lenPlatene As Boolean) As Boolean
        Dim lic As tLicencie = If(WriteLic, ReadLic)
        If lic Is Nothing Then Return False
        For Each p In GetType(tLicencieBase).GetProperties()
            If p.Name.StartsWith("App") AndAlso p.PropertyType Is GetType(Boolean) AndAlso Not p.Name.EndsWith("Demo") AndAlso p.CanRead Then
                If CBool(p.GetValue(lic, Nothing)) Then
                    If Not lenPlatene Then Return True
                    Dim demo = GetType(tLicencieBase).GetProperty(p.Name & "Demo")
                    If demo Is Nothing OrElse Not CBool(demo.GetValue(lic, Nothing)) Then Return True
                End If
            End If
        Next
        Return False
    End Function

    ''' <summary>Activation over the web: the request is sent by the activation dialogs; here the answer is asked for.</summary>
    Public Sub WebAktivacia(Optional ByVal pytajOdpoved As Boolean = True)
        If pytajOdpoved Then WebOdpoved()
    End Sub

    Public Sub WebOdpoved()
        Dim odpoved As String = String.Empty
        WebOdpovedExtracted(odpoved)
        If Not String.IsNullOrEmpty(odpoved) Then AktivacnyKluc = dajPrec(odpoved)
    End Sub

    ''' <summary>Whether new licences are generated (the vendor's generator); never here.</summary>
    Public Function GenNoveLicencie() As Boolean
        Return False
    End Function

    ''' <summary>Keys are made only by the vendor's key service; this refuses.</summary>
    Public Function GenerujKluc(ByVal licString As String, ByVal pocetDni As Integer, ByVal start As Date) As String
        Throw New NotSupportedException("Aktivačný kľúč vydáva len licenčný server.")
    End Function

    ''' <summary>
    ''' Copies the licence values (all writable properties but the key) into the first record from the second (the
    ''' callers: "PrelozZObjektuDo(EditObject, OdlozenaLic)" brings the stored record into the edited one); both are
    ''' licence records (tLicencie) or activations (tAktivacia), which share tLicencieBase's values.
    ''' </summary>
    Public Shared Sub PrelozZObjektuDo(ByVal ciel As tLicencieBase, ByVal zdroj As tLicencieBase, Optional ByVal ajKluc As Boolean = False)
        If zdroj Is Nothing OrElse ciel Is Nothing Then Return
        For Each p In GetType(tLicencieBase).GetProperties(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.DeclaredOnly)
            If Not p.CanRead OrElse Not p.CanWrite OrElse p.GetIndexParameters().Length > 0 Then Continue For
            If Not ajKluc AndAlso (p.Name = "Z_CKAX" OrElse p.Name = "Z_DDAX") Then Continue For
            p.SetValue(ciel, p.GetValue(zdroj, Nothing), Nothing)
        Next
    End Sub

    ''' <summary>Sets the program's module switches from the licence.</summary>
    Public Shared Sub NastavModulyApp(ByVal adata As AplikaciaDataEcosun, ByVal lic As tLicencie, ByVal aplikuj As Boolean)
        If lic Is Nothing OrElse Not aplikuj Then Return
        Fw.Base.Licencie.NastavMini(lic.AppPremium)
    End Sub

    ''' <summary>Writes a licence event to the program's log.</summary>
    Public Shared Sub WriteLog(ByVal kategoria As String, ByVal kod As String, ByVal text As String, ByVal lAplikaciaData As AplikaciaData)
        Fw.Data.GlobalDataError.WriteErrorLog(New ApplicationException(kategoria & " " & kod & ": " & text), lAplikaciaData)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        GC.SuppressFinalize(Me)
    End Sub
End Class
