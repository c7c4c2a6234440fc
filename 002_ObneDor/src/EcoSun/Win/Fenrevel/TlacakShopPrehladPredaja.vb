' Prints a shop sales overview and a confirmation for an unrealised QR payment. Tlac sends tree
' index 120 to the payment confirmation and index 101 to the sales report. For the report,
' UpravDataSource swaps in a copy of the loaded receipts that holds only those with state "U". The
' confirmation reads the grid panel captured in the constructor. Depending on the fiscal type and
' the user's choice, it either cancels the QR code through the fiscal device or prints a
' non-fiscal text slip twice.
Option Compare Text

Imports DevExpress.XtraReports.UI
Imports ObneDor.EcoSun.Data.FiscalEcoSun
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel

Public Class TlacakShopPrehladPredaja
    Inherits Win.TlacakEcoSunZGridu

    ''' <summary>
    ''' Grid panel that opened the print. Only the parameterised constructor sets it, so the
    ''' designer constructor leaves it Nothing.
    ''' </summary>
    Private uPanelOdkialSpustene As ObneDor.Fw.Win.uPanelGrid
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        uPanelOdkialSpustene = lParamParEcoSun.Panel
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Index 120 returns before PredTlac is called, so the payment confirmation bypasses the normal
    ''' print preparation. Every other index returns True whatever PredTlac decides.
    ''' </summary>
    Public Overloads Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal cotlacim As eTypTlace) As Boolean
        If oTlacakTree.ParentIndex = 120 Then
            Return TlacPotvrdenieONerealizovanejPlatbe()
        End If

        Dim paramint As ReportParObjEcoSun = New ReportParObjEcoSun
        ' The layout name comes from the tree item, so a user-defined repx layout travels to
        ' PripravReport inside paramint.
        paramint.RozlozenieReportu = oTlacakTree.NazovRepxVlastne
        paramint.ParamTagRep = Nothing

        If MyBase.PredTlac(odkial, cotlacim) Then
            Select Case oTlacakTree.ParentIndex
                Case 101 : PripravReport("RPT_SHOP_PrehladPredaja", oTlacakTree.NodeNazov, Nothing, Nothing, paramint, Nothing, False)
            End Select
        End If

        Return True
    End Function

    Public Overloads Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav Then
            Select Case oTlacakTree.ParentIndex
                Case 101
                    MyBase.PridajVlastne(oTlacakTree, "RPT_SHOP_PrehladPredaja")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Runs only when the inner report has a non-empty collection. An empty or missing collection
    ''' is left as loaded.
    ''' </summary>
    Public Overloads Overrides Sub UpravDataSource()
        If rpt?.rpt?.XpCollectionSun1 IsNot Nothing Then
            If rpt.rpt.XpCollectionSun1.Count > 0 Then
                Dim list As ObneDor.Fw.Data.XPCollectionSunDisplay = OdstranNeuzatvorene(rpt.rpt.XpCollectionSun1)
                ' The same filtered list is set on the outer report, the inner report and the
                ' stored collection, so all three point to one source.
                rpt.DataSource = list
                rpt.rpt.DataSource = list
                rpt.rpt.XpCollectionSun1 = list
            End If
        End If
    End Sub

    Private Function OdstranNeuzatvorene(pZdroj As ObneDor.Fw.Data.XPCollectionSunDisplay) As ObneDor.Fw.Data.XPCollectionSunDisplay
        ' The result shares the source's session, so the kept receipts are the same persisted
        ' objects, not copies.
        Dim vysledok As ObneDor.Fw.Data.XPCollectionSunDisplay = New ObneDor.Fw.Data.XPCollectionSunDisplay(pZdroj.Session, GetType(Data.tParagon), False)
        For Each paragon As Data.tParagon In pZdroj
            If paragon.Stav = "U"c Then
                vysledok.Add(paragon)
            End If
        Next
        Return vysledok
    End Function

    Private Function TlacPotvrdenieONerealizovanejPlatbe() As Boolean
        ' The captured panel is narrowed to the shop sales grid. The ADE, Fiscal and FocusedObject
        ' members used below come from that type.
        Dim pokladna As uPanelGridShopPredaj = uPanelOdkialSpustene

        Dim HeaderText = "Zadajte údaje transakcie"
        Dim CisloText = "ID transakcie"
        Dim CisloToolTip = "ID priradené transakcii serverom fin. správy (Notifikátor Okamžitých Platieb)"
        Dim DatumText = "Dátum"
        Dim DatumToolTip = "Dátum a čas priradenia ID transakcie"
        Dim SumaText = "Suma transakcie"

        Dim qrCode As String = String.Empty
        Dim qrDatum As DateTime = DateTime.MinValue
        Dim qrSuma As Decimal = 0
        Dim fiskalbezchozorgu = pokladna.ADE.Nastavenia.PocitacShop.FiscalTyp = eTypFiscal.ObneDor_fw_fiskal_2_1_52_a_vyssi
        Dim ParagonFocused As Data.tParagon = Nothing
        ' Prefills the dialog from the focused receipt. With no focus, the fields start empty, at
        ' DateTime.MinValue and at 0.
        If pokladna.FocusedObject IsNot Nothing Then
            ParagonFocused = CType(pokladna.FocusedObject, Data.tParagon)
            qrCode = ParagonFocused.QrKodTransakciaID
            qrDatum = ParagonFocused.QrKodTransakciaDatum
            qrSuma = ParagonFocused.Celkom
        End If

        If pokladna.Fiscal.OK = False Then
            ' Shows the message but does not return, so the dialog still opens.
            Info.Zakaz("Fiscal nie je inicializovaný - otvorte nový bloček alebo inicializujte cez vedľajšie funkcie (ikonka prasiatka na lište v tabuľke bločkov)")
        End If

        Dim result As Tuple(Of Boolean, String, Date, Decimal) = Info.ZadajTextDatumCislo(HeaderText, CisloText, qrCode, CisloToolTip, DatumText, qrDatum, DatumToolTip, True, SumaText, qrSuma, fiskalbezchozorgu)

        ' Item1 False means the dialog was cancelled. Nothing is printed, yet the method reports
        ' True.
        If result.Item1 = False Then
            Return True
        End If

        Dim fiskal As Boolean = pokladna.ADE.Nastavenia.PocitacShop.FiscalTyp = eTypFiscal.ObneDor_fw_fiskal_2_1_52_a_vyssi
        If fiskal Then
            fiskal = Info.Yn({"Tlačiť oficiálne cez funkciu pokladne namiesto vlastného nefiškálneho textu?"})
        End If

        If fiskal Then
            Select Case pokladna.ADE.Nastavenia.PocitacShop.FiscalTyp
                Case eTypFiscal.ObneDor_fw_fiskal_2_1_52_a_vyssi
                    Dim pParagon As Data.tParagon = Nothing
                    If ParagonFocused IsNot Nothing Then
                        ' The receipt goes to the fiscal call only if its stored transaction ID
                        ' equals the one typed. Otherwise Nothing is passed.
                        If ParagonFocused.QrKodTransakciaID = result.Item2 Then
                            pParagon = ParagonFocused
                        End If
                    End If
                    ' NastavFuncVeciv2 must come before ZrusQrKodPrePlatbu, and OdpojFuncVeci runs
                    ' after it even when the cancel fails.
                    pokladna.Fiscal.NastavFuncVeciv2(Me.FindForm)
                    Dim hotovo As (Boolean, String) = pokladna.Fiscal.ZrusQrKodPrePlatbu(pParagon, result.Item2, result.Item3, False)
                    pokladna.Fiscal.OdpojFuncVeci()
                    If hotovo.Item1 = False Then
                        Info.Zakaz(hotovo.Item2)
                    End If

                    ' The fiscal route returns True even after a failure, because the failure is
                    ' only shown to the user.
                    Return True
                Case Else 'iba na preklep
            End Select
            Return True
        End If

        Dim t$ = ""
        Dim pridajRiadok As tvoj_delegat(Of String) =
            Sub(text)
                ' Lines longer than 42 characters are cut into 42-character pieces. For example, a
                ' 100-character text becomes lines of 42, 42 and 16. The 42-dash separators fit on
                ' one line.
                If text.Length <= 42 Then

                    t &= text & vbNewLine

                Else

                    Dim wrap As String
                    Do While text.Length > 42
                        wrap = text.Substring(0, 42)
                        t &= wrap & vbNewLine
                        text = text.Substring(42)
                    Loop
                    t &= text & vbNewLine

                End If
            End Sub


        pridajRiadok("------------------------------------------")
        pridajRiadok($"{pokladna.ADE.Nastavenia.Global.VlastnaOrganizacia.Nazov}")
        pridajRiadok($"  {pokladna.ADE.Nastavenia.Global.VlastnaOrganizacia.FakturacnaAdresa.UlicaPlusCislo}")
        pridajRiadok($"  {pokladna.ADE.Nastavenia.Global.VlastnaOrganizacia.FakturacnaAdresa.PscPlusMesto}")
        pridajRiadok($"IČO: {pokladna.ADE.Nastavenia.Global.VlastnaOrganizacia.ICO}              DIČ: {pokladna.ADE.Nastavenia.Global.VlastnaOrganizacia.DIC}")
        pridajRiadok($"KP: {pokladna.Fiscal.DKP}   IČ DPH: {pokladna.ADE.Nastavenia.Global.VlastnaOrganizacia.ICDPH}")
        pridajRiadok($"Pokladňa: {pokladna.Fiscal.FiskalPokladna.Popis}")
        pridajRiadok("------------------------------------------")
        pridajRiadok($"Číslo transakcie: {result.Item2}")
        pridajRiadok($"Dátum transakcie: {result.Item3.ToString("dd.MM.yyyy HH:mm:ss")}")
        pridajRiadok($"Suma transakcie: {result.Item4.ToString("n2")}")
        pridajRiadok("------------------------------------------")

        ' Trim drops the trailing newline added after the last line.
        t = t.Trim()
        ' The same slip is printed twice. Both prints run even if the first fails, and success
        ' needs both.
        Dim t1 As Boolean = pokladna.Fiscal.NefiskalnaTlac(t)
        Dim t2 As Boolean = pokladna.Fiscal.NefiskalnaTlac(t)
        Dim vysledokJeUspesne As Boolean = True
        If t1 = False Then
            vysledokJeUspesne = False
        End If
        If t2 = False Then
            vysledokJeUspesne = False
        End If

        If vysledokJeUspesne Then
            If ParagonFocused IsNot Nothing Then
                ' The focused receipt's QR transaction data is cleared only for this fiscal type.
                ' On this path, that means the user declined the official fiscal print.
                If pokladna.ADE.Nastavenia.PocitacShop.FiscalTyp = eTypFiscal.ObneDor_fw_fiskal_2_1_52_a_vyssi Then
                    ParagonFocused.QrKodTransakciaID = ""
                    ParagonFocused.QrKodTransakciaDatum = DateTime.MinValue
                End If
            End If
        End If

        Return vysledokJeUspesne

    End Function

End Class
End Namespace
