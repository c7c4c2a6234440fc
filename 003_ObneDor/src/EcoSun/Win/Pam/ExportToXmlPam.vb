' Builds payroll report exports for the current accounting period, either from an XML template or
' as text written straight to the target file. The expected call order is: a SetSourceObject
' overload to set the unit of work, then InitializeFiles or InitializeFilesText to create the lXml
' helper and read the period, then a ReplaceAllNodes overload with a numeric report code. That
' code, and often the year, period or today's date, selects the writer. All writers share lXml,
' the period fields and the lInfoList warnings window, and the text variants finish their output
' through UzavriXlmText.
Imports System.Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win.Pu

Namespace EcoSun.Win.Pam
    Partial Public Class ExportToXMLPam

#Region "Premenné"

        Dim lXmlIndex As Integer = 0
        Dim lXmlIndexUcet As Integer = 0
        ''' <summary>
        ''' Supplies AplikaciaData, which the Initialize methods and the dispatcher read, so it must
        ''' be set through SetSourceObject before either of them runs.
        ''' </summary>
        Public uow As UnitOfWorkSun
        ''' <summary>
        ''' Template names; InitializeFilesText sets both original names to String.Empty because the
        ''' text output has no template.
        ''' </summary>
        Public originalXMLName As String
        Public originalXSDName As String
        Public targetXMLName As String
        Public targetXSDName As String
        Public showAfterCreate As Boolean

        ''' <summary>
        ''' When set, its focused row takes precedence over MainCollection when choosing
        ''' sourceObject. Only the third SetSourceObject overload assigns it, so a panel stored
        ''' earlier stays in effect afterwards.
        ''' </summary>
        Public sourcePanel As uPanelGrid
        Public sourceObject As XPObjectObneDor
        Public OdkialTlacim As Integer = 0
        ''' <summary>
        ''' Month and year of the accounting period as strings, filled by both Initialize methods;
        ''' case 304 of ReplaceAllNodes converts the year to choose a writer.
        ''' </summary>
        Public lAktualnyMesiac As String
        Public lAktualnyRok As String

        'tPamRegistracnyListFO

        Public lAktualnyRLFO As tPamRegistracnyListFO
        Public lAktualnyPracovnyPomer As tPamPracovnyPomer
        Public lAktualnyZamestnanec As tPamKmen
        Public pocetZmien As Integer
        ''' <summary>
        ''' Warnings window shown while some reports are generated; ReplaceAllNodes closes and
        ''' clears any earlier one at the start of each call.
        ''' </summary>
        Public lInfoList As InfoList
        Public SocialnaPoistovna As tSocPoistovna
        Public lCielovyXMLsubor As String

        Public ListRLFO As List(Of tPamRegistracnyListFO)


#End Region

        ''' <summary>
        ''' Stores the current user in PouzivatelPam; the KurzArbeit export writes that user's Mail
        ''' as the e-mail contact.
        ''' </summary>
        Sub New(ByRef in_AplikaciaData As AplikaciaData)
            PouzivatelPam = in_AplikaciaData.AktualnyUzivatel

        End Sub


        ''' <summary>
        ''' Stores the unit of work and collection, then takes sourceObject from the stored panel's
        ''' focused row if a panel exists, otherwise from the first item of the collection.
        ''' </summary>
        Public Sub SetSourceObject(ByVal lUow As UnitOfWorkSun, ByVal lMainCollection As XPCollectionSun)
            uow = lUow
            MainCollection = lMainCollection
            If sourcePanel IsNot Nothing Then
                sourceObject = CType(sourcePanel.GridView.GetRow(sourcePanel.GridView.FocusedRowHandle), XPObjectObneDor)
            Else
                ' A missing or empty collection leaves sourceObject at its previous value.
                If MainCollection IsNot Nothing AndAlso MainCollection.Count > 0 Then
                    sourceObject = CType(MainCollection(0), XPObjectObneDor)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Assigns the given object only when no panel is stored and the MainCollection kept from
        ''' an earlier call is non-empty; MainCollection itself is not changed by this overload.
        ''' </summary>
        Public Sub SetSourceObject(ByVal lUow As UnitOfWorkSun, ByVal lMainCollection As XPObjectObneDor)
            uow = lUow
            If sourcePanel IsNot Nothing Then
                sourceObject = CType(sourcePanel.GridView.GetRow(sourcePanel.GridView.FocusedRowHandle), XPObjectObneDor)
            Else
                If MainCollection IsNot Nothing AndAlso MainCollection.Count > 0 Then
                    sourceObject = lMainCollection

                End If
            End If
        End Sub

        ''' <summary>
        ''' Takes the unit of work from the panel. If lSourcePanel is Nothing, uow and sourcePanel
        ''' keep their earlier values, so a panel stored before still decides sourceObject.
        ''' </summary>
        Public Sub SetSourceObject(ByVal lSourcePanel As uPanelGrid, ByVal lMainCollection As XPCollectionSun)
            If lSourcePanel IsNot Nothing Then
                uow = lSourcePanel.Uow
                sourcePanel = lSourcePanel
            End If
            MainCollection = lMainCollection
            If sourcePanel IsNot Nothing Then
                sourceObject = CType(sourcePanel.GridView.GetRow(sourcePanel.GridView.FocusedRowHandle), XPObjectObneDor)
            Else
                If MainCollection IsNot Nothing AndAlso MainCollection.Count > 0 Then
                    sourceObject = CType(MainCollection(0), XPObjectObneDor)

                End If
            End If
        End Sub

        ''' <summary>
        ''' Requires uow to be set, because the period is read from uow.AplikaciaData at the end.
        ''' </summary>
        Sub InitializeFiles(ByVal lOriginalXMLName As String, ByVal lOriginalXSDName As String, ByVal lTargetXMLName As String, ByVal lTargetXSDName As String,
                            ByVal lShowAfterCreate As Boolean)
            originalXMLName = lOriginalXMLName
            originalXSDName = lOriginalXSDName
            ' An empty target name falls back to the template name, so the helper receives the
            ' same name for both source and target.
            If String.IsNullOrEmpty(lTargetXMLName) = True Then
                lTargetXMLName = originalXMLName
            End If
            targetXMLName = lTargetXMLName
            targetXSDName = lTargetXSDName
            showAfterCreate = lShowAfterCreate
            ' Every writer called later from ReplaceAllNodes appends through this helper.
            lXml = New XMLHelper(originalXMLName, targetXMLName)
            lAktualnyMesiac = CType(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie.ToString()
            lAktualnyRok = CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok
        End Sub

        ''' <summary>
        ''' Creates a helper that writes the target file directly in the given encoding;
        ''' lTlacakIndex selects the output format and is passed to the helper.
        ''' </summary>
        Sub InitializeFilesText(ByVal lTargetXMLName As String, ByVal lTextEncoding As Encoding, ByVal lTlacakIndex As Integer, ByVal lShowAfterCreate As Boolean)
            originalXMLName = String.Empty
            originalXSDName = String.Empty
            If String.IsNullOrEmpty(lTargetXMLName) = True Then
                lTargetXMLName = originalXMLName
            End If
            targetXMLName = lTargetXMLName
            targetXSDName = String.Empty
            showAfterCreate = lShowAfterCreate
            ' 99991 is the same code that ReplaceAllNodes maps to ReplaceAllNodesUctDavkaPohoda;
            ' only this format also passes the own organization's ICO to the helper.
            If lTlacakIndex = 99991 Then
                lXml = New XMLHelper(targetXMLName, lTextEncoding, lTlacakIndex, CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.ICO, CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger(), CType(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie)
            Else
                lXml = New XMLHelper(targetXMLName, lTextEncoding, lTlacakIndex, CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger(), CType(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie)
            End If
            lAktualnyMesiac = CType(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie.ToString()
            lAktualnyRok = CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok
        End Sub


        ''' <summary>
        ''' Dispatches by report code. Within each code the year, period or today's date picks the
        ''' writer version, and codes not listed do nothing.
        ''' </summary>
        Public Sub ReplaceAllNodes(ByVal Ake As Integer, Optional ByVal CharakterDavky As Integer = 1, Optional Triedenie As SortingCollection = Nothing,
                                   Optional ByVal in_Class As Object = Nothing)
            ' Each run begins with no warnings window, so any branch that needs one creates a
            ' fresh window.
            If lInfoList Is Nothing = False Then
                lInfoList.CloseWindow()
                lInfoList = Nothing
            End If
            Select Case Ake
                Case 304

                    ' Cases are tested top-down and the first match wins, so the newest threshold
                    ' comes first. For example, 2023 fails >= 2024 and matches >= 2023, selecting
                    ' ReplaceHlasenieRZD2022Text; any year before 2019 uses ReplaceHlasenieRZD.
                    Select Case CInt(lAktualnyRok)
                        Case Is >= 2024
                            VytvorHlaseniePreDU2024(CharakterDavky, in_Class)
                        Case Is >= 2023
                            ReplaceHlasenieRZD2022Text(CharakterDavky, in_Class)
                        Case Is >= 2022
                            ReplaceHlasenieRZD2021Text(CharakterDavky, in_Class)
                        Case Is >= 2020
                            ReplaceHlasenieRZD2019Text(CharakterDavky, in_Class)
                        Case Is >= 2019
                            ReplaceHlasenieRZD2018Text(CharakterDavky, in_Class)
                        Case Else
                            ReplaceHlasenieRZD(CharakterDavky, in_Class)
                    End Select

                Case 1139
                    If lInfoList Is Nothing Then
                        lInfoList = New InfoList(uow.AplikaciaData.odkazAplikaciaWin)
                        lInfoList.ShowWindow()
                    End If
                    lInfoList.NastavNadpis("Upozornenia pri generovaní RLFO")

                    ' The RLFO version is chosen by today's date, not by the accounting period.
                    Select Case DataSpolFun.PouzitVerziuRLFO(Today.Date)
                        Case >= enumVerziaRLFO.RLFO_2023
                            HromadnyRLFOpreSPText2023()
                        Case >= enumVerziaRLFO.RLFO_2021
                            HromadnyRLFOpreSPText2021()
                        Case Else
                            HromadnyRLFOpreSPText()
                    End Select


                    UzavriXlmText()
                Case 1301
                    If lInfoList Is Nothing Then
                        lInfoList = New InfoList(uow.AplikaciaData.odkazAplikaciaWin)
                        lInfoList.ShowWindow()
                    End If
                    ELDP2025(in_Class)
                Case 2110
                    ' For MVPP, accounting year 2026 or later goes straight to the 2026 writer;
                    ' earlier years choose by ObdobieRokMesiac, and a value of zero or less uses
                    ' the oldest writer.
                    If CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToInteger() < 2026 Then
                        If CType(uow.AplikaciaData, AplikaciaBase).ROT.ObdobieRokMesiac > 0 Then
                            Select Case CType(uow.AplikaciaData, AplikaciaBase).ROT.ObdobieRokMesiac
                                Case Is >= 202601
                                    ReplaceAllNodesMVPPforSPTrieda2026(in_Class, CharakterDavky, Triedenie)
                                ' For example, 202205 fails >= 202601 and matches >= 202203,
                                ' selecting the 2022 text writer. lInfoList is always Nothing here
                                ' after the close at the start, so calling ShowWindow outside the
                                ' If behaves the same as in the other branches.
                                Case Is >= 202203
                                    If lInfoList Is Nothing Then
                                        lInfoList = New InfoList(uow.AplikaciaData.odkazAplikaciaWin)
                                    End If
                                    lInfoList.ShowWindow()
                                    lInfoList.NastavNadpis("Upozornenia pri generovaní MVPP")
                                    ReplaceAllNodesMVPPforSPText2022("MVPP", in_Class, CharakterDavky, Triedenie)
                                    UzavriXlmText()
                                Case Is >= 202101
                                    If lInfoList Is Nothing Then
                                        lInfoList = New InfoList(uow.AplikaciaData.odkazAplikaciaWin)
                                        lInfoList.ShowWindow()
                                    End If
                                    lInfoList.NastavNadpis("Upozornenia pri generovaní MVPP")
                                    ReplaceAllNodesMVPPforSPText2021("MVPP", in_Class, CharakterDavky, Triedenie)
                                    UzavriXlmText()
                                Case Is >= 201806
                                    If lInfoList Is Nothing Then
                                        lInfoList = New InfoList(uow.AplikaciaData.odkazAplikaciaWin)
                                        lInfoList.ShowWindow()
                                    End If
                                    lInfoList.NastavNadpis("Upozornenia pri generovaní MVPP")
                                    ReplaceAllNodesMVPPforSPText("MVPP", in_Class, CharakterDavky, Triedenie)
                                    UzavriXlmText()
                                Case Else
                                    ' The oldest writer runs without a warnings window and without
                                    ' UzavriXlmText, unlike the text variants above it.
                                    ReplaceAllNodesMVPPforSP("MVPP", in_Class, CharakterDavky, Triedenie)
                            End Select
                        Else
                            ReplaceAllNodesMVPPforSP("MVPP", in_Class, CharakterDavky, Triedenie)
                        End If
                    Else
                        ReplaceAllNodesMVPPforSPTrieda2026(in_Class, CharakterDavky, Triedenie)
                    End If

                Case 2120

                    ' Concatenates the year string with the month padded to two digits, then
                    ' converts the result; year 2021 with period 3 gives "202103", which becomes
                    ' 202103.
                    Dim lnObdobieInt As Integer = CInt(CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok + CType(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie.ToString().PadLeft(2, CChar("0")))
                    ' Unlike MVPP, VPP switches to the 2026 writer based on the system clock's
                    ' year, not the accounting year.
                    If Today.Year < 2026 Then
                        If lnObdobieInt > 0 Then
                            Select Case lnObdobieInt
                                ' For example, 202012 fails >= 202202 and matches >= 202012,
                                ' selecting ReplaceAllNodesVPPforSPText2021.
                                Case Is >= 202202
                                    If lInfoList Is Nothing Then
                                        lInfoList = New InfoList(uow.AplikaciaData.odkazAplikaciaWin)
                                        lInfoList.ShowWindow()
                                    End If
                                    lInfoList.NastavNadpis("Upozornenia pri generovaní VPP")
                                    ReplaceAllNodesVPPforSPText2022("VPP", in_Class, CharakterDavky, Triedenie)
                                    UzavriXlmText()
                                Case Is >= 202012
                                    If lInfoList Is Nothing Then
                                        lInfoList = New InfoList(uow.AplikaciaData.odkazAplikaciaWin)
                                        lInfoList.ShowWindow()
                                    End If
                                    lInfoList.NastavNadpis("Upozornenia pri generovaní VPP")
                                    ReplaceAllNodesVPPforSPText2021("VPP", in_Class, CharakterDavky, Triedenie)
                                    UzavriXlmText()
                                Case Is >= 201806
                                    If lInfoList Is Nothing Then
                                        lInfoList = New InfoList(uow.AplikaciaData.odkazAplikaciaWin)
                                        lInfoList.ShowWindow()
                                    End If
                                    lInfoList.NastavNadpis("Upozornenia pri generovaní VPP")
                                    ReplaceAllNodesVPPforSPText("VPP", in_Class, CharakterDavky, Triedenie)
                                    UzavriXlmText()
                                Case Else
                                    ReplaceAllNodeVPPForSP("VPP", in_Class, CharakterDavky, Triedenie)
                            End Select
                        Else
                            ' When the period number is zero or less, today's date chooses between
                            ' the text writer and the older writer.
                            If Today > New Date(2018, 5, 31) Then 'ked sa robi MVPP 6/2018 tak VPP je UxPrepracovanie
                                If lInfoList Is Nothing Then
                                    lInfoList = New InfoList(uow.AplikaciaData.odkazAplikaciaWin)
                                    lInfoList.ShowWindow()
                                End If
                                lInfoList.NastavNadpis("Upozornenia pri generovaní VPP")
                                ReplaceAllNodesVPPforSPText("VPP", in_Class, CharakterDavky, Triedenie)
                                UzavriXlmText()
                            Else
                                ReplaceAllNodeVPPForSP("VPP", in_Class, CharakterDavky, Triedenie)
                            End If
                        End If
                    Else
                        ReplaceAllNodesVPPforSPTrieda2026(in_Class, CharakterDavky, Triedenie)
                    End If

                Case 2281
                    ' Chosen by accounting year; only the 2019–2023 text writer is closed here
                    ' with UzavriXlmText.
                    Select Case CInt(CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok)
                        Case Is >= 2026
                            VytvorPrehladPreDU2026(CharakterDavky, in_Class)
                        Case Is >= 2024
                            VytvorPrehladPreDU2024(CharakterDavky, in_Class)
                        Case Is >= 2019
                            ReplaceFormMesacnyPrehlad_2019(CharakterDavky, in_Class)
                            UzavriXlmText()
                        Case Is >= 2016
                            ReplaceForm152_2016(CharakterDavky, in_Class)
                        Case Else
                            ReplaceForm152(CharakterDavky, in_Class)
                    End Select
                Case 80002
                    ' The three remaining codes run without a warnings window.
                    ReplaceAllNodeVykazUNP()

                Case 99991
                    ReplaceAllNodesUctDavkaPohoda()

                Case 53
                    ReplaceAllNodeKurzArbeit()

            End Select
        End Sub

        ''' <summary>
        ''' VENOVANÉ POISŤOVNE
        ''' </summary>
        ''' <param name="ake"></param>
        ''' <param name="poistovna"></param>
        ''' <param name="cisloPlatby"></param>
        Public Sub ReplaceAllNodes(ByVal ake As Integer, ByVal poistovna As tOrganizacia, ByVal cisloPlatby As Integer)
            ' Any other code is ignored. poistovna must match the type for the code, tSOLLATRA for 2310
            ' and tDDS for 2410, or the cast throws.
            If ake = 2310 Then
                ReplaceAllNodesSOLLATRA(CType(poistovna, tSOLLATRA), cisloPlatby)

            ElseIf ake = 2410 Then
                ReplaceAllNodesDDS(CType(poistovna, tDDS), cisloPlatby)
            End If

        End Sub

        ''' <summary>
        ''' Only code 8001 is handled; any other code does nothing.
        ''' </summary>
        Public Sub ReplaceAllNodes(ByVal ake As Integer, ByVal obdobieOd As Date, ByVal obdobieDo As Date)
            If ake = 8001 Then
                ' Builds the first day of the accounting period and compares it with 1 September
                ' 2018. Year 2018 with period 9 selects the 2018 text writer, and period 8 selects
                ' the older one. Obdobie must be 1 to 12, or the Date constructor throws.
                If New Date(CInt(CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok), CType(uow.AplikaciaData, AplikaciaBase).ROT.Obdobie, 1) >= New Date(2018, 9, 1) Then
                    ReplaceAllNodesISCPText2018(obdobieOd, obdobieDo)

                Else
                    ReplaceAllNodesISCPText(obdobieOd, obdobieDo)

                End If


            End If

        End Sub

        ''' <summary>
        ''' Writes one application for the accounting period: header, applicant and a single
        ''' establishment, all taken from the own organization, followed by one Zamestnanec element
        ''' for each record in MainCollection, and then closes the text output.
        ''' </summary>
        Private Sub ReplaceAllNodeKurzArbeit()
            ' These locals hide the class fields of the same names; the month here comes from
            ' ObdobieStr.
            Dim lAktualnyRok As String = CType(uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok
            Dim lAktualnyMesiac As String = CType(uow.AplikaciaData, AplikaciaBase).ROT.ObdobieStr

            Dim lVykazKurzArbeit As XPCollectionSun(Of tPamVykazKurzArbeit) = New XPCollectionSun(Of tPamVykazKurzArbeit)(uow, CriteriaOperator.Parse(String.Format("{0}=? And {1}=?", "Mesiac", "Rok"), lAktualnyMesiac, lAktualnyRok))
            ' The own organization supplies all applicant and establishment data below.
            Dim lOrgVO As tOrganizacia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global?.VlastnaOrganizacia
            'Hlavicka

            lXml.PrefixElementHodnotaText("e", "StopperIE", Nothing, "1", True)
            lXml.PrefixElementHodnotaText("e", "Faza", Nothing, "3", True)
            'Ziadost
            lXml.StartPrefixElementText("e", "Ziadost", Nothing)
            lXml.StartPrefixElementText("e", "Obdobie", Nothing)
            ' The code value is year followed by month and the label is month/year; year "2020"
            ' with month "04" gives "202004" and "04/2020".
            ElementCodelist("1000572", String.Concat(lAktualnyRok, lAktualnyMesiac), String.Concat(lAktualnyMesiac, "/", lAktualnyRok))
            lXml.EndElementText()
            lXml.EndElementText()
            lXml.StartPrefixElementText("e", "Zahranicny", Nothing)
            ElementCodelist("90", "0", "nie")
            lXml.EndElementText()
            lXml.StartPrefixElementText("e", "Ziadatel", Nothing)
            lXml.StartPrefixElementText("e", "ZiadatelTyp", Nothing)
            ' The applicant type follows the organization's legal subject: Fyzický gives FO,
            ' anything else gives PO.
            If lOrgVO.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
                ElementCodelist("CL010113", "FO", "Fyzická osoba")
            Else
                ElementCodelist("CL010113", "PO", "Právnická osoba")
            End If
            lXml.EndElementText()
            lXml.StartPrefixElementText("e", "PersonData", Nothing)
            ' The PhysicalPerson block is written only for a natural person with a linked
            ' FyzickaOsoba; otherwise PersonData goes straight to CorporateBody.
            If lOrgVO.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
                If lOrgVO.FyzickaOsoba Is Nothing = False Then
                    lXml.StartPrefixElementText("e", "PhysicalPerson", Nothing)
                    ElementOsoba(lOrgVO.FyzickaOsoba)
                    ' The ID element with the birth number is written only when RodneCislo is
                    ' filled.
                    If String.IsNullOrEmpty(lOrgVO.FyzickaOsoba.RodneCislo) = False Then
                        lXml.StartPrefixElementText("e", "ID", Nothing)
                        lXml.StartPrefixElementText("e", "IdentifierType", Nothing)
                        ElementCodelist("CL004001", "9", "Rodné číslo")
                        lXml.EndElementText()
                        lXml.PrefixElementHodnotaText("e", "IdentifierValue", Nothing, lOrgVO.FyzickaOsoba.RodneCislo, False)
                        lXml.EndElementText()
                    End If
                    ElementDatum(lOrgVO.FyzickaOsoba.DatumNarodenia, False, "DateOfBirth", "Birth")
                    ' Closes PhysicalPerson, so the mobile and e-mail elements follow it as
                    ' siblings inside PersonData.
                    lXml.EndElementText()
                    If lOrgVO.FyzickaOsoba.Mobil Is Nothing = False Then
                        ElementMobil(lOrgVO.FyzickaOsoba.Mobil)
                    End If

                    ' The e-mail is the logged-in user's address captured in the constructor, not
                    ' the organization's.
                    If String.IsNullOrEmpty(PouzivatelPam.Mail) = False Then
                        ElementEMAIL(PouzivatelPam.Mail)
                    End If
                End If
            End If
            ' CorporateBody is written for both natural and legal persons, identified by DIC.
            lXml.StartPrefixElementText("e", "CorporateBody", Nothing)
            lXml.StartPrefixElementText("e", "ID", Nothing)
            lXml.StartPrefixElementText("e", "IdentifierType", Nothing)
            ElementCodelist("CL004001", "8", "Daňové identifikačné číslo")
            lXml.EndElementText()
            lXml.PrefixElementHodnotaText("e", "IdentifierValue", Nothing, lOrgVO.DIC, False)
            lXml.EndElementText()
            lXml.PrefixElementHodnotaText("e", "CorporateBodyFullName", Nothing, lOrgVO.Nazov, False)
            lXml.PrefixElementHodnotaText("e", "LegalForm", Nothing, String.Empty, True)
            ' The bank connection with IBAN is written only when a main account is set.
            If lOrgVO.HlavnyUcet Is Nothing = False Then
                lXml.StartPrefixElementText("e", "BankConnection", Nothing)
                lXml.StartPrefixElementText("e", "InternationalBankConnection", Nothing)
                lXml.PrefixElementHodnotaText("e", "IBAN", Nothing, lOrgVO.HlavnyUcet.IBAN, False)
                lXml.EndElementText()
                lXml.EndElementText()
            End If
            lXml.PrefixElementHodnotaText("e", "Establishment", Nothing, String.Empty, True)
            EkonomickaAktivita()
            ' Both statutory representative slots are passed to ElementStatutar, whatever they
            ' hold.
            ElementStatutar(CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VOStatutar1)
            ElementStatutar(CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VOStatutar2)

            ' Closes CorporateBody.
            lXml.EndElementText()

            ' The postal address and then the optional ICO identifier are placed inside PersonData
            ' after CorporateBody.
            ElementPostovaAdresa(lOrgVO.PostovaAdresa)
            If String.IsNullOrEmpty(lOrgVO.ICO) = False Then
                lXml.StartPrefixElementText("e", "ID", Nothing)
                lXml.StartPrefixElementText("e", "IdentifierType", Nothing)
                ElementCodelist("CL004001", "7", "IČO (Identifikačné číslo organizácie)")
                lXml.EndElementText()
                lXml.PrefixElementHodnotaText("e", "IdentifierValue", Nothing, lOrgVO.ICO, False)
                lXml.EndElementText()
            End If
            ' Closes PersonData and then Ziadatel.
            lXml.EndElementText()
            lXml.EndElementText()
            lXml.StartPrefixElementText("e", "SportovaOrganizacia", Nothing)
            ElementCodelist("90", "0", "nie")
            lXml.EndElementText()
            lXml.StartPrefixElementText("e", "Prevadzky", Nothing)
            lXml.StartPrefixElementText("e", "Technicke", Nothing)

            lXml.PrefixElementHodnotaText("e", "CsvImportChx", Nothing, "False", False)
            lXml.PrefixElementHodnotaText("e", "CsvImportChx4Statistics", Nothing, String.Empty, True)
            lXml.EndElementText()
            ' A single establishment is written, reusing the own organization's economic activity
            ' and postal address.
            lXml.StartPrefixElementText("e", "Prevadzka", Nothing)
            lXml.StartPrefixElementText("e", "PersonData", Nothing)
            lXml.StartPrefixElementText("e", "CorporateBody", Nothing)
            EkonomickaAktivita()
            lXml.EndElementText()
            ElementPostovaAdresa(lOrgVO.PostovaAdresa)

            lXml.EndElementText()
            lXml.StartPrefixElementText("e", "VonkajsiFaktor", Nothing)
            ElementCodelist("1000456", "10", "Mimoriadna situácia")
            lXml.EndElementText()
            lXml.StartPrefixElementText("e", "Zamestnanci", Nothing)
            ' Each item of MainCollection is cast to tPamVykazKurzArbeit, so the collection must
            ' hold only those records or the loop throws; an empty collection leaves Zamestnanci
            ' with no children.
            For Each lKurzArbeit As tPamVykazKurzArbeit In MainCollection
                lXml.StartPrefixElementText("e", "Zamestnanec", Nothing)
                lXml.StartPrefixElementText("e", "PersonData", Nothing)
                lXml.StartPrefixElementText("e", "PhysicalPerson", Nothing)
                lXml.StartPrefixElementText("e", "PersonName", Nothing)
                lXml.PrefixElementHodnotaText("e", "GivenName", Nothing, lKurzArbeit.PracovnyPomer.Zamestnanec.Meno, False)
                lXml.PrefixElementHodnotaText("e", "FamilyName", Nothing, lKurzArbeit.PracovnyPomer.Zamestnanec.Priezvisko, False)
                lXml.EndElementText()
                lXml.EndElementText()
                lXml.EndElementText()
                lXml.StartPrefixElementText("e", "Cudzinec", Nothing)
                ElementCodelist("90", "0", "nie")
                lXml.EndElementText()
                lXml.PrefixElementHodnotaText("e", "Identifikator", Nothing, lKurzArbeit.PracovnyPomer.Zamestnanec.RodneCislo, False)
                lXml.StartPrefixElementText("e", "Data", Nothing)
                ' The employment start date is written in ISO form, for example 2020-03-01.
                lXml.PrefixElementHodnotaText("e", "DenVznikuPV", Nothing, lKurzArbeit.PracovnyPomer.Zaciatok.ToString("yyyy-MM-dd"), False)
                lXml.PrefixElementHodnotaText("e", "IdentCisloPV", Nothing, lKurzArbeit.PracovnyPomer.ICPVznec, False)

                ' Hour values use two fixed decimals, and any comma is replaced with a dot so the
                ' output keeps a dot under a comma-decimal culture: 12.5 formats to "12,50" and is
                ' written as "12.50".
                lXml.PrefixElementHodnotaText("e", "Obmedzenia", Nothing, lKurzArbeit.PocetHodObmedzenia.ToString("#0.00").Replace(",", "."), False)
                lXml.PrefixElementHodnotaText("e", "PocetOdpracHodin", Nothing, lKurzArbeit.PocetHodOdpracovanych.ToString("#0.00").Replace(",", "."), False)
                lXml.PrefixElementHodnotaText("e", "TyzdennyPracovnyCas", Nothing, lKurzArbeit.PracovnyPomer.Parametre.UvazokHodin.ToString("#0.00").Replace(",", "."), False)
                ' Average hourly earnings keep four decimals; 8.125 is written as "8.1250".
                lXml.PrefixElementHodnotaText("e", "PriemernyHodinovyZarobok", Nothing, lKurzArbeit.PriemernyHodZarobok.ToString("#0.0000").Replace(",", "."), False)
                lXml.PrefixElementHodnotaText("e", "PocetHodinPrekazky", Nothing, lKurzArbeit.PocetHodPrekazky.ToString("#0.00").Replace(",", "."), False)
                lXml.EndElementText()
                lXml.PrefixElementHodnotaText("e", "KontrolaPHPKontrolaPHP", Nothing, "0", False)
                lXml.EndElementText()
            Next

            ' Closes Zamestnanci, then Prevadzka, then Prevadzky.
            lXml.EndElementText()

            lXml.EndElementText()

            lXml.EndElementText()
            ' Trailing flags are fixed values; both consent flags are always written as "True".
            lXml.PrefixElementHodnotaText("e", "stopperRC", Nothing, "1", False)
            lXml.PrefixElementHodnotaText("e", "DuplicitneIcpv", Nothing, String.Empty, True)
            lXml.PrefixElementHodnotaText("e", "CelkovaPomoc", Nothing, "0", False)
            lXml.PrefixElementHodnotaText("e", "SuhlasCP", Nothing, "True", False)
            lXml.PrefixElementHodnotaText("e", "SuhlasGDPR", Nothing, "True", False)
            lXml.EndElementText()

            ' Finishes the text output that InitializeFilesText opened through lXml.
            UzavriXlmText()

        End Sub

    End Class

End Namespace
