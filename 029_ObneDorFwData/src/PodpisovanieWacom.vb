Imports System.Drawing
Imports System.IO
Imports System.Threading

''' <summary>
''' Trieda pre podpisovanie dokumentov na Wacom tablet
''' Vyuziva wgssSTU SDK
''' </summary>
Public Class PodpisovanieWacom

    ' Licencny kluc pre Wacom podpisovanie
    Private ReadOnly licenceKey As String

    ' Posledná chyba
    Private _lastException As Exception

    Public ReadOnly Property LastException As Exception
        Get
            Return _lastException
        End Get
    End Property

    Public Sub New(licenceKey As String)
        Me.licenceKey = licenceKey
    End Sub

    ''' <summary>
    ''' Zistí, či je Wacom zariadenie pripojené a funkčné
    ''' Používa wgssSTU SDK na kontrolu USB zariadenia
    ''' </summary>
    ''' <returns>True ak je zariadenie pripojené a funkčné, inak False</returns>
    Public Function JeZariadniePripojene() As Boolean
        ' Resetting the field means LastException reflects only this check.
        _lastException = Nothing

        Try
            ' Pokus o pripojenie k prvému dostupnému USB zariadeniu
            Dim usbDevices As wgssSTU.UsbDevices = New wgssSTU.UsbDevices()

            If usbDevices.Count = 0 Then
                Return False
            End If

            ' Pokus o pripojenie k prvému zariadeniu
            Dim tablet As wgssSTU.Tablet = New wgssSTU.Tablet()
            ' Only the first USB device is probed. With several tablets attached, the others
            ' are never checked.
            Dim errorCode As wgssSTU.IErrorCode = tablet.usbConnect(usbDevices(0), True)

            ' The connection is only a probe. It is closed at once, so the tablet is not held
            ' open when capture starts.
            If errorCode.value = 0 Then
                ' Zariadenie je pripojené, odpojíme ho
                tablet.disconnect()
                Return True
            End If

            ' Ak sme sa nedokázali pripojiť, zariadenie nie je dostupné
            Return False

        Catch ex As Exception
            _lastException = ex
            Debug.WriteLine("Chyba pri kontrole zariadenia Wacom: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Získa informácie o pripojených Wacom zariadeniach
    ''' </summary>
    ''' <returns>String s informáciami o zariadení</returns>
    Public Function ZiskajInfoZariadenia() As String
        ' LastException is set only on the exception path and is not reset in this method, so
        ' it may still hold an earlier error.
        Try
            ' Získaj USB zariadenia
            Dim usbDevices As wgssSTU.UsbDevices = New wgssSTU.UsbDevices()

            If usbDevices.Count = 0 Then
                ' No device, a failed connection and an exception all return the same "Wacom"
                ' string, so the caller cannot tell these cases apart from the result.
                Return "Wacom"
            End If

            ' Pripoj sa k prvému zariadeniu
            Dim tablet As wgssSTU.Tablet = New wgssSTU.Tablet()
            Dim errorCode As wgssSTU.IErrorCode = tablet.usbConnect(usbDevices(0), True)

            If errorCode.value <> 0 Then
                Return "Wacom"
            End If

            Try
                ' Získaj informácie o zariadení
                Dim info As wgssSTU.IInformation = tablet.getInformation()
                Dim modelName As String = info.modelName

                ' Skús získať serial number cez getUid2
                Dim serialNumber As String = Nothing
                Try
                    ' If getUid2 fails, getUid is tried next. If both fail, serialNumber stays
                    ' Nothing and the text is returned without "S/N".
                    serialNumber = tablet.getUid2()
                Catch
                    ' Ak getUid2 neexistuje, skús getUid
                    Try
                        serialNumber = tablet.getUid().ToString()
                    Catch
                        ' Ak ani getUid nefunguje, sériové číslo sa nepoužije
                    End Try
                End Try

                If Not String.IsNullOrEmpty(serialNumber) Then
                    Return String.Format("Wacom {0} (S/N: {1})", modelName, serialNumber)
                Else
                    Return String.Format("Wacom {0}", modelName)
                End If

            Finally
                ' The Finally block disconnects on every exit, including the Return statements
                ' above.
                tablet.disconnect()
            End Try

        Catch ex As Exception
            _lastException = ex
            Debug.WriteLine(String.Format("Chyba pri získavaní info zariadenia: {0}", ex.Message))
            Return "Wacom"
        End Try
    End Function

#Region "Metody pre prácu s dátami v pamäti"

    ''' <summary>
    ''' Zachytí podpis a biometrické dáta do pamäte
    ''' </summary>
    ''' <param name="messageClear">Krátka správa pre clear button</param>
    ''' <param name="messageSign">Dlhšia správa pre podpisovanie</param>
    ''' <param name="maxPokusy">Maximálny počet pokusov pri zlyhaní</param>
    ''' <param name="who">Záznam o identite kto sa podpisuje (optional)</param>
    ''' <param name="why">Záznam o dôvodoch podpisu (optional)</param>
    ''' <returns>VysledokPodpisu obsahujúci PNG obrázok a biometrické dáta, alebo Nothing</returns>
    Public Function ZachytitPodpisABiometriuDoPamete(
        Optional messageClear As String = "Zákazník",
        Optional messageSign As String = "Potvrdzujem prevzatie tovaru",
        Optional maxPokusy As Integer = 3,
        Optional who As String = Nothing,
        Optional why As String = Nothing) As VysledokPodpisu

        ' This throws instead of returning Nothing when no device is found. The backlight is
        ' not touched in that case. The check also resets LastException, so earlier errors are
        ' cleared before capture starts.
        If Not JeZariadniePripojene() Then
            Throw New InvalidOperationException("Zariadenie Wacom nie je pripojené.")
        End If

        ' Zapnúť podsvietenie displeja pre zachytávanie podpisu
        ZapnutPodsvietenie()

        ' Results that are Nothing or fail validation are retried after 1000 ms. Exceptions
        ' are retried after 500 ms, and the one on the last attempt is rethrown. A
        ' cancellation is rethrown at once. If maxPokusy is zero or less, no attempt runs: the
        ' backlight is switched on and off and Nothing is returned. With the default of 3 and
        ' every attempt invalid, the pauses alone add 2 seconds.
        For pokus As Integer = 1 To maxPokusy
            Try
                Dim vysledok As VysledokPodpisu = ZachytitJedenPokusABiometriuDoPamete(messageClear, messageSign, who, why)

                ' Overenie či vznikla reálna čiara (nie len bodka)
                If vysledok IsNot Nothing AndAlso vysledok.MaObrazok Then
                    ' A result that passed MaPodpisObsah is checked again here for the PNG
                    ' signature and for successful decoding. The result is returned only if
                    ' both succeed.
                    Dim podpisJeValidny = OveritPodpisVPameti(vysledok.ObrazokPNG)
                    If podpisJeValidny Then
                        Debug.WriteLine(String.Format("Podpis úspešne vytvorený na pokus {0}, veľkosť: {1} bytov, biometria: {2}",
                            pokus, vysledok.ObrazokPNG.Length, vysledok.MaBiometrickeData))
                        ' Vypnúť podsvietenie displeja
                        VypnutPodsvietenie()
                        Return vysledok
                    Else
                        Debug.WriteLine(String.Format("Pokus {0} - validácia dát v pamäti zlyhala", pokus))
                    End If
                End If

                ' Toto sa vykoná iba ak dáta zlyhali pri validácii, ale ešte neprekročil maxPokusy
                If pokus < maxPokusy Then
                    Debug.WriteLine(String.Format("Pokus {0} neúspešný, skúšam znovu...", pokus))
                    Threading.Thread.Sleep(1000) ' Krátka pauza medzi pokusmi
                End If

            Catch ex As OperationCanceledException
                Debug.WriteLine("Podpisovanie zrušené používateľom")
                ' The cancellation comes from ZpracovatChybuCapture on DynCaptCancel. It must
                ' stay caught before the general Exception handler, or a cancel would be
                ' retried.
                Throw ' Zrušenie používateľom - nerobíme retry

            Catch ex As Exception
                _lastException = ex
                Debug.WriteLine(String.Format("Pokus {0} zlyhal s chybou: {1}", pokus, ex.Message))

                If pokus = maxPokusy Then
                    Throw ' Posledný pokus zlyhal
                Else
                    Threading.Thread.Sleep(500) ' Pauza pred ďalším pokusom
                End If
            End Try
        Next

        ' Vypnúť podsvietenie displeja ak všetky pokusy zlyhali
        VypnutPodsvietenie()
        Return Nothing
    End Function

    ''' <summary>
    ''' Zachytí podpis do pamäte (pre spätnú kompatibilitu)
    ''' </summary>
    ''' <param name="messageClear">Krátka správa pre clear button</param>
    ''' <param name="messageSign">Dlhšia správa pre podpisovanie</param>
    ''' <param name="maxPokusy">Maximálny počet pokusov pri zlyhaní</param>
    ''' <returns>Byte pole s PNG obrázkom alebo Nothing</returns>
    Public Function ZachytitPodpisDoPamete(
        Optional messageClear As String = "Pre opakovanie stlačte CLEAR.",
        Optional messageSign As String = "Podpíšte sa a stlačte OK.",
        Optional maxPokusy As Integer = 3) As Byte()

        If Not JeZariadniePripojene() Then
            Throw New InvalidOperationException("Zariadenie Wacom nie je pripojené.")
        End If

        ' Zapnúť podsvietenie displeja pre zachytávanie podpisu
        ZapnutPodsvietenie()

        For pokus As Integer = 1 To maxPokusy
            Try
                Dim podpisData As Byte() = ZachytitPodpisJedenPokusDoPamete(messageClear, messageSign)

                ' Overenie či vznikla reálna čiara (nie len bodka)
                If podpisData IsNot Nothing AndAlso podpisData.Length > 0 Then
                    Dim podpisJeValidny = OveritPodpisVPameti(podpisData)
                    If podpisJeValidny Then
                        Debug.WriteLine(String.Format("Podpis úspešne vytvorený na pokus {0}, veľkosť: {1} bytov", pokus, podpisData.Length))
                        ' Vypnúť podsvietenie displeja
                        VypnutPodsvietenie()
                        Return podpisData
                    Else
                        Debug.WriteLine(String.Format("Pokus {0} - validácia dát v pamäti zlyhala", pokus))
                    End If
                End If

                ' Toto sa vykoná iba ak dáta zlyhali pri validácii, ale ešte neprekročil maxPokusy
                If pokus < maxPokusy Then
                    Debug.WriteLine(String.Format("Pokus {0} neúspešný, skúšam znovu...", pokus))
                    Threading.Thread.Sleep(1000) ' Krátka pauza medzi pokusmi
                End If

            Catch ex As OperationCanceledException
                Debug.WriteLine("Podpisovanie zrušené používateľom")
                Throw

            Catch ex As Exception
                _lastException = ex
                Debug.WriteLine(String.Format("Pokus {0} zlyhal s chybou: {1}", pokus, ex.Message))

                If pokus = maxPokusy Then
                    Throw
                Else
                    Threading.Thread.Sleep(500)
                End If
            End Try
        Next

        ' Vypnúť podsvietenie displeja ak všetky pokusy zlyhali
        VypnutPodsvietenie()
        Return Nothing
    End Function

    ''' <summary>
    ''' Jeden pokus o zachytenie podpisu do pamäte
    ''' </summary>
    ''' <param name="messageClear">Krátka správa pre clear button</param>
    ''' <param name="messageSign">Dlhšia správa pre podpisovanie</param>
    ''' <returns>Byte pole s PNG obrázkom alebo Nothing</returns>
    Private Function ZachytitPodpisJedenPokusDoPamete(messageClear As String, messageSign As String) As Byte()
        ' Wrapper pre spätnú kompatibilitu
        Dim vysledok = ZachytitJedenPokusABiometriuDoPamete(messageClear, messageSign, Nothing, Nothing)
        ' The biometric data is dropped here, and who and why are always passed as Nothing.
        Return If(vysledok IsNot Nothing, vysledok.ObrazokPNG, Nothing)
    End Function

    ''' <summary>
    ''' Jeden pokus o zachytenie podpisu s biometrickými dátami do pamäte
    ''' </summary>
    ''' <param name="messageClear">Krátka správa pre clear button</param>
    ''' <param name="messageSign">Dlhšia správa pre podpisovanie</param>
    ''' <param name="who">Záznam o identite kto sa podpisuje</param>
    ''' <param name="why">Záznam o dôvodoch podpisu</param>
    ''' <returns>VysledokPodpisu alebo Nothing</returns>
    Private Function ZachytitJedenPokusABiometriuDoPamete(messageClear As String, messageSign As String, Optional who As String = Nothing, Optional why As String = Nothing) As VysledokPodpisu
        Dim sigCtl As FLSIGCTLLib.SigCtl = Nothing
        Dim dynamicCapture As FlSigCaptLib.DynamicCapture = Nothing

        Try
            ' Vytvoriť SigCtl objekt pre backend spracovanie
            sigCtl = New FLSIGCTLLib.SigCtl() With {.Licence = licenceKey}

            ' Vytvoriť DynamicCapture pre užívateľské rozhranie
            dynamicCapture = New FlSigCaptLib.DynamicCapture()

            ' Príprava parametrov s ošetrením prázdnych hodnôt
            Dim whoParam = If(String.IsNullOrEmpty(who), CType(Microsoft.VisualBasic.VariantType.Null, Object), CType(who, Object))
            Dim whyParam = If(String.IsNullOrEmpty(why), CType(Microsoft.VisualBasic.VariantType.Null, Object), CType(why, Object))

            Dim captureRes = CType(dynamicCapture, FlSigCaptLib.IDynamicCapture3).Capture(sigCtl, messageClear, messageSign, whoParam, whyParam)

            ' The capture object is released as soon as Capture returns and the variable is
            ' cleared, so the Finally block does not release it a second time.
            UvolnitComObjekt(dynamicCapture)
            dynamicCapture = Nothing

            If captureRes = FlSigCaptLib.DynamicCaptureResult.DynCaptOK Then

                Thread.Sleep(500)

                ' Získať SigObj objekt z SigCtl pre prístup k podpisu
                Dim sigObj As FLSIGCTLLib.SigObj = CType(sigCtl.Signature, FLSIGCTLLib.SigObj)

                ' Renderovanie priamo do pamäti namiesto do súboru
                Debug.WriteLine("Renderujem podpis...")
                Dim podpisObsahPng = RenderDoMemory(sigObj)

                ' A render of Nothing or fewer than 500 bytes, or one with no visible pixel,
                ' makes this attempt return Nothing, and the caller's loop retries.
                If MaPodpisObsah(podpisObsahPng) Then
                    Debug.WriteLine(String.Format("Podpis OK: {0} bytov", podpisObsahPng.Length))

                    ' Vytvor VysledokPodpisu s PNG obrázkom
                    Dim vysledok As New VysledokPodpisu() With {
                        .ObrazokPNG = podpisObsahPng,
                        .DatumPodpisu = DateTime.Now
                    }

                    ' Extrahuj biometrické dáta z SigObj
                    Try
                        ' SigText obsahuje biometrické dáta
                        vysledok.BiometrickeDataSigText = sigObj.SigText
                        ' If SigText, Who or Why cannot be read, the field stays unset, but
                        ' the image is still returned. A result can therefore carry a PNG
                        ' without biometric data.
                        Debug.WriteLine(String.Format("Biometrické dáta (SigText) extrahované: {0} znakov", If(vysledok.BiometrickeDataSigText IsNot Nothing, vysledok.BiometrickeDataSigText.Length, 0)))
                    Catch ex As Exception
                        Debug.WriteLine(String.Format("Nepodarilo sa extrahovať biometrické dáta (SigText): {0}", ex.Message))
                    End Try

                    ' Extrahuj záznam o identite kto sa podpisoval
                    Try
                        vysledok.KtoPodpisal = sigObj.Who
                    Catch ex As Exception
                        ' Ignoruj ak nie je dostupné
                    End Try

                    ' Extrahuj záznam o dôvodoch podpisu
                    Try
                        vysledok.DovodPodpisu = sigObj.Why
                    Catch ex As Exception
                        ' Ignoruj ak nie je dostupné
                    End Try

                    Return vysledok
                Else
                    Debug.WriteLine(String.Format("Render bez obsahu ({0}B)", If(podpisObsahPng IsNot Nothing, podpisObsahPng.Length, 0)))
                    Return Nothing
                End If
            End If

            ' ZpracovatChybuCapture throws for every result, including unknown codes, so a
            ' capture that does not end in DynCaptOK always surfaces as an exception and never
            ' as Nothing.
            ZpracovatChybuCapture(captureRes)
            Return Nothing

        Finally
            If dynamicCapture IsNot Nothing Then UvolnitComObjekt(dynamicCapture)

            Try
                If sigCtl IsNot Nothing Then
                    ' This is a late-bound call. If SigCtl has no Dispose member, the
                    ' resulting exception is swallowed below, and sigCtl is then left to the
                    ' runtime.
                    CObj(sigCtl).Dispose()
                End If
            Catch

            End Try
        End Try
    End Function

    ''' <summary>
    ''' Renderuje podpis priamo do pamäti ako PNG byte pole
    ''' </summary>
    ''' <param name="sigObj">Podpis objekt zo SigCtl.Signature</param>
    ''' <returns>PNG dáta ako byte pole alebo Nothing</returns>
    Private Function RenderDoMemory(sigObj As FLSIGCTLLib.SigObj) As Byte()
        Try
            ' Použiť SigObj.RenderBitmap s prázdnym názvom súboru pre renderovanie do pamäti
            ' Výsledok bude base64 PNG dáta
            Dim rbRes As String = CStr(sigObj.RenderBitmap("", 150, 100, "image/png", 0.7, &HFF0000, 0, -1, -1, CType(&H492000, FLSIGCTLLib.RBFlags)))

            If Not String.IsNullOrEmpty(rbRes) Then
                ' A string that is not valid Base64 throws FormatException. It is caught
                ' below, and the method returns Nothing.
                Return Convert.FromBase64String(rbRes)
            End If
        Catch ex As Exception
            Debug.WriteLine(String.Format("RenderDoMemory chyba: {0}", ex.Message))
        End Try

        Return Nothing
    End Function

    ''' <summary>
    ''' Renderuje podpis do PNG súboru a načíta ho
    ''' </summary>
    ''' <param name="sigObj">Podpis objekt zo SigCtl.Signature</param>
    ''' <returns>PNG dáta ako byte pole alebo Nothing</returns>
    Private Function RenderDoSuboru(sigObj As FLSIGCTLLib.SigObj) As Byte()
        ' Vytvoriť názov dočasného PNG súboru
        Dim tmp As String = IO.Path.Combine(IO.Path.GetTempPath(), String.Format("wacom_sig_{0:N}.png", Guid.NewGuid()))

        Try
            ' Použiť SigObj.RenderBitmap pre renderovanie podpisu do PNG formátu
            Try
                sigObj.RenderBitmap(tmp, 150, 100, "image/png", 0.7, &HFF0000, 0, -1, -1, CType(&H490000, FLSIGCTLLib.RBFlags))

                If IO.File.Exists(tmp) Then
                    Return IO.File.ReadAllBytes(tmp)
                End If
            Catch ex As Exception
                Debug.WriteLine(String.Format("RenderDoSuboru chyba: {0}", ex.Message))
            End Try

        Finally
            ' Vyčistiť dočasný súbor
            Try
                ' This runs after ReadAllBytes has returned, so the bytes have already been
                ' copied into memory when the file is deleted.
                If IO.File.Exists(tmp) Then IO.File.Delete(tmp)
            Catch
                ' Ignoruj chyby pri mazaní
            End Try
        End Try

        Return Nothing
    End Function

#End Region

    ''' <summary>
    ''' Uvoľní COM objekt
    ''' </summary>
    Private Sub UvolnitComObjekt(obj As Object)
        If obj Is Nothing Then Return

        Try
            ' Dispose has to come before ReleaseComObject, because the wrapper cannot be used
            ' once it has been released. Errors from either step are ignored, so a failed
            ' release goes unnoticed.
            If TypeOf obj Is IDisposable Then
                CType(obj, IDisposable).Dispose()
            End If
        Catch
        End Try

        Try
            Runtime.InteropServices.Marshal.ReleaseComObject(obj)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Spracuje chybové kódy z DynamicCaptureResult
    ''' </summary>
    Private Sub ZpracovatChybuCapture(res As FlSigCaptLib.DynamicCaptureResult)
        Select Case res
            Case FlSigCaptLib.DynamicCaptureResult.DynCaptCancel
                Throw New OperationCanceledException("Podpis zrušený užívateľom.")

            Case FlSigCaptLib.DynamicCaptureResult.DynCaptError
                Throw New InvalidOperationException("Služba pre zachytávanie podpisu nie je dostupná.")

            Case FlSigCaptLib.DynamicCaptureResult.DynCaptPadError
                Throw New InvalidOperationException("Chyba podpisového zariadenia.")

            Case Else
                Throw New InvalidOperationException(String.Format("Neočakávaný kód chyby: {0}", res))
        End Select
    End Sub

    ''' <summary>
    ''' Overí, či podpisové dáta obsahujú viditeľné pixely
    ''' </summary>
    Private Function MaPodpisObsah(podpisData As Byte()) As Boolean
        ' This 500-byte minimum is also checked in OveritPodpisVPameti, which runs after this
        ' function. If the two values diverge, the later check either does nothing or rejects
        ' images that passed here.
        If podpisData Is Nothing OrElse podpisData.Length < 500 Then
            Return False
        End If

        Try
            Using ms As New IO.MemoryStream(podpisData)
                Using bmp As New Bitmap(ms)
                    ' Kontrola či existuje aspoň jeden viditeľný pixel
                    For x As Integer = 0 To bmp.Width - 1 Step 2 ' Krok 2 pre rýchlosť
                        For y As Integer = 0 To bmp.Height - 1 Step 2
                            ' Priehľadnosť > 30 znamená viditeľný pixel
                            If bmp.GetPixel(x, y).A > 30 Then
                                Return True
                            End If
                        Next
                    Next
                End Using
            End Using
        Catch
        End Try

        Return False
    End Function

    ''' <summary>
    ''' Overí, či podpis v pamäti je platný
    ''' </summary>
    ''' <param name="podpisData">Byte pole s PNG obrázkom</param>
    ''' <returns>True ak je podpis platný, inak False</returns>
    Private Function OveritPodpisVPameti(podpisData As Byte()) As Boolean
        Try
            If podpisData Is Nothing OrElse podpisData.Length = 0 Then
                Debug.WriteLine("Podpis v pamäti je prázdny")
                Return False
            End If

            Debug.WriteLine(String.Format("Overujem podpis v pamäti: {0} bytov", podpisData.Length))

            ' Základná kontrola minimálnej veľkosti - príliš malé podpisy sú pravdepodobne neplatné
            If podpisData.Length < 500 Then
                Debug.WriteLine(String.Format("Podpis v pamäti je príliš malý: {0} bytov", podpisData.Length))
                Return False
            End If

            ' Kontrola PNG hlavičky - prvé 4 bajty by mali byť 89 50 4E 47
            If podpisData.Length >= 4 AndAlso
                podpisData(0) = &H89 AndAlso
                podpisData(1) = &H50 AndAlso
                podpisData(2) = &H4E AndAlso
                podpisData(3) = &H47 Then

                Debug.WriteLine("PNG hlavička je platná")
            Else
                Debug.WriteLine("Neplatná PNG hlavička")
                Return False
            End If

            ' Overuje, či sa PNG dáta dajú načítať ako bitmap
            Try
                Using ms As New IO.MemoryStream(podpisData)
                    Using img As Image = Image.FromStream(ms)
                        Debug.WriteLine(String.Format("Podpis v pamäti úspešne overený: {0}x{1}, {2} bytov",
                            img.Width, img.Height, podpisData.Length))
                        ' Returning inside the Using blocks still disposes the image and the
                        ' stream.
                        Return img.Width > 0 AndAlso img.Height > 0
                    End Using
                End Using
            Catch ex As Exception
                Debug.WriteLine(String.Format("Chyba pri načítaní obrázka z pamäte: {0}", ex.Message))
                Return False
            End Try

        Catch ex As Exception
            Debug.WriteLine(String.Format("Chyba pri overovaní podpisu v pamäti: {0}", ex.Message))
            _lastException = ex
            Return False
        End Try
    End Function

#Region "Helper metody pre podsvietenie displeja"

    ''' <summary>
    ''' Nastaví jas podsvietenia displeja tabletu
    ''' </summary>
    ''' <param name="brightness">Úroveň jasu</param>
    Private Sub NastavitPodsvietenie(brightness As UShort)
        Try
            ' Pripojenie k zariadeniu
            Dim usbDevices As wgssSTU.UsbDevices = New wgssSTU.UsbDevices()
            If usbDevices.Count = 0 Then
                Debug.WriteLine("Žiadne USB zariadenie nebolo nájdené")
                Return
            End If

            ' Each brightness change opens its own connection to the first device and closes
            ' it in the Finally, so no connection is held between calls.
            Dim tablet As wgssSTU.Tablet = New wgssSTU.Tablet()
            Dim ret As wgssSTU.IErrorCode = tablet.usbConnect(usbDevices(0), True)

            If ret.value = 0 Then
                Try
                    ' Získaj model tabletu a nastav backlight len ak je podporovaný
                    Dim info As wgssSTU.IInformation = tablet.getInformation()
                    Dim modelName As String = info.modelName
                    Debug.WriteLine(String.Format("Pripojený tablet: Model = {0}", modelName))

                    ' Jas sa nastavuje len pre modely STU-530, STU-540 a STU-541
                    If modelName.Contains("STU-530") OrElse modelName.Contains("STU-540") OrElse modelName.Contains("STU-541") Then
                        tablet.setBacklightBrightness(brightness)
                        ' 4 is the value VypnutPodsvietenie passes. If the off value changes,
                        ' this log branch has to change with it.
                        If brightness = 4 Then
                            Debug.WriteLine(String.Format("{0}: Podsvietenie vypnuté", modelName))
                        Else
                            Debug.WriteLine(String.Format("{0}: Podsvietenie zapnuté (úroveň 0x{1:X})", modelName, brightness))
                        End If
                    Else
                        Debug.WriteLine(String.Format("Model {0} nepodporuje setBacklightBrightness alebo vypína displej automaticky", modelName))
                    End If
                Finally
                    tablet.disconnect()
                End Try
            Else
                Debug.WriteLine(String.Format("Nepodarilo sa pripojiť k tabletu: chyba {0}", ret.value))
            End If

        Catch ex As Exception
            _lastException = ex
            Debug.WriteLine(String.Format("Chyba pri nastavení podsvietenia: {0}", ex.Message))
        End Try
    End Sub

    ''' <summary>
    ''' Vypne podsvietenie displeja tabletu
    ''' </summary>
    Public Sub VypnutPodsvietenie()
        NastavitPodsvietenie(4)
    End Sub

    ''' <summary>
    ''' Zapne podsvietenie displeja tabletu
    ''' </summary>
    Public Sub ZapnutPodsvietenie()
        NastavitPodsvietenie(3)
    End Sub

#End Region

End Class
