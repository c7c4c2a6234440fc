' Sets up and repairs payroll wage-item definitions while initialising the data. Items are created
' or renamed by code through a unit of work, filled with insurance, deviation-test and routing
' settings, and given sub-items that inherit the parent's settings. A sub-item copies the parent's
' values when it is built, so the parent must be fully set first. Creating an item commits at
' once, while some other changes are only made on the object.
Imports ObneDor.fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.fw.Data

Partial Public Class InicializaciaPam

    ''' <summary>
    ''' Sets the input calculation method on every item whose visibility is the input master-data
    ''' kind, choosing the method by the item's code. Every loaded item is saved, even one whose
    ''' code matches no case, and the changes are committed once at the end.
    ''' </summary>
    Private Sub DoplnParametreMzdovychPoloziek(uow As UnitOfWorkEcoSun)
        Dim zoznam As New XPCollectionSun(Of tDefiniciaMzdovaPolozka)(uow, CriteriaOperator.Parse(String.Format("{0}=?", "Viditelnost"), enumViditelnostMzdovychPoloziek.Vstupné_kmeňové))
        If zoznam IsNot Nothing Then
            For Each polozka As tDefiniciaMzdovaPolozka In zoznam
                Select Case polozka.Kod
                    Case "M002", "M1_002", "M1_010", "M1_013", "M005", "M011", "M062", "M0622", "M1_091", "M063", "M064", "M1_009", "M1_011", "M3_011", "M1_012", "M008", "M0187"
                        polozka.SposobVypoctuVstupneMzdove = enumSposobVypoctuZakladnejMzdovejZlozky.Mesačná_čiastka
                    Case "M003", "M007"
                        polozka.SposobVypoctuVstupneMzdove = enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_hodiny
                    Case "M002Den"
                        polozka.SposobVypoctuVstupneMzdove = enumSposobVypoctuZakladnejMzdovejZlozky.Odpracované_dni
                    Case "M2_091", "M027"
                        polozka.SposobVypoctuVstupneMzdove = enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka
                    Case "M045", "M012", "M0_3296"
                        polozka.SposobVypoctuVstupneMzdove = enumSposobVypoctuZakladnejMzdovejZlozky.Percento_Z_mesačnej_mzdy
                    ' M006 and M0061 are matched but left unchanged.
                    Case "M006"
                    ' Code 8123 gets a deviation type instead of a calculation method.
                    Case "8123"
                        polozka.TypOdchylky = enumTypOdchylky.Čiastka
                    Case "M0061"
                End Select
                polozka.Save()
            Next
            uow.CommitChanges()
        End If
    End Sub

    ''' <summary>
    ''' Finds the item by code in zoznamDMP, creating it if missing, or renaming it if the stored
    ''' name differs. lCasovaPolozka is only passed on when a new item is created.
    ''' </summary>
    Private Sub TestMzdovejPolozky(uow As UnitOfWorkEcoSun, lMPpolozka As String, lNazpvMPolozka As String, lPoradie As Integer, Optional lCasovaPolozka As String = "")
        Dim mzdPolozka As tDefiniciaMzdovaPolozka = zoznamDMP.NajdiObjekt(CriteriaOperator.Parse(String.Format("{0}=?", "Kod"), lMPpolozka))
        If mzdPolozka Is Nothing Then
            ' The new item goes into novaPolozka, so mzdPolozka stays Nothing. The Poradie line
            ' below therefore runs only for an item that already existed.
            Dim novaPolozka As tDefiniciaMzdovaPolozka = Me.GetMzdovaPolozka(uow, lMPpolozka, lNazpvMPolozka, lPoradie, lCasovaPolozka)
        ElseIf mzdPolozka.Nazov <> lNazpvMPolozka Then
            mzdPolozka.Nazov = lNazpvMPolozka
        End If
        If mzdPolozka IsNot Nothing Then mzdPolozka.Poradie = lPoradie
    End Sub

    ''' <summary>
    ''' Builds a new main wage item, fills it, then saves it and commits the unit of work for this
    ''' one item.
    ''' </summary>
    Private Function GetMzdovaPolozka(uow As UnitOfWorkEcoSun, mPolozka As String, lTextPolozky As String, lCisloPolozky As Integer, textCasova As String) As tDefiniciaMzdovaPolozka
        Dim mzdPolozka As New tDefiniciaMzdovaPolozka(uow)
        mzdPolozka.HlavnaMzdovaPolozka = True
        mzdPolozka.PlatnostOd = New DateTime(1990, 1, 1)
        ' The time-based link is optional. If no item has the code textCasova, the link is left
        ' empty and nothing is reported.
        If Not String.IsNullOrEmpty(textCasova) Then
            Dim casovaPolozka As tDefiniciaMzdovaPolozka = uow.FindObject(Of tDefiniciaMzdovaPolozka)(CriteriaOperator.Parse(String.Format("{0}=?", "Kod"), textCasova))
            If casovaPolozka IsNot Nothing Then mzdPolozka.CasovaMzdovaPolozka = casovaPolozka
        End If
        ' Runs after the fixed defaults and the time-based link are set. NaplnMzdovuPolozku may
        ' therefore overwrite them.
        NaplnMzdovuPolozku(uow, mzdPolozka, mPolozka, lTextPolozky, lCisloPolozky)
        mzdPolozka.Save()
        uow.CommitChanges()
        Return mzdPolozka
    End Function

    ''' <summary>
    ''' Sets all eight insurance and fund flags to one value.
    ''' </summary>
    Private Sub NaplnPoistenie(ByRef lPolozka As tDefiniciaMzdovaPolozka, lVsetkyFondy As Boolean)
        lPolozka.Zdravotne = lVsetkyFondy
        lPolozka.Nemocenske = lVsetkyFondy
        lPolozka.Starobne = lVsetkyFondy
        lPolozka.Invalidne = lVsetkyFondy
        lPolozka.VNezamestnanosti = lVsetkyFondy
        lPolozka.Urazove = lVsetkyFondy
        lPolozka.RezervnyFond = lVsetkyFondy
        lPolozka.Garancne = lVsetkyFondy
    End Sub

    ''' <summary>
    ''' Gives health insurance its own flag. The seven social funds, from sickness through the
    ''' reserve and guarantee funds, share the second flag.
    ''' </summary>
    Private Sub NaplnPoistenie(ByRef lPolozka As tDefiniciaMzdovaPolozka, lZdravotnePoistenie As Boolean, lSocialnePoistenie As Boolean)
        lPolozka.Zdravotne = lZdravotnePoistenie
        lPolozka.Nemocenske = lSocialnePoistenie
        lPolozka.Starobne = lSocialnePoistenie
        lPolozka.Invalidne = lSocialnePoistenie
        lPolozka.VNezamestnanosti = lSocialnePoistenie
        lPolozka.Urazove = lSocialnePoistenie
        lPolozka.RezervnyFond = lSocialnePoistenie
        lPolozka.Garancne = lSocialnePoistenie
    End Sub

    ''' <summary>
    ''' Sets two optional range checks. Every parameter has a default, so a call with no arguments
    ''' turns both checks off and resets their ranges to 0 to 0.
    ''' </summary>
    Private Sub NaplnTestovanieOdchylky(ByRef lPolozka As tDefiniciaMzdovaPolozka, Optional lTest1 As Boolean = False, Optional l1Od As Decimal = 0D, Optional l1Do As Decimal = 0D, Optional lTest2 As Boolean = False, Optional l2Od As Decimal = 0D, Optional l2Do As Decimal = 0D)
        lPolozka.TestovatUdaj1 = lTest1
        lPolozka.Udaj1Od = l1Od
        lPolozka.Udaj1Do = l1Do
        lPolozka.TestovatUdaj2 = lTest2
        lPolozka.Udaj2Od = l2Od
        lPolozka.Udaj2Do = l2Do
    End Sub

    ''' <summary>
    ''' Fills a sub-item from its parent. The validity start, routing, insurance, payslip-print,
    ''' group and headcount flags are copied from the parent's values at this moment. The code, name
    ''' (also used as the description), visibility, deviation type, calculation method, order and
    ''' average come from the arguments. The sub-item is not saved here.
    ''' </summary>
    Private Sub DoplnPodpolozky(lMzdPol As tDefiniciaMzdovaPolozka, ByRef podPolozka As tDefiniciaMzdovaPolozka, lKodPolozky As String, lNazovPolozky As String, lenumViditelnostMzdovychPoloziek As enumViditelnostMzdovychPoloziek, lPoradie As Integer, lTypOdchylky As enumTypOdchylky, Optional lKtoryPriemer As enumKtoryPriemer = enumKtoryPriemer.Žiaden, Optional lSposobVypoctu As enumSposobVypoctuZakladnejMzdovejZlozky = enumSposobVypoctuZakladnejMzdovejZlozky.Čiastka)
        podPolozka.Kod = lKodPolozky
        podPolozka.Nazov = lNazovPolozky
        podPolozka.Popis = lNazovPolozky
        podPolozka.RodicMzdovejPolozky = lMzdPol
        podPolozka.PlatnostOd = lMzdPol.PlatnostOd
        podPolozka.MinimalnaMzda = lMzdPol.MinimalnaMzda
        podPolozka.CistaMzda = lMzdPol.CistaMzda
        podPolozka.HrubaMzda = lMzdPol.HrubaMzda
        podPolozka.PriemerPrePPU = lMzdPol.PriemerPrePPU
        podPolozka.SocialnyFond = lMzdPol.SocialnyFond
        podPolozka.Zdravotne = lMzdPol.Zdravotne
        podPolozka.Nemocenske = lMzdPol.Nemocenske
        podPolozka.Starobne = lMzdPol.Starobne
        podPolozka.Invalidne = lMzdPol.Invalidne
        podPolozka.VNezamestnanosti = lMzdPol.VNezamestnanosti
        podPolozka.Urazove = lMzdPol.Urazove
        podPolozka.Garancne = lMzdPol.Garancne
        podPolozka.RezervnyFond = lMzdPol.RezervnyFond
        podPolozka.TlacNaPasku = lMzdPol.TlacNaPasku
        podPolozka.ZnamienkoPaska = lMzdPol.ZnamienkoPaska
        podPolozka.Viditelnost = lenumViditelnostMzdovychPoloziek
        podPolozka.Skupina = lMzdPol.Skupina
        podPolozka.MeniEvidencnyStav = lMzdPol.MeniEvidencnyStav
        podPolozka.TypOdchylky = lTypOdchylky
        podPolozka.SposobVypoctuVstupneMzdove = lSposobVypoctu
        podPolozka.Poradie = lPoradie
        podPolozka.KtoryPriemer = lKtoryPriemer
    End Sub

    ''' <summary>
    ''' Sets where the item's amount is counted and how it prints on the payslip. Leaving out
    ''' lKtoryPriemer resets the average to Žiaden. Sub-items only copy these values when
    ''' DoplnPodpolozky runs after this call.
    ''' </summary>
    Private Sub NastavenieSmerovaniaPolozky(lMP As tDefiniciaMzdovaPolozka, lMinMzda As Boolean, lCista As Boolean, lHruba As Boolean, lPriemerPPU As enumKamPriemerPPU, lSocFond As Boolean, lTlacPasku As Boolean, lZnamienko As String, Optional lKtoryPriemer As enumKtoryPriemer = enumKtoryPriemer.Žiaden)
        lMP.MinimalnaMzda = lMinMzda
        lMP.CistaMzda = lCista
        lMP.HrubaMzda = lHruba
        lMP.PriemerPrePPU = lPriemerPPU
        lMP.SocialnyFond = lSocFond
        lMP.TlacNaPasku = lTlacPasku
        lMP.ZnamienkoPaska = lZnamienko
        lMP.KtoryPriemer = lKtoryPriemer
    End Sub

End Class
