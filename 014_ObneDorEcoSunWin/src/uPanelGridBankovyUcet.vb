' Fetches the parent organisation's bank accounts from the FinancnaSpravaApi client by its ICDPH
' and merges them into its BankoveUcty collection. Only IBANs not already present become new
' tBankovyUcet records, each linked to a bank looked up from the IBAN, and the unit of work is
' committed once after the loop.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class uPanelGridBankovyUcet

    Private Async Sub OnNacitanieBankovycUctovClicked(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemNacitanieBankovycUctov.ItemClick
        Dim uowEcoSun As UnitOfWorkEcoSun
        Dim org As tOrganizacia

        ' The handler works only when the panel's parent is an organisation; otherwise the click
        ' is ignored.
        If Not TypeOf (ParentObject) Is tOrganizacia Then Exit Sub
        uowEcoSun = CType(Uow, UnitOfWorkEcoSun)
        org = CType(ParentObject, tOrganizacia)
        Dim TKlient = New FinancnaSpravaApi.FinancnaSpravaApiClient
        If org.ICDPH.IsEmpty Then
            Info.Zakaz(My.Resources.Pro_uPanelGridBankovyUcet_OrganizaciaNemaVyplneneICDPHNieJeMozneVyhladatUcty)
            Exit Sub
        End If
        Dim vysledok As List(Of FinancnaSpravaApi.PlatitelDph) = Await TKlient.DajZoznamBankovychUctovPrePlatitelaDph(org.ICDPH, uowEcoSun.AplikaciaDataEcoSun)
        If vysledok IsNot Nothing Then
            Dim zapis As Boolean = False
            Dim kolekcia As XPCollectionSun = org.BankoveUcty
            ' Existing IBANs are captured once before the loop, so matching is an exact string
            ' comparison against accounts present at click time.
            Dim existujuceIbanCelekko As List(Of String) = kolekcia.Cast(Of tBankovyUcet)().[Select](Function(x) x.IBAN).ToList
            For Each ucet In vysledok
                Dim iban As String = ucet.Iban
                If Not existujuceIbanCelekko.Contains(iban) Then
                    Dim bankUstav = SpolFunES.DajBankovyUstav(uowEcoSun, iban)
                    Dim novy As New tBankovyUcet(uowEcoSun)
                    novy.Organizacia = org
                    novy.IBAN = iban
                    ' When no bank matches the IBAN, bankUstav is Nothing and KodBanky is left
                    ' Nothing too.
                    novy.KodBanky = bankUstav?.Kod
                    novy.BankUstav = bankUstav
                    kolekcia.Add(novy)
                    zapis = True
                End If
            Next
            ' Nothing is committed in display mode, or when every returned IBAN was already known.
            If zapis And Rezim <> ePanelRezim.Zobrazenie Then
                uowEcoSun.CommitChanges()
            End If
        Else
            ' Only a Nothing result warns the user; an empty list just adds nothing.
            Info.Vystraha(My.Resources.Pro_uPanelGridBankovyUcet_ChybaServerFSNevratilZiadneUdaje)
        End If
    End Sub
End Class
