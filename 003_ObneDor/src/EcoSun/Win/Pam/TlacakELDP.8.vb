' Adds printing logic to the TlacakEcoSun-derived report class: report heading setup, employer
' contribution percentages for payroll calculation records, stamping a signature image into saved
' PDF forms, and per-employment absence statistics over three date periods. The contribution
' methods share one VypocetMzdy instance and write their results straight into the record passed
' in. FaktoringPodlaObdobia fills the shared MainCollection. Its period 1 call creates the
' records, and the period 2 and 3 calls look those records up again, so period 1 must run first.
' All database lookups go through the inherited Uow and AplikaciaData.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Namespace EcoSun.Win.Pam
    '''<summary>
    ''' Description of TlacakELDP.
    ''' </summary>
    Partial Public Class TlacakELDP
        Inherits TlacakEcoSun

#Region " Declarations "

#End Region

#Region " Protected & Private "


        ''' <summary>
        ''' Base preparation runs first so its report parameters are in place before the heading
        ''' default and display-name flag are applied on top of them.
        ''' </summary>
        Public Overrides Sub PripravParametreReportu(odkial As eGroupNastavenieTlace, lcotlacim As eTypTlace)
            MyBase.PripravParametreReportu(odkial, lcotlacim)


            ' An empty main heading falls back to the name of the node selected in the tree. A
            ' heading the user already entered is kept.
            If String.IsNullOrEmpty(oMemoryParametreRpt.otPrametreRPT.NadpisHlavny) Then
                oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = oTlacakTree.NodeNazov
            End If
            If oMemoryParametreRpt IsNot Nothing Then
                oMemoryParametreRpt.VnutitNameTreeDoDisplayName = True
            End If
        End Sub

        ''' <summary>
        ''' Loads the records matching lCriteria into MainCollection and computes employer
        ''' contribution percentages for each one. The results are stored on the records themselves,
        ''' not returned.
        ''' </summary>
        Private Sub DovolenkaZMinulehoRoka(lCriteria As CriteriaOperator)
            ' Replaces MainCollection, so anything the collection held before this call is no
            ' longer shown.
            MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, lCriteria)

            Dim ZPSPpercenta As Decimal
            Dim ZPSPpercentaUvod As Decimal
            ZPSPpercenta = 0
            ZPSPpercentaUvod = 0

            ' One calculator is reused for every record. NastavRozsahOdvodov resets its health and
            ' social ranges per employment before each use.
            Dim VypocetMzdyJanuarZdieran As New VypocetMzdy(AplikaciaData)
            ' The order matters: index i here pairs with character i of rozsahSP in
            ' OdvodyZamestnavatelPreRezervuDov, so index 3 is the Pvn member that the PFP branch
            ' treats specially.
            Dim MemNameJanuar() As String = New String() {"NpOdvodZamestnavatel", "SpOdvodZamestnavatel",
                                                          "IpOdvodZamestnavatel", "PvnOdvodZamestnavatel",
                                                          "UpOdvodZamestnavatel", "GpOdvodZamestnavatel",
                                                          "RfsOdvodZamestnavatel"}

            Dim x As tPamMzdyVypocet
            For Each x In MainCollection
                VypocetMzdyJanuarZdieran.NastavRozsahOdvodov(x.PracPomer, x.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav, Nothing)

                'percenta
                ZPSPpercenta = 0
                ' Both accumulators are reset per record because the social rate is summed with +=
                ' inside the callee and would otherwise carry over from the previous employee.
                ZPSPpercentaUvod = 0
                ' The first argument fills the health slot and the second the social slot, so
                ' ZPSPpercenta receives the health rate and ZPSPpercentaUvod the summed social
                ' rate.
                Call OdvodyZamestnavatelPreRezervuDov(ZPSPpercenta, ZPSPpercentaUvod, VypocetMzdyJanuarZdieran, MemNameJanuar, x)


            Next

            ' The calculator is disposed only after the whole loop has finished, because every
            ' iteration shares it.
            VypocetMzdyJanuarZdieran.Dispose()
            MemNameJanuar = Nothing
        End Sub

        ''' <summary>
        ''' Returns the health and social employer percentages for one record through lPercZP and
        ''' lPercSP. lPercSP is added to rather than assigned, so the caller must pass it as zero.
        ''' </summary>
        Private Sub DajPercentaNaZamestnavatelaJan(ByRef lVypocitaneMzdyJAnuar As tPamMzdyVypocet, lMzdyVyp As VypocetMzdy, ByRef lPercSP As Decimal, ByRef lPercZP As Decimal)
            Dim MemNameJanuar() As String = New String() {"NpOdvodZamestnavatel", "SpOdvodZamestnavatel",
                                                          "IpOdvodZamestnavatel", "PvnOdvodZamestnavatel",
                                                          "UpOdvodZamestnavatel", "GpOdvodZamestnavatel",
                                                          "RfsOdvodZamestnavatel"}

            lMzdyVyp.NastavRozsahOdvodov(lVypocitaneMzdyJAnuar.PracPomer, lVypocitaneMzdyJAnuar.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav, Nothing)
            ' Argument order maps lPercZP to the health slot and lPercSP to the social slot of the
            ' callee.
            Call OdvodyZamestnavatelPreRezervuDov(lPercZP, lPercSP, lMzdyVyp, MemNameJanuar, lVypocitaneMzdyJAnuar)
        End Sub

        ''' <summary>
        ''' Same computation as DajPercentaNaZamestnavatelaJan. lPercSP must also start at zero
        ''' here, because the social rates are summed into it.
        ''' </summary>
        Private Sub DajPercentaNaZamestnavatela(ByRef lVypocitaneMzdy As tPamMzdyVypocet, lMzdyVyp As VypocetMzdy, ByRef lPercSP As Decimal, ByRef lPercZP As Decimal)
            Dim MemName() As String = New String() {"NpOdvodZamestnavatel", "SpOdvodZamestnavatel",
                                                          "IpOdvodZamestnavatel", "PvnOdvodZamestnavatel",
                                                          "UpOdvodZamestnavatel", "GpOdvodZamestnavatel",
                                                          "RfsOdvodZamestnavatel"}

            lMzdyVyp.NastavRozsahOdvodov(lVypocitaneMzdy.PracPomer, lVypocitaneMzdy.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav, Nothing)
            Call OdvodyZamestnavatelPreRezervuDov(lPercZP, lPercSP, lMzdyVyp, MemName, lVypocitaneMzdy)
        End Sub


        ''' <summary>
        ''' Looks up the employer rates valid on the first day of the application's current year and
        ''' period, for the country of the employee's insurer. It writes the health rate into
        ''' VymeriavaciZakladZP and the summed social rates into VymerZakladSPZamestnavatel. If
        ''' rozsahZP is not "1" or no health insurer is set, lPercentoZP keeps its incoming value
        ''' and is still stored.
        ''' </summary>
        Private Sub OdvodyZamestnavatelPreRezervuDov(ByRef lPercentoZP As Decimal, ByRef lPercentoSP As Decimal, lMzdyVyp As VypocetMzdy, lMemberName() As String, ByRef lRec As tPamMzdyVypocet)
            Dim StatusZamestnanca As enumZdravotnyStav
            ' rozsahZP is a single flag character. Only "1" enables the health contribution.
            If lMzdyVyp.rozsahZP = "1" Then       'percenta pre zdravotne
                If lRec.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist IsNot Nothing Then
                    StatusZamestnanca = lRec.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav

                    Select Case StatusZamestnanca

                        ' These statuses read the reduced rate (OdvodZamestnavatelZnizeny). Every
                        ' other status reads the standard OdvodZamestnavatel rate.
                        Case enumZdravotnyStav.PracujuciDoPracZmluvy, enumZdravotnyStav.PracujuciNieJePoistencom,
                             enumZdravotnyStav.Student, UPtel, enumZdravotnyStav.UPFond, enumZdravotnyStav.Duchovny

                            ' PlatnyZaznam selects the tZdravPoistovnaOdvody record effective on
                            ' the given date, filtered by the OdvodPreStat Oid of the insurer's
                            ' country. The CType fails if no such record exists.
                            lPercentoZP = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tZdravPoistovnaOdvody), Uow, New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "OdvodPreStat", "Oid"), lRec.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist.StatPoistovne.Oid), Nothing), tZdravPoistovnaOdvody).GetMemberValue("OdvodZamestnavatelZnizeny")
                        Case Else
                            lPercentoZP = CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tZdravPoistovnaOdvody), Uow, New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "OdvodPreStat", "Oid"), lRec.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnaPoist.StatPoistovne.Oid), Nothing), tZdravPoistovnaOdvody).GetMemberValue("OdvodZamestnavatel")
                    End Select
                End If
            End If
            'percenta pre socialne
            lRec.VymeriavaciZakladZP = lPercentoZP
            ' Each character of rozsahSP is a flag for the member name at the same index, so the
            ' string may be no longer than lMemberName.
            For i As Integer = 0 To lMzdyVyp.rozsahSP.Length - 1
                ' For a flagged position, the employer rate named lMemberName(i) is added, or the
                ' same name with the "Znizeny" suffix for the reduced-rate statuses. For example,
                ' Sp at index 1 reads SpOdvodZamestnavatelZnizeny for a student.
                If lMzdyVyp.rozsahSP.Substring(i, 1) = "1" Then
                    If lRec.PracPomer.Zamestnanec.SocPoistovna IsNot Nothing Then

                        StatusZamestnanca = lRec.PracPomer.Zamestnanec.PamKmenParametre.ZdravotnyStav
                        Select Case StatusZamestnanca

                            Case enumZdravotnyStav.PracujuciDoPracZmluvy, enumZdravotnyStav.PracujuciNieJePoistencom,
                                 enumZdravotnyStav.Student, UPtel, enumZdravotnyStav.UPFond, enumZdravotnyStav.Duchovny
                                ' The member name is built at run time, so a name missing on
                                ' tSocPoistovnaOdvody only shows up when this line executes.
                                lPercentoSP += CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tSocPoistovnaOdvody), Uow, New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "OdvodPreStat", "Oid"), lRec.PracPomer.Zamestnanec.SocPoistovna.StatPoistovne.Oid), Nothing), tSocPoistovnaOdvody).GetMemberValue(lMemberName(i) & "Znizeny")
                            Case Else
                                lPercentoSP += CType(XpoEcoSunPlatnyOd.PlatnyZaznam(GetType(tSocPoistovnaOdvody), Uow, New Date(AplikaciaData.ROT.AppRok.Rok, AplikaciaData.ROT.Obdobie, 1), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "OdvodPreStat", "Oid"), lRec.PracPomer.Zamestnanec.SocPoistovna.StatPoistovne.Oid), Nothing), tSocPoistovnaOdvody).GetMemberValue(lMemberName(i))
                        End Select
                    End If
                Else
                    ' When the Pvn position (index 3) is not flagged but the employment has
                    ' PoistenecPFP set, a fixed 0.5 is added instead. For example, flags "1101111"
                    ' with PFP give the other six rates plus 0.5.
                    If i = 3 Then 'pfp
                        If lRec.PracPomer.PoistenecPFP Then
                            lPercentoSP += 0.5D
                        End If
                    End If

                End If
            Next
            ' Holds the sum of all flagged social rates plus any PFP addition.
            lRec.VymerZakladSPZamestnavatel = lPercentoSP
        End Sub

        ''' <summary>
        ''' Overlays a signature or company stamp image onto the PDF file at in_Subor and saves it
        ''' back to the same path. lAke selects the form layout: the page, position and size of the
        ''' image.
        ''' </summary>
        Private Sub VlozitPodpisDoPDF(in_Subor As String, lAke As Integer)
            Dim byteImage() As Byte
            ' The current user's own signature image is preferred. The company stamp from global
            ' settings is used when there is no user or the user has no image.
            If Uow.AplikaciaData.AktualnyUzivatel IsNot Nothing Then
                If Uow.AplikaciaData.AktualnyUzivatel.PodpisObrazok IsNot Nothing Then
                    byteImage = Uow.AplikaciaData.AktualnyUzivatel.PodpisObrazok
                Else
                    byteImage = Uow.AplikaciaDataEcoSun.Nastavenia.Global.PeciatkaFirmy
                End If
            Else
                byteImage = Uow.AplikaciaDataEcoSun.Nastavenia.Global.PeciatkaFirmy
            End If
            ' With no image available, the file is left untouched.
            If byteImage Is Nothing OrElse byteImage.Length <= 0 Then Exit Sub


            Using pdfDocumentProcessor1 As New DevExpress.Pdf.PdfDocumentProcessor()
                pdfDocumentProcessor1.LoadDocument(in_Subor)

                Using pdfGraphicsForUnderContent As DevExpress.Pdf.PdfGraphics = pdfDocumentProcessor1.CreateGraphics()
                    Dim page As DevExpress.Pdf.PdfPage = Nothing
                    ' Forms 305, 4006 and 4010 get the image on the first page, and forms 301, 307
                    ' and 4020 on the second. Any other code finds no page.
                    Select Case lAke
                        Case 305, 4006, 4010
                            page = pdfDocumentProcessor1.Document.Pages(0)
                        Case 301, 307, 4020
                            page = pdfDocumentProcessor1.Document.Pages(1)

                    End Select
                    ' Leaving here skips SaveDocument, so an unknown form code leaves the file
                    ' unchanged.
                    If page Is Nothing Then Exit Sub 'nenaslo sa to

                    Dim ms As IO.MemoryStream

                    Dim rr As DevExpress.Pdf.PdfRectangle
                    Dim point1 As System.Drawing.PointF
                    Dim size As System.Drawing.Size

                    ' The bytes are copied into a rewound stream so that Image.FromStream can
                    ' decode them.
                    ms = New IO.MemoryStream()
                    ms.Write(byteImage, 0, byteImage.Length)
                    ms.Position = 0

                    Try
                        Using img As Image = Image.FromStream(ms)
                            rr = page.CropBox


                            ' Position in 300-dpi units, matching the resolution given to
                            ' AddToPageForeground. For example, x 1550 is about 5.2 inches from
                            ' the left.
                            Select Case lAke
                                Case 305
                                    point1 = New System.Drawing.PointF(1550, 3126)
                                Case 301, 307
                                    point1 = New System.Drawing.PointF(1550, 2742)
                                Case 4006
                                    point1 = New System.Drawing.PointF(1550, 3126)
                                Case 4010
                                    point1 = New System.Drawing.PointF(1700, 2936)
                                Case 4020
                                    point1 = New System.Drawing.PointF(1700, 1036)
                            End Select

                            ' Width is fixed at 1167, and height is 181 for every code except 305,
                            ' which uses 179.
                            size.Width = 1167
                            Select Case lAke
                                Case 301, 307
                                    size.Height = 181
                                Case 305
                                    size.Height = 179
                                Case Else
                                    size.Height = 181
                            End Select

                            ' The image is scaled to the target size before drawing, so the
                            ' signature occupies the same area whatever its source resolution.
                            Dim imgupravena As Image = Graficke.ResizeImage(img, size)
                            pdfGraphicsForUnderContent.DrawImage(imgupravena, point1)
                            ' Coordinates and size above are interpreted at 300 dpi horizontally
                            ' and vertically when the graphics are placed over the page content.
                            pdfGraphicsForUnderContent.AddToPageForeground(page, 300, 300)
                        End Using

                    Catch ex As Exception
                        ' "Parameter is not valid" is the ArgumentException that GDI+ raises for
                        ' undecodable image data. It is logged and replaced by a user-facing
                        ' message pointing to where the signature image is maintained.
                        If TypeOf (ex) Is ArgumentException Then
                            If ex.Message.Contains("Parameter is not valid") Then
                                GlobalDataError.WriteErrorLog(ex, Uow.AplikaciaDataEcoSun)
                                Throw New Exception(GlobalDataError.VlastneErrory.ZobrazPozorNamiestoErrorASchovajStacktrace & $"Pridanie podpisu/pečiatky zlyhalo - skontrolujte a opravte obrázok podpisu v ""Nastavenia -> Ecosun -> Vlastná organizácia"" alebo v používateľoch cez funkciu podpis pre tlač užívateľa - {ex.Message}")
                            End If
                        End If
                        ' Every other error is rethrown unchanged with its original stack trace.
                        Throw
                    End Try

                End Using

                ' Saving back over the input means the stamped PDF replaces the original file.
                pdfDocumentProcessor1.SaveDocument(in_Subor)
            End Using
        End Sub

        ''' <summary>
        ''' Computes absence statistics for each employment between lDatumOd and lDatumDo and stores
        ''' them in one of three groups of fields chosen by lKtoreObdobie (1, 2 or 3). Period 1
        ''' creates the records and periods 2 and 3 update them. Only period 3 also builds one
        ''' detail item per absence.
        ''' </summary>
        Private Sub FaktoringPodlaObdobia(lKtoreObdobie As Integer, lDatumOd As Date, lDatumDo As Date,
                                          colPracPomery As XPCollectionSun(Of tPamPracovnyPomer))
            Dim ColNepritomnost As XPCollectionSun(Of tPamNepritomnost)
            Dim PrParam As tPamPracovnyPomerParametre = Nothing
            Dim PocetDni As Integer = 0
            Dim SumaPrepoctiHodin As Decimal = Decimal.Zero
            Dim PocetHodinacho As Decimal = Decimal.Zero
            Dim rec As tTlacakPam = Nothing
            Dim Pol As tTlacakPamPolozky = Nothing
            Dim datumDo As Date = Date.MinValue
            Dim datumOd As Date
            Dim SumaPocetHodinZaObdobie As Decimal


            For Each ZamValue As tPamPracovnyPomer In colPracPomery
                PocetDni = 0
                SumaPrepoctiHodin = 0
                PocetHodinacho = 0
                ' Period 1 builds a fresh unsaved record with an empty Oid. Later periods must
                ' find the record period 1 placed in MainCollection.
                If lKtoreObdobie = 1 Then
                    rec = New tTlacakPam(Uow) With {.PracovnyPomer = ZamValue}
                    rec.Oid = Guid.Empty
                Else
                    rec = CType(MainCollection.NajdiObjekt(CriteriaOperator.Parse(String.Format("{0}.{1}=?", "PracovnyPomer", "Oid"), ZamValue.Oid)), tTlacakPam)
                End If
                ' Employments with no record from period 1 are skipped in periods 2 and 3.
                If rec Is Nothing Then Continue For
                ' Selects absences that overlap the range: they start on or before lDatumDo and
                ' end on or after lDatumOd or have no end. Sorting by start date keeps the period
                ' 3 items in date order.
                ColNepritomnost = New XPCollectionSun(Of tPamNepritomnost)(Uow,
                                                                           CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}<=? And ({3}>=? Or Isnull({4}))", "PracPomer", "Oid", NameOf(tPamNepritomnost.ObdobieOd), NameOf(tPamNepritomnost.ObdobieDo), NameOf(tPamNepritomnost.ObdobieDo)), ZamValue.Oid, lDatumDo, lDatumOd))
                ColNepritomnost.Sorting.Add(New SortingCollection(New SortProperty(String.Format("{0}", NameOf(tPamNepritomnost.ObdobieOd)), DB.SortingDirection.Ascending)))
                For Each Neprit As tPamNepritomnost In ColNepritomnost
                    SumaPocetHodinZaObdobie = 0
                    ' Absences of the listed kinds, and of kind RepasoveMedziny, are not counted
                    ' at all. Every other kind is counted.
                    If Not (Neprit.DruhNepritomnosti <> enumDruhNepritomnosti.OsetrovaneClena_Nemocenske AndAlso
                    Neprit.DruhNepritomnosti <> enumDruhNepritomnosti.ChorobaCLAZamestnanca_522 AndAlso
                    Neprit.DruhNepritomnosti <> enumDruhNepritomnosti.PlatenePN_ModParagraf AndAlso
                    Neprit.DruhNepritomnosti <> enumDruhNepritomnosti.PlatenePN_ModParagrafHodina AndAlso
                    Neprit.DruhNepritomnosti <> enumDruhNepritomnosti.SvatokKrempy AndAlso
                    Neprit.DruhNepritomnosti <> enumDruhNepritomnosti.StkNemocenske AndAlso
                    Neprit.DruhNepritomnosti <> enumDruhNepritomnosti.Sviatok AndAlso
                    Neprit.DruhNepritomnosti <> enumDruhNepritomnosti.PlneratoceRefundacioSocialnychNahrad AndAlso
                    Neprit.DruhNepritomnosti <> enumDruhNepritomnosti.VychovneOpatreniaOSOPresRoboticiParagraf AndAlso
                    Neprit.DruhNepritomnosti <> enumDruhNepritomnosti.PlnenieVerejPovinnostiSti) OrElse
                    Neprit.DruhNepritomnosti = enumDruhNepritomnosti.RepasoveMedziny Then 'FAKTORING
                        Continue For
                    End If
                    ' Each counted absence adds one to the day count. PN and StatneSviatky day
                    ' absences later replace that one with their scheduled days.
                    PocetDni += 1

                    ' Looks for the monthly employment parameters of the month in which the
                    ' absence starts. If they are missing, the employment's current parameters are
                    ' used.
                    PrParam = Uow.FindObject(Of tPamPracovnyPomerParametre)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", "Rodic", "Mesiac", "Rok"), ZamValue.Oid, Neprit.ObdobieOd.Month, Neprit.ObdobieOd.Year))

                    If lKtoreObdobie = 3 Then
                        Pol = New tTlacakPamPolozky(Uow)
                    End If

                    If PrParam IsNot Nothing Then
                        ' Daily hours are weekly hours divided by five, so 40 gives 8. A result of
                        ' zero falls back to 8 to avoid dividing by zero.
                        PocetHodinacho = PrParam.UvazokHodin / 5
                    Else
                        PocetHodinacho = ZamValue.Parametre.UvazokHodin / 5
                    End If
                    If PocetHodinacho = 0 Then PocetHodinacho = 8
                    If Neprit.HodinovaNepritomnost Then
                        ' Hourly absences are converted to day fractions rounded to six places.
                        ' For example, 4 hours at 8 per day adds 0.5.
                        SumaPrepoctiHodin += Math.Round(Neprit.PocetHodin / PocetHodinacho, 6, MidpointRounding.AwayFromZero)
                        SumaPocetHodinZaObdobie += Math.Round(Neprit.PocetHodin / PocetHodinacho, 6, MidpointRounding.AwayFromZero)
                        If lKtoreObdobie = 3 Then
                            Pol.DruhNepritomnosti = Neprit.DruhNepritomnosti
                            Pol.PocetHodin = Neprit.PocetHodin
                            Pol.ObdobieOd = Neprit.ObdobieOd
                            Pol.ObdobieDo = Neprit.ObdobieDo
                            Pol.HodinovaNepritomnost = Neprit.HodinovaNepritomnost
                        End If
                    Else
                        ' For PN and StatneSviatky, the one added above is removed again so that
                        ' only days found in the planning calendar are counted.
                        If Neprit.DruhNepritomnosti = enumDruhNepritomnosti.PN OrElse Neprit.DruhNepritomnosti = enumDruhNepritomnosti.StatneSviatky Then
                            PocetDni -= 1
                        End If
                        ' The absence is clipped to the range, and a missing end (Date.MinValue)
                        ' runs to lDatumDo. The day count is inclusive, so 3rd to 7th gives 5
                        ' days.
                        If Neprit.ObdobieDo = Date.MinValue OrElse Neprit.ObdobieDo > lDatumDo Then
                            datumDo = lDatumDo
                        Else
                            datumDo = Neprit.ObdobieDo
                        End If
                        If Neprit.ObdobieOd < lDatumOd Then 'ObdobieOd
                            datumOd = lDatumOd
                        Else
                            datumOd = Neprit.ObdobieOd
                        End If
                        Dim PocetDniob As Integer
                        PocetDniob = DateDiff(DateInterval.Day, datumOd, datumDo) + 1
                        If lKtoreObdobie = 3 Then
                            Pol.DruhNepritomnosti = Neprit.DruhNepritomnosti
                        End If
                        'predanie datumov
                        For x As Integer = 0 To PocetDniob - 1
                            ' Looks for any planning calendar entry on that date with a defined
                            ' shift type. The query is not limited to this employee, and only days
                            ' that have such an entry count.
                            Dim tempVhod As tPlanovaciKalendarDni = Uow.FindObject(Of tPlanovaciKalendarDni)(CriteriaOperator.Parse(String.Format("{0}=? And {1}<>?",
                                                                                                                   NameOf(tPlanovaciKalendarDni.OdDatum),
                                                                                                                   NameOf(tPlanovaciKalendarDni.DruhSmeny)), datumOd.AddDays(x), enumDruhSmeny.Undefined))
                            If tempVhod IsNot Nothing Then
                                If Neprit.DruhNepritomnosti = enumDruhNepritomnosti.PN OrElse Neprit.DruhNepritomnosti = enumDruhNepritomnosti.StatneSviatky Then
                                    PocetDni += 1
                                End If
                                ' Each scheduled day counts as one shift. For example, a PN from
                                ' the 3rd to the 7th with entries on four of those days adds 4 to
                                ' the day count and 4 to the shift sum.
                                SumaPrepoctiHodin += 1
                                SumaPocetHodinZaObdobie += 1
                            End If
                        Next
                        If lKtoreObdobie = 3 Then
                            Pol.ObdobieOd = Neprit.ObdobieOd
                            Pol.ObdobieDo = Neprit.ObdobieDo
                            Pol.HodinovaNepritomnost = Neprit.HodinovaNepritomnost
                            ' Item hours are scheduled shifts times daily hours, so 4 shifts at 8
                            ' gives 32.
                            Pol.PocetHodin = SumaPocetHodinZaObdobie * PocetHodinacho
                            Pol.PocetSmien = SumaPocetHodinZaObdobie
                        End If
                    End If
                    If lKtoreObdobie = 3 Then
                        rec.Polozky.Add(Pol)
                    End If
                Next
                'prekroučky
                Select Case lKtoreObdobie
                    ' Each period writes its own field group (D1–D4, D5–D8, D9–D12), so the three
                    ' calls fill one record side by side.
                    Case 1
                        ' Day count squared times shift sum. For example, 3 counted absences with
                        ' 2.5 shifts give 9 × 2.5 = 22.5.
                        rec.PoleD1 = PocetDni * PocetDni * SumaPrepoctiHodin
                        rec.PoleD2 = PocetDni
                        rec.PoleD3 = SumaPrepoctiHodin
                        ' Employment length in days from start to end, or to lDatumDo when no end
                        ' is set. DateDiff does not add one, so 1 January to 31 January gives 30.
                        rec.PoleD4 = DateDiff(DateInterval.Day, ZamValue.Zaciatok, If(ZamValue.Koniec Is Nothing OrElse ZamValue.Koniec = Date.MinValue, lDatumDo, ZamValue.Koniec.Value.Date))
                    Case 2
                        rec.PoleD7 = PocetDni * PocetDni * SumaPrepoctiHodin
                        rec.PoleD5 = PocetDni
                        rec.PoleD6 = SumaPrepoctiHodin
                        rec.PoleD8 = DateDiff(DateInterval.Day, ZamValue.Zaciatok, If(ZamValue.Koniec Is Nothing OrElse ZamValue.Koniec = Date.MinValue, lDatumDo, ZamValue.Koniec.Value.Date))
                    Case 3
                        rec.PoleD11 = PocetDni * PocetDni * SumaPrepoctiHodin
                        rec.PoleD9 = PocetDni
                        rec.PoleD10 = SumaPrepoctiHodin
                        rec.PoleD12 = DateDiff(DateInterval.Day, ZamValue.Zaciatok, If(ZamValue.Koniec Is Nothing OrElse ZamValue.Koniec = Date.MinValue, lDatumDo, ZamValue.Koniec.Value.Date))
                End Select


                ' The record is added to MainCollection even in periods 2 and 3, where it was
                ' looked up from that same collection.
                MainCollection.Add(rec)
            Next

        End Sub


#End Region

    End Class
End Namespace
