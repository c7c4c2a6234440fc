' Provides a dialog that transfers prices of stock cards from one price level and warehouse to
' another, plus a nested helper that applies the transfer to grid rows. The form takes an owning
' grid panel and a source warehouse key. InitValues fills the editors and then creates the helper
' with the source warehouse, so it must run after InitSklady has set that warehouse. On save, the
' editor values are copied into the helper, its inherited PrehladajRiadky runs over the panel, and
' the grid is refreshed. For each row, NastavRiadok either writes prices into the matching card of
' the target warehouse or copies catalog prices into the card's own unlinked fields.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class FormPresunCien
    ''' <summary>
    ''' Created at the end of InitValues and filled from the editors on each save.
    ''' </summary>
    Private uPrehladavac As PrehladavaniePanelGridu_Presun
    ''' <summary>
    ''' Stays Nothing when no warehouse key was passed, and the save button checks for that before
    ''' processing rows.
    ''' </summary>
    Private skladZdroj As tSklad
    Private uPanel As uPanelGrid

    ''' <summary>
    ''' InitValues is called here without a panel, so it returns at once: no editor is bound, and
    ''' neither the panel nor the helper is assigned.
    ''' </summary>
    Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
        InitValues()
    End Sub

    ''' <summary>
    ''' This is the constructor that prepares the dialog. It uses the given panel's unit of work to
    ''' load the warehouses.
    ''' </summary>
    Sub New(lAplikaciaWin As AplikaciaWin, lUPanelGrid As uPanelGrid, lSkladOid As Guid)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        InitValues(lUPanelGrid, lSkladOid)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The price editors hold enum members, which are stored as their numeric values in the
        ' Integer properties.
        uPrehladavac.CenaCiel = BLookUpEditCenaCiel.EditValue
        uPrehladavac.CenaZdroj = BLookUpEditCenaZdroj.EditValue
        uPrehladavac.SkladCiel = BLookUpEditXnoSkladCiel.EditValueObject
        uPrehladavac.DatumPlatnosti = CType(BLookUpEditPlatnost.EditValue, eDatumPlatnostiCeny)

        ' Without a source warehouse, the rows are not processed and the dialog stays open after
        ' the warning.
        If skladZdroj IsNot Nothing Then
            uPrehladavac.PrehladajRiadky(AplikaciaData, uPanel, CType(BLookUpEditTypVyberu.EditValue, eTypVyberu), False)
            uPanel.RefreshGrid()
            Me.Close()
        Else
            Info.Vystraha("Pozor, nebol vybraný sklad, z ktorého sa má vybrať karta na presun cien")
        End If

    End Sub

    Private Sub InitValues(Optional lPanelGrid As uPanelGrid = Nothing, Optional lSkladOid As Guid = Nothing)
        ' An absent panel means the dialog is not set up. Every later step needs uPanel.Uow.
        If lPanelGrid Is Nothing Then
            Return
        End If
        uPanel = lPanelGrid

        InitSklady(lSkladOid)

        SpolFun.BindImageComboBoxEditEnum(BLookUpEditCenaZdroj, GetType(eCenoveHladiny_IbaCeny), String.Empty, Nothing, False)
        BLookUpEditCenaZdroj.EditValue = eCenoveHladiny_IbaCeny.Predajná_CENA_1

        SpolFun.BindImageComboBoxEditEnum(BLookUpEditCenaCiel, GetType(eCenoveHladiny_IbaCeny), String.Empty, Nothing, False)
        BLookUpEditCenaCiel.EditValue = eCenoveHladiny_IbaCeny.Predajná_CENA_1

        SpolFun.BindImageComboBoxEditEnum(BLookUpEditTypVyberu, GetType(eTypVyberu), String.Empty, Nothing, False)
        BLookUpEditTypVyberu.EditValue = eTypVyberu.Aktualny_riadok_gridu
        ' Offers only the current grid row as the selection type.
        BLookUpEditTypVyberu.OdstranItem(eTypVyberu.Oznacene_riadky)

        SpolFun.BindImageComboBoxEditEnum(BLookUpEditPlatnost, GetType(eDatumPlatnostiCeny), String.Empty, Nothing, False)
        BLookUpEditPlatnost.EditValue = eDatumPlatnostiCeny.Aktuálny_dátum

        ' Leaves only sales price levels in both lists, so a purchase price is never a source or a
        ' target.
        BLookUpEditCenaZdroj.OdstranItem(eCenoveHladiny_IbaCeny.Nakupna_Cena)
        BLookUpEditCenaCiel.OdstranItem(eCenoveHladiny_IbaCeny.Nakupna_Cena)

        ' Must come after InitSklady, because the helper takes the skladZdroj reference at
        ' construction.
        uPrehladavac = New PrehladavaniePanelGridu_Presun(skladZdroj)
    End Sub

    ''' <summary>
    ''' Naplnenie skladov.
    ''' </summary>
    Private Sub InitSklady(lSkladOid As Guid)

        ' Compares against Guid.Empty. With no key, "-" is shown and skladZdroj stays Nothing.
        If lSkladOid = Nothing Then
            BTextEditSkladZdroj.EditValue = "-"
        Else
            skladZdroj = uPanel.Uow.GetObjectByKey(GetType(tSklad), lSkladOid)
            BTextEditSkladZdroj.EditValue = String.Format("{0} {1}", skladZdroj.Cislo, skladZdroj.Nazov)
        End If

        ' Binds the target list to every warehouse in the panel's unit of work, with Oid as the
        ' key and number plus name as the display text.
        SpolFun.BindXpoLookupBaseLinq(BLookUpEditXnoSkladCiel, "CisloNazov", New XPQuery(Of tSklad)(uPanel.Uow), Nothing, "Oid!", New String() {"Cislo", "Nazov", "$CisloNazov"}, Nothing, 0)
        ' A Nothing criterion returns the first warehouse found, which becomes the initial target.
        BLookUpEditXnoSkladCiel.EditValueObject = uPanel.Uow.FindObject(GetType(tSklad), Nothing)

    End Sub

    ''' <summary>
    ''' Špecializovaný prehliadač
    ''' </summary>
    Private Class PrehladavaniePanelGridu_Presun
        Inherits PrehladavaniePanelGridu
        ''' <summary>
        ''' Prefixes and suffix from which member names are built, for example CenaDph + 2 +
        ''' Neviazana gives CenaDph2Neviazana.
        ''' </summary>
        Private Const CENA_DPH As String = "CenaDph"
        Private Const CENA_BEZ_DPH As String = "CenaBezDph"
        Private Const C_PLATNOST As String = "PlatnostCeny"
        Private Const C_PRIRAZKA As String = "Prirazka"
        Private Const NEVIAZANA As String = "Neviazana"

        Private skladZdroj As tSklad
        Private neviazana_sklad1 As String
        Private neviazana_sklad2 As String

        Sub New(lSkladZdroj As tSklad)
            skladZdroj = lSkladZdroj
        End Sub
        Public Property SkladCiel As tSklad

        Public Property CenaZdroj As Integer

        ''' <summary>
        ''' Like CenaZdroj, its digits become part of member names through ToString.
        ''' </summary>
        Public Property CenaCiel As Integer
        Public Property DatumPlatnosti As eDatumPlatnostiCeny

        ''' <summary>
        ''' Špecifické zmeny v jednotlivej karte ktorú sa chystá zapísať do DB.
        ''' </summary>
        Protected Overrides Sub NastavRiadok(ByRef lRow As Object)
            ' The same warehouse and the same level with a target that is not unlinked match
            ' neither branch, so the row is left unchanged.
            Dim kartaCurrent As tKarta = lRow
            ' Any difference in level or warehouse writes to another card or level. For example,
            ' level 1 to level 3 in the same warehouse goes to NastavCeny.
            If Not (CenaZdroj.Equals(CenaCiel) And SkladCiel.Oid.Equals(skladZdroj.Oid)) Then
                NastavCeny(kartaCurrent)
            ElseIf CenaCiel.Equals(CenaZdroj) And SkladCiel.Oid.Equals(skladZdroj.Oid) And SkladCiel.Neviazany Then
                SkopirujCeny(kartaCurrent)
            End If

        End Sub
        Private Sub NastavCeny(ByRef lKarta As tKarta)
            Dim kartaZaNic As tKarta
            Dim cenaZdrojStr As String
            Dim cenaCielStr As String
            Dim cenaDphCiel As Object
            Dim cenaDphCielS As Object
            Dim cenaBezDphCiel As Object
            Dim cenaBezDphCielS As Object
            Dim cenyPlatnostCiel As Object
            Dim cenyPrirazkaCiel As Object

            ' Looks for the card of the same catalog item in the target warehouse.
            kartaZaNic = NajdiKartu(lKarta)
            cenaZdrojStr = CenaZdroj.ToString()
            cenaCielStr = CenaCiel.ToString()
            If kartaZaNic IsNot Nothing Then
                ' An unlinked source reads the card's own ...Neviazana fields. Otherwise the
                ' values come from the catalog. For example, with level 2 the names are
                ' CenaDph2Neviazana and CenaDph2SNeviazana, or CenaDph2 and CenaDph2S.
                If skladZdroj.Neviazany Then
                    cenaDphCiel = lKarta.GetMemberValue($"{CENA_DPH}{cenaZdrojStr}{NEVIAZANA}")
                    cenaDphCielS = lKarta.GetMemberValue($"{CENA_DPH}{cenaZdrojStr}SNeviazana")
                    cenaBezDphCiel = lKarta.GetMemberValue($"{CENA_BEZ_DPH}{cenaZdrojStr}{NEVIAZANA}")
                    cenaBezDphCielS = lKarta.GetMemberValue($"{CENA_BEZ_DPH}{cenaZdrojStr}SNeviazana")
                    cenyPrirazkaCiel = lKarta.GetMemberValue($"{C_PRIRAZKA}{cenaZdrojStr}{NEVIAZANA}")
                    ' The validity date is either the current time or the source level's own date,
                    ' depending on the chosen option.
                    If DatumPlatnosti = eDatumPlatnostiCeny.Aktuálny_dátum Then
                        cenyPlatnostCiel = Date.Now
                    Else
                        cenyPlatnostCiel = lKarta.GetMemberValue($"{C_PLATNOST}{cenaZdrojStr}{NEVIAZANA}")
                    End If
                Else
                    cenaDphCiel = lKarta.Katalog.GetMemberValue($"{CENA_DPH}{cenaZdrojStr}")
                    cenaDphCielS = lKarta.Katalog.GetMemberValue($"{CENA_DPH}{cenaZdrojStr}S")
                    cenaBezDphCiel = lKarta.Katalog.GetMemberValue($"{CENA_BEZ_DPH}{cenaZdrojStr}")
                    cenaBezDphCielS = lKarta.Katalog.GetMemberValue($"{CENA_BEZ_DPH}{cenaZdrojStr}S")
                    cenyPrirazkaCiel = lKarta.Katalog.GetMemberValue($"{C_PRIRAZKA}{cenaZdrojStr}")
                    If DatumPlatnosti = eDatumPlatnostiCeny.Aktuálny_dátum Then
                        cenyPlatnostCiel = Date.Now
                    Else
                        cenyPlatnostCiel = lKarta.Katalog.GetMemberValue($"{C_PLATNOST}{cenaZdrojStr}")
                    End If
                End If

                ' An unlinked target receives the values in the target card's ...Neviazana fields.
                ' Otherwise they go to the target card's catalog under the plain names. The three
                ' flags are switched on before the writes and off in reverse order after them.
                If SkladCiel.Neviazany Then
                    kartaZaNic.AplikacnaLogikaVypnuta = True
                    kartaZaNic.ZHromadnejFunkcie = True
                    kartaZaNic.WriteLog = True

                    kartaZaNic.SetMemberValue($"{CENA_DPH}{cenaCielStr}{NEVIAZANA}", cenaDphCiel)
                    kartaZaNic.SetMemberValue($"{CENA_DPH}{cenaCielStr}SNeviazana", cenaDphCielS)
                    kartaZaNic.SetMemberValue($"{CENA_BEZ_DPH}{cenaCielStr}{NEVIAZANA}", cenaBezDphCiel)
                    kartaZaNic.SetMemberValue($"{CENA_BEZ_DPH}{cenaCielStr}SNeviazana", cenaBezDphCielS)

                    kartaZaNic.SetMemberValue($"{C_PLATNOST}{cenaCielStr}{NEVIAZANA}", cenyPlatnostCiel)
                    kartaZaNic.SetMemberValue($"{C_PRIRAZKA}{cenaCielStr}{NEVIAZANA}", cenyPrirazkaCiel)

                    kartaZaNic.WriteLog = False
                    kartaZaNic.ZHromadnejFunkcie = False
                    kartaZaNic.AplikacnaLogikaVypnuta = False
                Else
                    kartaZaNic.Katalog.AplikacnaLogikaVypnuta = True
                    kartaZaNic.Katalog.ZHromadnejFunkcie = True
                    kartaZaNic.Katalog.WriteLog = True

                    kartaZaNic.Katalog.SetMemberValue($"{CENA_DPH}{cenaCielStr}", cenaDphCiel)
                    kartaZaNic.Katalog.SetMemberValue($"{CENA_DPH}{cenaCielStr}S", cenaDphCielS)
                    kartaZaNic.Katalog.SetMemberValue($"{CENA_BEZ_DPH}{cenaCielStr}", cenaBezDphCiel)
                    kartaZaNic.Katalog.SetMemberValue($"{CENA_BEZ_DPH}{cenaCielStr}S", cenaBezDphCielS)
                    kartaZaNic.Katalog.SetMemberValue($"{C_PLATNOST}{cenaCielStr}", cenyPlatnostCiel)
                    kartaZaNic.Katalog.SetMemberValue($"{C_PRIRAZKA}{cenaCielStr}", cenyPrirazkaCiel)

                    kartaZaNic.Katalog.WriteLog = False
                    kartaZaNic.Katalog.ZHromadnejFunkcie = False
                    kartaZaNic.Katalog.AplikacnaLogikaVypnuta = False
                End If
            Else
                ' No target card means nothing is written for this row. The warning names the
                ' catalog item and the row card's warehouse.
                Info.Vystraha($"Pozor, karta {lKarta.Katalog.Nazov} nebola nájdená v sklade {lKarta.Sklad.Nazov}")
            End If
        End Sub

        ''' <summary>
        ''' Copies level CenaCiel from the catalog into the same card's unlinked fields. For
        ''' example, level 1 turns CenaDph1 into CenaDph1Neviazana, and Prirazka1 into
        ''' Prirazka1Neviazana.
        ''' </summary>
        Private Sub SkopirujCeny(ByRef lKarta As tKarta)
            Dim cenaCielStr As String
            Dim cenyPlatnostCiel As Object

            cenaCielStr = CenaCiel.ToString()

            lKarta.ZHromadnejFunkcie = True
            lKarta.WriteLog = True
            ' Unless the current date is chosen, the catalog's validity date for the level is
            ' carried over.
            If DatumPlatnosti = eDatumPlatnostiCeny.Aktuálny_dátum Then
                cenyPlatnostCiel = Date.Now
            Else
                cenyPlatnostCiel = lKarta.Katalog.GetMemberValue($"{C_PLATNOST}{cenaCielStr}")
            End If

            lKarta.SetMemberValue($"{CENA_DPH}{cenaCielStr}{NEVIAZANA}", lKarta.Katalog.GetMemberValue($"{CENA_DPH}{cenaCielStr}"))
            lKarta.SetMemberValue($"{CENA_DPH}{cenaCielStr}SNeviazana", lKarta.Katalog.GetMemberValue($"{CENA_DPH}{cenaCielStr}S"))
            lKarta.SetMemberValue($"{CENA_BEZ_DPH}{cenaCielStr}{NEVIAZANA}", lKarta.Katalog.GetMemberValue($"{CENA_BEZ_DPH}{cenaCielStr}"))
            lKarta.SetMemberValue($"{CENA_BEZ_DPH}{cenaCielStr}SNeviazana", lKarta.Katalog.GetMemberValue($"{CENA_BEZ_DPH}{cenaCielStr}S"))
            lKarta.SetMemberValue($"{C_PLATNOST}{cenaCielStr}{NEVIAZANA}", cenyPlatnostCiel)
            lKarta.SetMemberValue($"{C_PRIRAZKA}{cenaCielStr}{NEVIAZANA}", lKarta.Katalog.GetMemberValue($"{C_PRIRAZKA}{cenaCielStr}"))

            lKarta.ZHromadnejFunkcie = False
        End Sub

        ''' <summary>
        ''' Returns Nothing when the target warehouse holds no card for the catalog item.
        ''' </summary>
        Private Function NajdiKartu(lKarta As tKarta) As tKarta
            Dim kartaZaNic As tKarta
            ' Searches the helper's inherited unit of work, matching by catalog and target
            ' warehouse keys.
            kartaZaNic = Uow.FindObject(GetType(tKarta), CriteriaOperator.Parse("Katalog = ? AND Sklad = ?", lKarta.Katalog.Oid, SkladCiel.Oid))
            Return kartaZaNic
        End Function

    End Class

End Class

End Namespace
