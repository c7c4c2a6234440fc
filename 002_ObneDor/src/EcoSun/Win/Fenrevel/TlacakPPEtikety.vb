' Edits one user's label-printing settings on a printing-options page. At construction the page
' loads that user's tParEtikety record, or creates and saves one with default values, and fills
' the printer list with the installed printers. If the saved printer is not installed, a printer
' with a similar name is chosen instead. The controls are data-bound to the collection that holds
' the record, and LostPage commits the unit of work when the record reports changes. Option
' Compare Text makes every string "=" in this file case-insensitive, including the printer-name
' matches.
Option Compare Text

Imports DevExpress.XtraPrinting.Preview
Imports System.Drawing.Printing
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports System.Text.RegularExpressions
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Fenrevel

Public Class TlacakPPEtikety
    Inherits ObneDor.EcoSun.Win.TlacakBase

    Private ParametreEtikety As ObneDor.EcoSun.Data.Fenrevel.tParEtikety  'parametre pre tlac etikiet
    ''' <summary>
    ''' Holds the current user's tParEtikety records; the controls bind to it and LostPage reads its
    ''' first item.
    ''' </summary>
    Private Kolekcia As ObneDor.Fw.Data.XPCollectionSun

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)

        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        InitializeComponent()

        'tento hovori, v ktorej groupe budu hodnoty, ktore tu updatujem, je dolezity pri Ulozit
        TypParametrov = eGroupNastavenieTlace.Vlastne
        ' Must run after the base constructor, because it uses oAplikaciaWin and oTlacakTree.
        Inicializacia()
    End Sub


    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub Inicializacia()
        Uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
        ' Filters on the current user's Oid; only the first matching record is ever used.
        Kolekcia = New ObneDor.Fw.Data.XPCollectionSun(Uow, GetType(ObneDor.EcoSun.Data.Fenrevel.tParEtikety), DevExpress.Data.Filtering.CriteriaOperator.Parse("Uzivatel = ?", oAplikaciaWin.AplikaciaData.AktualnyUzivatel.Oid))
        If Kolekcia.Count = 0 Then
            ParametreEtikety = New ObneDor.EcoSun.Data.Fenrevel.tParEtikety(Uow)
            ParametreEtikety.DoplnPrednastaveneHodnoty()
            Kolekcia.Add(ParametreEtikety)
            ' Commits right away, so the new default record is stored and found on the next load.
            Uow.CommitChanges()
        Else
            ParametreEtikety = CType(Kolekcia.Object(0), ObneDor.EcoSun.Data.Fenrevel.tParEtikety)
        End If


        Dim NajdenaUlozenaTlaciaren As Boolean = False

        ' Fills the combo and checks whether the saved printer is still installed.
        For Each Tlaciaren As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            cboInstalledPrinters.Properties.Items.Add(Tlaciaren)
            If ParametreEtikety.VybranaTlaciaren = Tlaciaren Then
                NajdenaUlozenaTlaciaren = True
            End If
        Next

        'ak tlaciaren nebola najdena napriek tomu ze bola v registry. njedem podobnu
        If NajdenaUlozenaTlaciaren = False Then
            ' When no printers are installed, this stores an empty string.
            ParametreEtikety.VybranaTlaciaren = NajdiPodobnuTlaciaren(System.Drawing.Printing.PrinterSettings.InstalledPrinters, ParametreEtikety.VybranaTlaciaren)
        End If

        ' OnPropertyChanged writes each control change straight into the record; nothing is stored
        ' until LostPage commits.
        cboInstalledPrinters.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Kolekcia, "VybranaTlaciaren", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        CheckEditVybTlac.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Kolekcia, "PouzivatVybranuTlaciaren", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        CheckEditTlacitBezEANu.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Kolekcia, "TlacitBezEANu", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditTlacitMinCenu.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Kolekcia, "TlacitMinCenu", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        BCheckEditZobrazTextEanuTakyAkyJeZapisany.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Kolekcia, "ZobrazTextEanuTakyAkyJeZapisany", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        cboInstalledPrinters.SelectedIndex = 0

        'podla vyberu tlaciarne
        cboInstalledPrinters.Enabled = ParametreEtikety.PouzivatVybranuTlaciaren

        If Me.oTlacakTree.ParentIndex = 303 Then
            'ak som na ESL_As400 tak to nedam vypinat ale da sa to zaskrtnut a netlaci ean
            CheckEditTlacitBezEANu.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Starts with the first installed printer as the fallback, or an empty string if there are
    ''' none, then compares names with their parenthesised parts stripped. If several printers
    ''' match, the last one wins, because later matches overwrite the result.
    ''' </summary>
    Private Function NajdiPodobnuTlaciaren(ByVal pZoznam As PrinterSettings.StringCollection, ByVal pZapamatanaTlaciaren As String) As String
        Dim lVysledok As String = String.Empty

        'pre istotu prva tlaciaren
        If (pZoznam.Count > 0) Then
            lVysledok = pZoznam.Item(0)
        End If

        For Each Tlaciaren As String In pZoznam
            'ak je tam tato tlaciaren teraz a predtym nebola, zadane skusam findnut
            'ale najskor bez Session 2, 3 ...
            If VratNazovBezSession(Tlaciaren) = VratNazovBezSession(pZapamatanaTlaciaren) Then
                lVysledok = Tlaciaren
            End If
        Next

        Return lVysledok
    End Function


    Private Function VratNazovBezSession(ByVal pNazov As String) As String

        If pNazov Is Nothing Then
            Return String.Empty
        End If

        ' Removes each "(...)" group together with the whitespace before it, e.g. "HP (redirected
        ' 3)" becomes "HP".
        Dim regex As Regex = New Regex("\s*\([^)]*\)")
        Return regex.Replace(pNazov, String.Empty)

    End Function

    Private Sub CheckEditVybTlac_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditVybTlac.CheckedChanged
        ParametreEtikety.PouzivatVybranuTlaciaren = CheckEditVybTlac.Checked
        ' Keeps the printer choice enabled only while the chosen printer is to be used.
        cboInstalledPrinters.Enabled = ParametreEtikety.PouzivatVybranuTlaciaren
    End Sub

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
    End Sub

    Public Overrides Sub LostPage()
        'napriek tomu ze Kolekcia a editUow musia byt repozitory, tak casto proste robime komiku
        If Kolekcia.Count > 0 Then
            Dim ParInfinity As ObneDor.EcoSun.Data.Fenrevel.tParEtikety = CType(Kolekcia.Object(0), ObneDor.EcoSun.Data.Fenrevel.tParEtikety)
            ' Commits only when the record reports changes; JeZiva is cleared only when a record
            ' exists.
            If ParInfinity.MaZmeny = True Then
                Uow.CommitChanges()
            End If
            JeZiva = False
        End If
    End Sub

End Class
End Namespace
