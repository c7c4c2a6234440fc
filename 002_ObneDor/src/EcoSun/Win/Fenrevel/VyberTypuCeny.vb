' Lets the user choose how grid prices are computed: the price level, with or without VAT, and the
' date the price applies to. Inicializuj must run first to store the shared CenyNaKarte
' parameters, grid, application data, unit of work and bar edit item, and to fill the price level
' combo. Each editor handler writes its choice into the shared parameters. Once UzNastartoval is
' true, it also refreshes the grid, if RobRefresh allows, and calls DajNazovStlpca to rewrite the
' column captions, formats and bar text. When PotlacitNastavenieGridu is set, the handlers only
' rewrite the captions.
Option Compare Text
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Win.SpolFun
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data.UnitOfWorkEcoSun
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Public Class VyberTypuCeny
    ''' <summary>
    ''' Shared parameter object that the handlers change in place. The grid reads the chosen level,
    ''' VAT mode and date from it.
    ''' </summary>
    Private ParametrePreCeny As CenyNaKarte
    Private Property oAplikaciaData As AplikaciaDataEcosun
    Private Property Uow As UnitOfWorkSun
    Dim upanelgrid As uPanelGrid
    Public BarEditItemCenaPopEdit
    ''' <summary>
    ''' Until the caller sets this to True, editor changes still update the parameters but neither
    ''' refresh the grid nor rewrite the captions.
    ''' </summary>
    Public UzNastartoval As Boolean = False
    ''' <summary>
    ''' Put in front of the grid column names, so a prefix "X" looks up the columns "XPlatnaCena"
    ''' and "XPlatnaCenaCennikova".
    ''' </summary>
    Dim PrefixStlpca As String = ""
    Dim lGlobalOasis As tNastaveniaOasisGlobal
    ''' <summary>
    ''' Raised after every price level combo change, even when there are no parameters or the value
    ''' is empty.
    ''' </summary>
    Event BImageComboBoxEdit1_EditValueChanged()

    ''' <summary>
    ''' The new parameters must not be Nothing, because zakazVybery reads their level, VAT mode and
    ''' date at once.
    ''' </summary>
    Sub priradNoveParametre(ByVal lParametrePreCeny As CenyNaKarte)
        ParametrePreCeny = lParametrePreCeny
        zakazVybery()
    End Sub

    Sub Inicializuj(ByVal lParametrePreCeny As CenyNaKarte, ByVal lupanelgrid As uPanelGrid, ByVal loAplikaciaData As AplikaciaDataEcosun, ByVal lUow As UnitOfWorkSun, lBarEditItemCenaPopEdit As Object, lPrefixStlpca As String, Optional lRobRefresh As Boolean = True, Optional lZobrazZDokladu As Boolean = False)
        oAplikaciaData = loAplikaciaData
        lGlobalOasis = oAplikaciaData.Nastavenia.GlobalOasis
        upanelgrid = lupanelgrid
        ParametrePreCeny = lParametrePreCeny
        BarEditItemCenaPopEdit = lBarEditItemCenaPopEdit
        PrefixStlpca = lPrefixStlpca
        RobRefresh = lRobRefresh
        Uow = lUow

        ' The combo is filled with every enum value and then trimmed. Žiadna_cena is always
        ' removed, and ZDokladu is removed unless lZobrazZDokladu is set. The four overhead and
        ' full price levels are removed when the user's "VidietMarzu" access is zakazat.
        BImageComboBoxEditCenovaHladina.Properties.Items.AddEnum(GetType(eCenoveHladiny))
        BImageComboBoxEditCenovaHladina.OdstranItem(eCenoveHladiny.Žiadna_cena)
        If lZobrazZDokladu = False Then
            BImageComboBoxEditCenovaHladina.OdstranItem(eCenoveHladiny.ZDokladu)
        End If
        If oAplikaciaData.AktualnyUzivatel.Pristup("VidietMarzu") = ePristup.zakazat Then
            BImageComboBoxEditCenovaHladina.OdstranItem(eCenoveHladiny.SOverhead)
            BImageComboBoxEditCenovaHladina.OdstranItem(eCenoveHladiny.MinimSOverhead)
            BImageComboBoxEditCenovaHladina.OdstranItem(eCenoveHladiny.PlnaMoznaPredajnaCena)
            BImageComboBoxEditCenovaHladina.OdstranItem(eCenoveHladiny.PlnaMoznaPredajnaCenaSOverhead)
        End If

        'odstranenie nepouzivanych typov cien, aby nezobrazovali v prepinaci
        parOasis.odstranNePouzivaneCeny(BImageComboBoxEditCenovaHladina, lGlobalOasis)
        ' For a non VAT payer the VAT box is hidden, and DajNazovStlpca leaves out the "s
        ' DPH"/"bez DPH" suffix.
        If oAplikaciaData.PlatcaDPH = False Then
            BCheckEditSDph.Visible = False
        End If

    End Sub

    Sub DajNazovStlpca()
        If ParametrePreCeny IsNot Nothing Then
            ' The display mask comes from the global selling price rounding setting. It is turned
            ' into the format string applied to both price columns.
            Dim Maska = NastavFormatCenyDajMasku(lGlobalOasis.ZaokruhleniePredajnychCien, "")
            Dim IndexFormatu = ObneDor.Fw.Win.SpolFun.NastavFormatCisla(Maska)

            'nastavenie parametrov ziskania ceny ako pri pripravPoliaPreCenuKarty
            ParametrePreCeny.PripravPoliaPreCenuKarty(Uow)
            Dim CrColumn = upanelgrid.GridView.Columns(PrefixStlpca & "PlatnaCena")


            ' For example, level text "A" with the box checked gives "A s DPH". The column caption
            ' then becomes "A s DPH (code)", where the code is KodMenyZaCenu.
            Dim PohladAleboMarza As String = If(BCheckEditSDph.Checked, " s DPH", " bez DPH")
            If oAplikaciaData.PlatcaDPH = False Then PohladAleboMarza = ""

            Dim text As String = BImageComboBoxEditCenovaHladina.Properties.GetDisplayText(BImageComboBoxEditCenovaHladina.EditValue) & PohladAleboMarza

            If CrColumn IsNot Nothing Then
                CrColumn.Caption = text
                CrColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                CrColumn.DisplayFormat.FormatString = IndexFormatu
                CrColumn.Caption += " (" & ParametrePreCeny.KodMenyZaCenu & ")"
            End If

            ' The date suffix, formatted dd.MM.yyyy, is added only to the bar text and never to
            ' the column caption. It appears only when a fixed date other than today is chosen.
            If Not BCheckEditKDnesnemuDatumu.Checked AndAlso ParametrePreCeny.zaDatum.Date <> Today Then
                text += " k " & ParametrePreCeny.zaDatum.ToString("dd.MM.yyyy")
            End If

            BarEditItemCenaPopEdit.EditValue = text

            ' The price list column gets the same VAT suffix, format and currency code, but a
            ' fixed caption prefix.
            CrColumn = upanelgrid.GridView.Columns(PrefixStlpca & "PlatnaCenaCennikova")
            If CrColumn IsNot Nothing Then
                CrColumn.Caption = "Cena cenníková " & PohladAleboMarza
                CrColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                CrColumn.DisplayFormat.FormatString = IndexFormatu
                CrColumn.Caption += " (" & ParametrePreCeny.KodMenyZaCenu & ")"
            End If
        End If

    End Sub
    ''' <summary>
    ''' Inicializuj sets this, defaulting to True, and ZapniRefreshGridu turns it back on. While it
    ''' is False, RefreshujGrid does nothing but captions are still updated.
    ''' </summary>
    Private Property RobRefresh As Boolean

    Sub ZapniRefreshGridu()
        RobRefresh = True
    End Sub
    Private Sub RefreshujGrid()
        If RobRefresh = False Then Exit Sub
        upanelgrid.RefreshGrid()
    End Sub

    ''' <summary>
    ''' An empty combo value leaves CenovaHladina unchanged.
    ''' </summary>
    Private Sub BarEditItemCena_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditCenovaHladina.EditValueChanged
        If ParametrePreCeny IsNot Nothing Then
            If DataSpolFun.MaHodnotu(BImageComboBoxEditCenovaHladina.EditValue) Then
                ParametrePreCeny.CenovaHladina = CType(BImageComboBoxEditCenovaHladina.EditValue, eCenoveHladiny)
                If UzNastartoval Then
                    DajNazovStlpca()
                    RefreshujGrid()
                End If
            End If
        End If

        RaiseEvent BImageComboBoxEdit1_EditValueChanged()
    End Sub

    ''' <summary>
    ''' Checked maps to eDphVypocet.Zhora and unchecked to Zdola. Here the grid is refreshed before
    ''' the captions are rewritten.
    ''' </summary>
    Private Sub BCheckEdit2_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditSDph.CheckedChanged
        If ParametrePreCeny IsNot Nothing AndAlso ParametrePreCeny.PotlacitNastavenieGridu = False Then
            If BCheckEditSDph.Checked Then
                ParametrePreCeny.CenaVypocet = eDphVypocet.Zhora
            Else
                ParametrePreCeny.CenaVypocet = eDphVypocet.Zdola
            End If
            If UzNastartoval Then
                RefreshujGrid()
                DajNazovStlpca()
            End If
        Else
            DajNazovStlpca()
        End If
    End Sub

    ''' <summary>
    ''' Copies the current parameters into the editors and then disables them, so the user cannot
    ''' change the choice. The today box is hidden, but its Checked state still decides the date in
    ''' ZmenZaAktualnyDatum.
    ''' </summary>
    Sub zakazVybery()
        BImageComboBoxEditCenovaHladina.EditValue = ParametrePreCeny.CenovaHladina
        BCheckEditSDph.Checked = ParametrePreCeny.CenaVypocet = eDphVypocet.Zhora
        BCheckEditSDph.Enabled = False
        BDateEditDatumPodKDnesnemuDatumu.Enabled = False
        BDateEditDatumPodKDnesnemuDatumu.EditValue = ParametrePreCeny.zaDatum
        BCheckEditKDnesnemuDatumu.Visible = False
        BImageComboBoxEditCenovaHladina.Enabled = False

        ZmenZaAktualnyDatum()
    End Sub


    ''' <summary>
    ''' With the today box checked, the date editor is hidden and zaDatum becomes Now, including the
    ''' time. Otherwise UzNastartoval is cleared while an empty or Date.MinValue editor is defaulted
    ''' to Now. This keeps the date editor's change handler from refreshing the grid in the middle
    ''' of the change, and the flag is restored afterwards.
    ''' </summary>
    Sub ZmenZaAktualnyDatum()
        If ParametrePreCeny IsNot Nothing AndAlso ParametrePreCeny.PotlacitNastavenieGridu = False Then
            If BCheckEditKDnesnemuDatumu.Checked Then
                BDateEditDatumPodKDnesnemuDatumu.Visible = False
            Else
                Dim sat = UzNastartoval
                UzNastartoval = False
                If MaHodnotu(BDateEditDatumPodKDnesnemuDatumu.EditValue) = False OrElse BDateEditDatumPodKDnesnemuDatumu.EditValue = Date.MinValue Then
                    BDateEditDatumPodKDnesnemuDatumu.EditValue = Now
                End If
                UzNastartoval = sat
                BDateEditDatumPodKDnesnemuDatumu.Visible = True
            End If
            ' Last fallback, so the date taken below is never empty.
            If Not MaHodnotu(BDateEditDatumPodKDnesnemuDatumu.EditValue) Then BDateEditDatumPodKDnesnemuDatumu.EditValue = Now.Date
            ParametrePreCeny.zaDatum = If(BCheckEditKDnesnemuDatumu.Checked, Now, BDateEditDatumPodKDnesnemuDatumu.EditValue)

            If UzNastartoval Then
                RefreshujGrid()
                DajNazovStlpca()
            End If
        Else
            DajNazovStlpca()
        End If
    End Sub


    Private Sub BCheckEdit1_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditKDnesnemuDatumu.CheckedChanged
        ZmenZaAktualnyDatum()
    End Sub

    ''' <summary>
    ''' An empty date value leaves zaDatum unchanged and triggers no refresh.
    ''' </summary>
    Private Sub BDateEdit1_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDatumPodKDnesnemuDatumu.EditValueChanged
        If ParametrePreCeny IsNot Nothing AndAlso ParametrePreCeny.PotlacitNastavenieGridu = False Then
            If MaHodnotu(BDateEditDatumPodKDnesnemuDatumu.EditValue) Then
                ParametrePreCeny.zaDatum = BDateEditDatumPodKDnesnemuDatumu.EditValue

                If UzNastartoval Then
                    RefreshujGrid()
                    DajNazovStlpca()
                End If
            End If
        Else
            DajNazovStlpca()
        End If
    End Sub

    ''' <summary>
    ''' Releases the references the control holds to the shared parameters, the grid, the
    ''' application data and the unit of work.
    ''' </summary>
    Private Sub VyberTypuCeny_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ParametrePreCeny = Nothing
        oAplikaciaData = Nothing
        Uow = Nothing
        upanelgrid = Nothing
        BarEditItemCenaPopEdit = Nothing
        lGlobalOasis = Nothing
    End Sub
End Class
End Namespace
