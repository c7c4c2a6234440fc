' Fills the XML document held in lXml with the own organization's name, bank account, address and
' contacts, then adds one contribution element per payroll record of the given company for the
' current month and year, writes their count and sum, and saves it. Before this runs, the class
' must already hold sourceObject, uow, lXml, lAktualnyRok, lAktualnyMesiac and PouzivatelPam. When
' sourceObject, the company or the own organization is Nothing, it returns early, so nothing is
' set and nothing is saved.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering


Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam

Private Sub ReplaceAllNodesSOLLATRA(ByVal lAktualnaPoistovna As tSOLLATRA, ByVal poradoveCisloPlatby As Integer)
    If sourceObject Is Nothing Then
        Return
    End If
    If lAktualnaPoistovna Is Nothing Then
        Return
    End If
    Dim lVlastnaOrginizacia As tOrganizacia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
    If lVlastnaOrginizacia Is Nothing Then
        Return
    End If
    lXml.SetNodeValue("PlneMenoPravnickejOsoby", lVlastnaOrginizacia.Nazov)
    Dim lGlobal As tNastaveniaPamGlobal = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
    ' The account nodes are written only when an account for reports is configured. The bank name
    ' also needs a bank to be assigned.
    If Not lGlobal.PamUcetNaVykazy Is Nothing Then
        If Not lGlobal.PamUcetNaVykazy.BankUstav Is Nothing Then
            lXml.SetNodeValue("NazovBanky", lGlobal.PamUcetNaVykazy.BankUstav.Nazov)
        End If
        lXml.SetNodeValue("PredcislieUctu", lGlobal.PamUcetNaVykazy.PredCisloUctu)
        lXml.SetNodeValue("ZakladneCisloUctu", lGlobal.PamUcetNaVykazy.CisloUctu)
    End If
    lXml.SetNodeValue("Identifikator", lVlastnaOrginizacia.ICO)
    If Not lVlastnaOrginizacia.PostovaAdresa Is Nothing Then
        If Not lVlastnaOrginizacia.PostovaAdresa.Stat Is Nothing Then
            lXml.SetNodeValue("Stat", lVlastnaOrginizacia.PostovaAdresa.Stat.Stat)
        End If
        lXml.SetNodeValue("Obec", lVlastnaOrginizacia.PostovaAdresa.Mesto)
        lXml.SetNodeValue("Ulica", lVlastnaOrginizacia.PostovaAdresa.Ulica)
        lXml.SetNodeValue("OrientacneCislo", lVlastnaOrginizacia.PostovaAdresa.Orientacne)
        lXml.SetNodeValue("PSC", lVlastnaOrginizacia.PostovaAdresa.PSC)
    End If

    If Not lVlastnaOrginizacia.Telefon Is Nothing Then
        Dim lTelCislo As String = lVlastnaOrginizacia?.Telefon?.CisloNormal
        Dim lPredvolba As String = String.Empty
        ' Predvolba receives both variables. Whatever they hold afterwards goes to the predcislie
        ' and Cislo nodes.
        Predvolba(lTelCislo, lPredvolba)
        lXml.SetNodeValue("predcislie", lPredvolba)
        lXml.SetNodeValue("Cislo", lTelCislo)
    End If

    If Not lVlastnaOrginizacia.Mail Is Nothing Then
        lXml.SetNodeValue("Adresa", lVlastnaOrginizacia.Mail.Cislo)
    End If
    ' The payment number is padded to three digits before it is combined with lAktualnyRok. For
    ' example, 7 becomes "007".
    lXml.SetNodeValue("CisloRozpisu", lAktualnyRok + poradoveCisloPlatby.ToString.PadLeft(3, "0"c))
    If Not PouzivatelPam Is Nothing Then
        lXml.SetNodeValue("RozpisVytvoril", PouzivatelPam.Meno + " " + PouzivatelPam.Priezvisko)
    End If
    AddDateToDictionary("DatumVytvorenia", Today)

    Dim lKodSOLLATRA As String = String.Empty
    Dim lNazovSOLLATRA As String = lAktualnaPoistovna.Nazov

    ' The company's name needs at least three characters, or Substring throws. A prefix not listed
    ' below leaves KodSollatra as an empty string.
    lNazovSOLLATRA = UCase(lNazovSOLLATRA).Substring(0, 3)
    ' The cases compare the upper-cased first three letters. For example, a name starting with
    ' "Axa" becomes "AXA" and selects the third code.
    Select Case lNazovSOLLATRA
        Case "AEG"
            lKodSOLLATRA = "1074062"
        Case "ALL"
            lKodSOLLATRA = "1074095"
        Case "AXA"
            lKodSOLLATRA = "1074073"
        Case "ING"
            lKodSOLLATRA = "1074051"
        Case "DÔC"
            lKodSOLLATRA = "1074029"
        Case "VÚB"
            lKodSOLLATRA = "1074084"
    End Select
    lXml.SetNodeValue("KodSollatra", lKodSOLLATRA)
    lXml.SetNodeValue("NazovSollatra", lAktualnaPoistovna.Nazov)

    ' Records are sorted ascending by the employee's RodneCislo, so the pc numbering follows that
    ' order.
    Dim lsortProp As SortProperty = New SortProperty("PracPomer.Zamestnanec.RodneCislo", DevExpress.Xpo.DB.SortingDirection.Ascending)

    ' The criteria keep only records whose employment parameters point to this company and whose
    ' month and year match the current ones.
    Dim lPrispevky As XPCollectionSun(Of tPamMzdyVypocet) _
       = New XPCollectionSun(Of tPamMzdyVypocet)(uow, CriteriaOperator.Parse("PracPomer.Parametre.PamSOLLATRA = ? And Mesiac = ? And Rok = ?", lAktualnaPoistovna, lAktualnyMesiac, lAktualnyRok), lsortProp)

    If Not lPrispevky Is Nothing AndAlso lPrispevky.Count > 0 Then
        lXml.SetNodeValue("PocetPrispevkov", CStr(lPrispevky.Count))
    Else
        ' An empty result still writes an explicit "0" count.
        lXml.SetNodeValue("PocetPrispevkov", "0")
    End If
    Dim lPoradie As Integer = 0
    Dim sucetPrispevkov As Decimal
    For Each prispevok As tPamMzdyVypocet In lPrispevky
        ' lPoradie is the zero-based index of the new element, while the pc attribute written next
        ' is one-based. For example, the first record gets index 0 and pc "1".
        lXml.AddElementByParentIndex("PrispevkyZamestnancov", "PrispevokZamestnanca", lPoradie)
        lXml.SetElementValueByIndexAndAttribute("PrispevokZamestnanca", lPoradie, "pc", (lPoradie + 1).ToString)
        ' Slashes are removed from RodneCislo before it is written.
        lXml.SetElementValueByIndexAndAttribute("PrispevokZamestnanca", lPoradie, "icsz", prispevok.PracPomer.Zamestnanec.RodneCislo.Replace("/", String.Empty))
        ' The zmluva attribute is left out when the employment has no contract number.
        If Not String.IsNullOrEmpty(prispevok.PracPomer.Parametre.PamSOLLATRACisloZmluvy) Then
            lXml.SetElementValueByIndexAndAttribute("PrispevokZamestnanca", lPoradie, "zmluva", prispevok.PracPomer.Parametre.PamSOLLATRACisloZmluvy)
        End If

        ' A decimal comma is swapped for a point, so 12,50 is written as 12.50.
        lXml.SetElementValueByIndexAndAttribute("PrispevokZamestnanca", lPoradie, "prispevok", prispevok.PrispevokSOLLATRA.ToString.Replace(",", "."))
        ' The sum starts at the Decimal default of zero and adds the same values that were written
        ' per element.
        sucetPrispevkov += prispevok.PrispevokSOLLATRA

        lPoradie += 1
    Next
    lXml.SetNodeValue("SucetPrispevkov", sucetPrispevkov.ToString.Replace(",", "."))
    ' Saving happens only after every node and element has been set.
    lXml.SaveXML()

End Sub

End Class
End Namespace
