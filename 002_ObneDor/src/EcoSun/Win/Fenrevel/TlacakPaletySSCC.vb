' Prints SSCC pallet labels from a grid panel. Tlac picks the pallets with VyberPalety, then
' PripravKody checks and optionally assigns codes in a separate unit of work. It then reloads the
' pallets and their related data into the grid's unit of work before the report runs. For output
' other than print or preview, it warns once about pallets whose contents give a reason, and
' repeats the warning only when the text changes. The report name depends on the tree item's
' parent index.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
    Public Class TlacakPaletySSCC
        Inherits ObneDor.EcoSun.Win.TlacakEcoSunZGridu

        ''' <summary>
        ''' Parent index of the tree item that switches NazovReportu to the V2 report.
        ''' </summary>
        Friend Const IndexReportuV2 As Integer = 1462

        Private ReadOnly Property NazovReportu As String
            Get
                ' For example, ParentIndex 1462 gives "RPT_FENREVEL_PaletySSCCV2", and any other
                ' index gives "RPT_FENREVEL_PaletySSCC".
                Return If(oTlacakTree.ParentIndex = IndexReportuV2, "RPT_FENREVEL_PaletySSCCV2", "RPT_FENREVEL_PaletySSCC")
            End Get
        End Property

        ''' <summary>
        ''' Last warning text shown by this instance, used to suppress an identical warning on the
        ''' next run; it becomes empty when no pallet has a reason.
        ''' </summary>
        Private posledneUpozornenieObsahu As String = ""

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal parametre As TlacakParametreEcoSun, ByVal polozka As TlacakForm.TlacakTreeItem, ByVal aplikacia As AplikaciaWinEcoSun)
            MyBase.New(parametre, polozka, aplikacia)
        End Sub

        Public Overrides Function JeTlacZGridu() As (jeZGridu As Boolean, vyber As ObneDor.Fw.Win.eAkeZaznamyGridu)
            ' Always reports grid printing; the row selection mode comes from oTlacakEcoSunZGridu
            ' when set, otherwise from the base class.
            Return (True, If(oTlacakEcoSunZGridu IsNot Nothing, oTlacakEcoSunZGridu.CoeAkeZaznamyGridu, MyBase.CoeAkeZaznamyGridu))
        End Function

#Region "Priprava kodov"

        ''' <summary>
        ''' VsetkyGrid takes the whole data source; other modes take the selected rows, or the
        ''' focused row if none are selected. Non-pallet rows, deleted pallets and duplicates are
        ''' dropped, so the result can be empty.
        ''' </summary>
        Public Shared Function VyberPalety(panel As Fw.Win.uPanelGrid, vyber As Fw.Win.eAkeZaznamyGridu) As List(Of ObneDor.EcoSun.Data.tDlPaleta)
            Dim gv = panel.GridView
            Dim riadky() As Integer
            If vyber = Fw.Win.eAkeZaznamyGridu.VsetkyGrid Then
                Dim zdroj = TryCast(panel.GridControl.DataSource, System.Collections.IEnumerable)
                If zdroj IsNot Nothing Then
                    Return (From obj In zdroj.OfType(Of tDlPaleta)() Where Not obj.IsDeleted).Distinct().ToList()
                Else
                    Return New List(Of tDlPaleta)
                End If
            End If
            riadky = gv.GetSelectedRows
            ' A negative focused handle is not a data row, so with no selection nothing is
            ' returned.
            If riadky.Length = 0 AndAlso gv.FocusedRowHandle >= 0 Then riadky = New Integer() {gv.FocusedRowHandle}
            Return (From i In riadky Select p = TryCast(gv.GetRow(i), tDlPaleta) Where p IsNot Nothing AndAlso Not p.IsDeleted).Distinct().ToList()
        End Function

        ''' <summary>
        ''' Pred tlacou pripravi kody eticiet: ak este niektora paleta nema SSCC a panel dovoluje editovat,
        ''' pridelia sa nove SSCC; uz pridelene kody sa pri opakovanej tlaci zachovaju. Aktualny objem je
        ''' vsak overeny vzdy, aj pri opakovanej tlaci.
        ''' </summary>
        Public Shared Sub PripravKody(panel As Fw.Win.uPanelGrid, palety As List(Of tDlPaleta), Optional pridelitKody As Boolean = True)
            ' Rejects empty input before palety(0) is used to find the unit of work.
            If palety.Count = 0 Then Throw New Fw.Data.ExceptionValidaciaCommit("Nie sú vybrané žiadne palety na tlač.")
            Dim uow = CType(palety(0).Uow, EcoSun.Data.UnitOfWorkEcoSun)
            ' The reloads further down refresh objects in this unit of work, so unsaved edits are
            ' refused up front.
            If uow.GetObjectsToSave.Count > 0 OrElse uow.GetObjectsToDelete.Count > 0 Then Throw New Fw.Data.ExceptionValidaciaCommit("Pred tlačou etikiet uložte rozpracované zmeny dokladu a paliet.")
            ' Assigning and committing happen in their own unit of work, separate from the grid's
            ' session.
            Using uowPal As New EcoSun.Data.UnitOfWorkEcoSun(uow.AplikaciaData)
                Dim palety2 As List(Of tDlPaleta) = (From p In palety Select uowPal.GetObjectByKey(Of tDlPaleta)(p.Oid)).ToList()
                ' GetObjectByKey gives Nothing for a pallet that no longer exists, which is caught
                ' here.
                If palety2.Any(Function(p) p Is Nothing OrElse p.IsDeleted OrElse p.Doklad Is Nothing OrElse p.Doklad.IsDeleted) Then
                    Throw New Fw.Data.ExceptionValidaciaCommit("Palety boli zmenené alebo odstránené. Obnovte prehľad.")
                End If
                For Each pal In palety2
                    ' The first non-empty label error stops the whole batch before any code is
                    ' assigned.
                    Dim chyba = EcoSun.Data.SsccCisla.ChybaEtikety(pal)
                    If Not String.IsNullOrEmpty(chyba) Then Throw New Fw.Data.ExceptionValidaciaCommit(chyba)
                Next
                ' Codes are assigned only when at least one pallet lacks one; existing SSCC values
                ' are kept.
                If pridelitKody AndAlso palety2.Any(Function(p) String.IsNullOrEmpty(p.SSCC)) Then
                    If panel.ZakazEdit OrElse panel.jePrezeraciMod Then Throw New Fw.Data.ExceptionValidaciaCommit("Pre pridelenie nového SSCC je potrebné oprávnenie upravovať palety. Už pridelené kódy možno opakovane tlačiť.")
                    ' Settings are loaded into uowPal so Priprav works with objects from the same
                    ' session as the pallets.
                    Dim nastavenia = uowPal.GetObjectByKey(Of tNastaveniaOasisGlobal)(uowPal.AplikaciaDataEcoSun.Nastavenia.GlobalOasis.Oid)
                    EcoSun.Data.SsccCisla.Priprav(palety2, nastavenia)
                    ' The commit happens only in this branch; otherwise uowPal is disposed without
                    ' saving.
                    uowPal.CommitChanges()
                End If
            End Using
            ' Each distinct document is reloaded with its organization and addresses so the report
            ' sees current data.
            For Each doklad In (From p In palety Select d = p.Doklad).Distinct()
                uow.Reload(doklad, False)
                If doklad.Organizacia IsNot Nothing Then uow.Reload(doklad.Organizacia, False)
                ObnovAdresu(uow, doklad.AdresaDorucenia)
                ObnovAdresu(uow, doklad.FakturacnaAdresa)
                ObnovAdresu(uow, doklad.Organizacia?.FakturacnaAdresa)
            Next
            ' Pallet item collections are reloaded as well, so newly committed SSCC values and
            ' items are visible.
            For Each pal In palety
                uow.Reload(pal, False)
                pal.Polozky.Reload()
                For Each pol In pal.Polozky
                    uow.Reload(pol, False)
                    If pol.PolozkaDokladu IsNot Nothing Then uow.Reload(pol.PolozkaDokladu, False)
                Next
            Next
            ' Distinct document items are used; batches are reloaded only when the catalog has
            ' MaSarze set.
            For Each pol In palety.SelectMany(Function(p) p.Polozky).Select(Function(p) p.PolozkaDokladu).Where(Function(p) p IsNot Nothing).Distinct()
                If pol.SkladKarta IsNot Nothing Then uow.Reload(pol.SkladKarta, False)
                If pol.Katalog IsNot Nothing Then
                    uow.Reload(pol.Katalog, False)
                    pol.Katalog.EANy.Reload()
                    For Each ean As tEANKarty In pol.Katalog.EANy
                        uow.Reload(ean, False)
                    Next
                End If
                If pol.MJPV IsNot Nothing Then uow.Reload(pol.MJPV, False)
                If pol.Katalog IsNot Nothing AndAlso pol.Katalog.MaSarze Then
                    pol.Sarze.Reload()
                    For Each sar As tPolFsSarza In pol.Sarze
                        uow.Reload(sar, False)
                    Next
                End If
            Next
            ' Refreshes the grid so newly assigned codes appear.
            panel.GridView.RefreshData()
        End Sub

        Private Shared Sub ObnovAdresu(ByVal uow As EcoSun.Data.UnitOfWorkEcoSun, ByVal adresa As tAdresa)
            ' Missing addresses are skipped, for example when the document has no organization.
            If adresa Is Nothing Then
                Exit Sub
            End If
            uow.Reload(adresa, False)
            If adresa.Stat IsNot Nothing Then uow.Reload(adresa.Stat, False)
            If adresa.Prevadzka IsNot Nothing Then uow.Reload(adresa.Prevadzka, False)
        End Sub
#End Region

        Public Overrides Function Tlac(odkial As ObneDor.EcoSun.Win.eGroupNastavenieTlace, cotlacim As ObneDor.EcoSun.Win.eTypTlace) As Boolean
            ' PredTlac is always called with NeplatiSa, whatever odkial is.
            If Not PredTlac(eGroupNastavenieTlace.NeplatiSa, cotlacim) Then Return False

            Try
                Dim panel As Fw.Win.uPanelGrid = Me.oTlacakParametreEcoSun.Panel
                Dim palety = VyberPalety(panel, Me.JeTlacZGridu.vyber)
                ' For Tlac or Preview, PripravKody runs with pridelitKody False, so it only
                ' validates and reloads.
                Dim naKody = cotlacim = eTypTlace.Tlac OrElse cotlacim = eTypTlace.Preview
                PripravKody(panel, palety, Not naKody)

                If Not naKody Then
                    Dim nline = Environment.NewLine
                    ' Builds one line "Paleta {Poradie}: {Dovod}" for each pallet whose
                    ' NacitajObsah result has a non-empty Dovod.
                    Dim obsahy = (From p In palety Select Paleta = p, Udaje = SsccCisla.NacitajObsah(p)).Where(Function(x) x.Udaje.Dovod <> "").Select(Function(x) String.Format("Paleta {0}: {1}", x.Paleta.Poradie, x.Udaje.Dovod))
                    Dim hlaska = String.Join(nline, obsahy)
                    ' If the same pallets are printed twice in a row with the same reasons, the
                    ' warning appears only the first time.
                    If hlaska <> "" AndAlso hlaska <> posledneUpozornenieObsahu Then
                        Fw.Win.Info.Vystraha("Na uvedených paletách sa vytlačí iba SSCC. Horné dva čiarové kódy nemajú tento podklad:" & nline & hlaska)
                    End If
                    posledneUpozornenieObsahu = hlaska
                End If

                Return PripravReport(NazovReportu, Me.oTlacakTree.NodeNazov, Nothing, Nothing, New ReportParObjEcoSun With {.idTlace = Me.oTlacakTree.ParentIndex, .RozlozenieReportu = Me.oTlacakTree.NazovRepxVlastne}, Nothing, False)
            Catch ex As Fw.Data.ExceptionValidaciaCommit
                Fw.Win.Info.Vystraha(ex.Message)
                Return False
            End Try
        End Function

        Public Overrides Sub UpravDataSource()
            MyBase.UpravDataSource()
            ' Report parameters are applied only when the auxiliary parameters are
            ' TlacakPaletySSCCparametre.
            Dim oParTisk = TryCast(MyBase.parentTlacakParam?.AktualnePomocneParametre, TlacakPaletySSCCparametre)
            If oParTisk IsNot Nothing Then oParTisk.NastavParametre(Me.rpt.rpt)
        End Sub

        Public Overrides Sub ChcemPridatVlastne()
            ' Registers a custom layout under the same report name that Tlac would use.
            PridajVlastne(oTlacakTree, NazovReportu)
        End Sub
    End Class
End Namespace
