' Shows a dialog for a foreign-currency invoice that lets the user split its total into a card
' part and a cash part. It writes an input file for the RO fiscal module and then records matching
' settlement entries on the invoice. The constructor loads the invoice into a private unit of
' work, and Test checks the invoice and the RO settings before the form is used. The Generate
' button runs Validator and then Generovat, which builds settlement entries only if the file was
' written. GenerovatSaldo creates those entries through GenerovatSaldoPolozka, which adds a cash
' receipt document for the cash payment, and commits the unit of work once at the end.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel
Public Class RumunskyFM
    Inherits ObneDor.Fw.Win.bXtraForm


    ''' <summary>
    ''' Casts the inherited application data to the EcoSun type so the RO settings under
    ''' Nastavenia.GlobalOasis can be read.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' Unit of work owned by this form. The invoice and every settlement and cash object created
    ''' here are saved through it in the single commit at the end of GenerovatSaldo.
    ''' </summary>
    Private Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
    ''' <summary>
    ''' Invoice being processed. It is Nothing when no object with the given Oid exists, which Test
    ''' reports.
    ''' </summary>
    Private Doklad As ObneDor.EcoSun.Data.tDokladVE

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal pAppWin As ObneDor.Fw.Win.AplikaciaWin, pParentForm As Form, pDokladOid As System.Guid)
        MyBase.New(pAppWin)

        InitializeComponent()

        Me.Icon = pParentForm.Icon

        Uow = New UnitOfWorkEcoSun(ADE)
        ' Loads the invoice into the form's own unit of work, so nothing changes in the caller's
        ' session until CommitChanges.
        Doklad = CType(Uow.FindObjectByOid(Of ObneDor.EcoSun.Data.tDokladVE)(pDokladOid, False), ObneDor.EcoSun.Data.tDokladVE)
    End Sub

    Private Sub InicializaciaData()
    End Sub


    ''' <summary>
    ''' Dereferences Doklad, so Test must have passed before the form loads. The total shown here is
    ''' the foreign-currency amount that Validator compares the card amount against.
    ''' </summary>
    Private Sub InicializaciaDesign()
        BSpinEditCelkom.EditValue = Doklad.CmCelkom
    End Sub

    ''' <summary>
    ''' Public pre-check for the caller. It returns False at the first failing rule after showing
    ''' its message, and only a True result means the invoice and settings are complete enough for
    ''' Generovat.
    ''' </summary>
    Public Function Test() As Boolean
        If Doklad Is Nothing Then
            ObneDor.Fw.Win.Info.Zakaz("Doklad nie je možné nájsť!")
            Return False
        End If

        If Not Doklad.FA Then
            ObneDor.Fw.Win.Info.Vystraha("Doklad nie je faktúra!")
            Return False
        End If

        If Doklad.CmCelkom = 0 Then
            ObneDor.Fw.Win.Info.Vystraha("Doklad má nulovú hodnotu v cudzej mene!")
            Return False
        End If

        ' An existing settlement with a non-zero charge and a flag of "U" or "+" in either letter
        ' case counts as fully paid.
        If (Not Doklad.Saldo Is Nothing) AndAlso (Doklad.Saldo.Predpis <> 0 AndAlso Doklad.Saldo.U.ToUpper().IsInList("U", "+")) Then
            ObneDor.Fw.Win.Info.Vystraha("Doklad je úhradený v plnej výške!")
            Return False
        End If

        If Doklad.Mena Is Nothing Then
            ObneDor.Fw.Win.Info.Vystraha("Doklad nie je v cudzej mene!")
            Return False
        End If

        ' The rate for the current moment is the same one GenerovatSaldoPolozka later stores on
        ' each settlement item. A zero rate would make every domestic amount zero.
        If (Doklad.Mena.DajKurzPreDatum(Now()) = 0) Then
            ObneDor.Fw.Win.Info.Vystraha("Nie je načítaný kurz pre dnešný dátum!")
            Return False
        End If

        ' Each of the four required settings is checked separately so the message names the
        ' missing one. RoUcetPK and RoNazovTlac are not checked here.
        If ADE.Nastavenia.GlobalOasis.RoFiscalCesta.IsEmpty Then
            ObneDor.Fw.Win.Info.Vystraha("V nastaveniach nie je zadaná cesta pre RO fiškálny modul!")
            Return False
        End If
        If ADE.Nastavenia.GlobalOasis.RoPokladna.IsEmpty Then
            ObneDor.Fw.Win.Info.Vystraha("V nastaveniach nie je zadaná pokladňa pre RO fiškálny modul!")
            Return False
        End If
        If ADE.Nastavenia.GlobalOasis.RoUcet.IsEmpty Then
            ObneDor.Fw.Win.Info.Vystraha("V nastaveniach nie je zadaný učet pre RO fiškálny modul!")
            Return False
        End If
        If ADE.Nastavenia.GlobalOasis.RoHS.IsEmpty Then
            ObneDor.Fw.Win.Info.Vystraha("V nastaveniach nie je zadané HS pre RO fiškálny modul!")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Only bounds the card amount from above. For a total of 100 and a card amount of 30, the
    ''' check passes and cash becomes 70 in GenerovatSaldo.
    ''' </summary>
    Private Function Validator() As Boolean
        Dim vKartou As Decimal = Convert.ToDecimal(BSpinEditKartou.EditValue)

        If vKartou > Doklad.CmCelkom Then
            ObneDor.Fw.Win.Info.Vystraha("Suma kartou je väčšia ako celková hodnota dokladu!")
            BSpinEditKartou.Select()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Settlement entries are built only after the fiscal file was written. A failure here leaves
    ''' the data unchanged, although the click handler still closes the form.
    ''' </summary>
    Private Sub Generovat()
        If Not GenerovatSuborPreFiscal() Then Exit Sub
        GenerovatSaldo()
    End Sub

    ''' <summary>
    ''' Rebuilds the fiscal input file from scratch. It returns False, after showing a message, when
    ''' the folder, the delete or the write fails.
    ''' </summary>
    Private Function GenerovatSuborPreFiscal() As Boolean
        Dim vKartou As Decimal = Convert.ToDecimal(BSpinEditKartou.EditValue)

        Dim vDestination As New System.IO.DirectoryInfo(ADE.Nastavenia.GlobalOasis.RoFiscalCesta)
        If Not Subory.AdresarKontrolaVytvor(vDestination.FullName, True) Then
            ObneDor.Fw.Win.Info.Zakaz($"Nie je možné vytvoriť adresár ""{vDestination.FullName}""!")
            Return False
        End If

        Dim vFileInput As New System.IO.FileInfo(System.IO.Path.Combine(vDestination.FullName, "vytup.inp"))

        ' An old file is removed first so the module never reads a stale receipt. If the delete
        ' throws, generation stops instead of overwriting.
        If vFileInput.Exists Then
            Dim vExistingFileErr As Boolean
            Try
                vFileInput.Delete()
            Catch ex As Exception
                vExistingFileErr = True
            End Try

            If vExistingFileErr Then
                ObneDor.Fw.Win.Info.Zakaz($"Nie je možné vymazať existujúci súbor ""{vFileInput.FullName}""!")
                Return False
            End If
        End If

        Dim vContent As New System.IO.StringWriter
        Dim vPopis As String
        ' Writes invoice lines in row order. Lines whose stock card or catalog entry is missing
        ' are skipped, so they do not appear in the file.
        For Each vPol In Doklad.Polozky.OfType(Of tPolFS).OrderBy(Function(x) x.PoradieRiadku)
            If vPol.SkladKarta?.Katalog Is Nothing Then Continue For

            ' The RO print-name setting picks the catalog name. With 2 or 3, the matching
            ' alternative name is used when it is not empty and otherwise falls back to Nazov, and
            ' any other value uses Nazov.
            Select Case ADE.Nastavenia.GlobalOasis.RoNazovTlac
                Case 2
                    vPopis = If(vPol.SkladKarta.Katalog.Nazov2.IsNotEmpty, vPol.SkladKarta.Katalog.Nazov2, vPol.SkladKarta.Katalog.Nazov)
                Case 3
                    vPopis = If(vPol.SkladKarta.Katalog.Nazov3.IsNotEmpty, vPol.SkladKarta.Katalog.Nazov3, vPol.SkladKarta.Katalog.Nazov)
                Case Else
                    vPopis = vPol.SkladKarta.Katalog.Nazov
            End Select

            ' Each sale line carries the description, the foreign-currency price with VAT
            ' formatted with 2 decimals and the quantity with 3.
            vContent.WriteLine(String.Format("S,1,______,_,__;{0};{1};{2};1;1;1;0;0;", vPopis, vPol.CmCenaDph.ToStringInvariant(2, 2), vPol.Vydaj.ToStringInvariant(3, 3)))
        Next
        vContent.WriteLine(String.Format("P,1,______,_,__;{0};;;;;", Doklad.ICDPH))
        ' A card payment line is written only when a card amount was entered. The closing line
        ' after it is written in every case.
        If vKartou <> 0 Then vContent.WriteLine(String.Format("T,1,______,_,__;1;{0};;;;", vKartou.ToStringInvariant(2, 2)))
        vContent.WriteLine("T,1,______,_,__;")


        If Not Subory.StrToFile(vContent.ToString(), vFileInput.FullName, False, "") Then
            ObneDor.Fw.Win.Info.Zakaz($"Nie je možné zapísať súbor ""{vFileInput.FullName}""!")
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Splits the foreign-currency total into cash and card. For a total of 100 with 30 by card,
    ''' this gives a cash charge and payment of 70 and a card charge and payment of 30, each in the
    ''' configured register, account and HS.
    ''' </summary>
    Private Sub GenerovatSaldo()
        Dim vKartou As Decimal = Convert.ToDecimal(BSpinEditKartou.EditValue)
        Dim vHotovost As Decimal = Doklad.CmCelkom - vKartou
        ' The lookups are by the configured numbers. A setting with no matching record yields
        ' Nothing, and GenerovatSaldoPolozka then skips the cash-register steps.
        Dim vPokladnica As ObneDor.EcoSun.Data.tPokladna = Uow.FindObject(Of ObneDor.EcoSun.Data.tPokladna)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), ADE.Nastavenia.GlobalOasis.RoPokladna))
        Dim vUcetH As ObneDor.EcoSun.Data.tUcetAnalytika = Uow.FindObject(Of ObneDor.EcoSun.Data.tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), ADE.Nastavenia.GlobalOasis.RoUcet))
        Dim vUcetK As ObneDor.EcoSun.Data.tUcetAnalytika = Uow.FindObject(Of ObneDor.EcoSun.Data.tUcetAnalytika)(CriteriaOperator.Parse(String.Format("{0} = ?", "Ucet"), ADE.Nastavenia.GlobalOasis.RoUcetPK))
        Dim vHS As ObneDor.EcoSun.Data.tHS = Uow.FindObject(Of ObneDor.EcoSun.Data.tHS)(CriteriaOperator.Parse(String.Format("{0} = ?", "Cislo"), ADE.Nastavenia.GlobalOasis.RoHS))

        ' An invoice without a settlement gets a new one filled from the document type and marked
        ' for issued invoices before any items are added.
        If Doklad.Saldo Is Nothing Then
            Doklad.Saldo = New ObneDor.EcoSun.Data.tSaldo(Doklad.Uow)
            Doklad.NaplnSaldoPodlaTypuDokladu()
            Doklad.Saldo.Agenda = eSaldoAgenda.FaktúryVystavené
            Doklad.Saldo.PovolNulovePolozky = True
        End If

        ' *** zmazanie predošlých generovaných položiek
        Dim vSaldoPol As ObneDor.EcoSun.Data.tSaldoPol
        ' The count is taken once and index 0 is deleted each pass, relying on each Delete
        ' removing that item from the collection. This clears all earlier generated items, so
        ' running generation again replaces them.
        For vInd As Integer = 1 To Doklad.Saldo.Polozky.Count
            vSaldoPol = DirectCast(Doklad.Saldo.Polozky(0), ObneDor.EcoSun.Data.tSaldoPol)
            vSaldoPol.Delete()
        Next

        If vHotovost <> 0 Then
            GenerovatSaldoPolozka(Doklad, eSaldoPolTyp.Predpis, eDruhPlatidla.Hotovost, vPokladnica, vUcetH, vHS, vHotovost)
        End If

        ' This cash payment call is where a cash receipt document is created and where an
        ' unnumbered invoice receives its number. That is why the numbering below must come after
        ' it.
        GenerovatSaldoPolozka(Doklad, eSaldoPolTyp.Úhrada, eDruhPlatidla.Hotovost, vPokladnica, vUcetH, vHS, vHotovost)

        If vKartou <> 0 Then
            GenerovatSaldoPolozka(Doklad, eSaldoPolTyp.Predpis, eDruhPlatidla.PlatobnaKarta, vPokladnica, vUcetK, vHS, vKartou)
            GenerovatSaldoPolozka(Doklad, eSaldoPolTyp.Úhrada, eDruhPlatidla.PlatobnaKarta, vPokladnica, vUcetK, vHS, vKartou)
        End If

        ' By now CisloFa may have been set from the cash document, so the settlement and all its
        ' items get the final invoice number.
        Doklad.Saldo.CisloDokladu = Doklad.CisloFa
        Doklad.Saldo.VarSymbol = Doklad.CisloFa.ToString()
        For Each vPol As ObneDor.EcoSun.Data.tSaldoPol In Doklad.Saldo.Polozky
            vPol.CisloDokladu = Doklad.CisloFa
        Next

        ' Links the invoice to the first charge item when no charge is linked yet. This needs at
        ' least one charge, which exists unless both cash and card are zero.
        If Doklad.Predpis Is Nothing Then Doklad.Predpis = DirectCast(Doklad.Saldo.Predpisy(0), ObneDor.EcoSun.Data.tSaldoPol)

        Uow.CommitChanges()
    End Sub

    Private Sub GenerovatSaldoPolozka(ByVal pHlavicka As ObneDor.EcoSun.Data.tDokladVE, ByVal pSaldoTyp As eSaldoPolTyp, ByVal pDruhPlatidla As eDruhPlatidla,
                                      ByVal pPokladna As ObneDor.EcoSun.Data.tPokladna, ByVal pUcet As ObneDor.EcoSun.Data.tUcetAnalytika, ByVal pHS As ObneDor.EcoSun.Data.tHS,
                                      ByVal pCmSuma As Decimal)
        Dim vSaldoPol As New ObneDor.EcoSun.Data.tSaldoPol(pHlavicka.Uow)

        vSaldoPol.Saldo = pHlavicka.Saldo
        vSaldoPol.OidZdroj = pHlavicka.Oid
        vSaldoPol.Tabulka = pHlavicka.GetType().ToString()
        vSaldoPol.RokZdroja = pHlavicka.AplikaciaDataEcoSun.ROT.AppRok.Rok
        vSaldoPol.Typ = pSaldoTyp
        vSaldoPol.Mena = pHlavicka.Mena
        vSaldoPol.CudziaMena = pHlavicka.CudziaMena
        vSaldoPol.Datum = Now()
        ' The rate is taken for the item's own timestamp. The foreign amounts below are converted
        ' with it using normal rounding.
        If Not vSaldoPol.Mena Is Nothing Then vSaldoPol.Kurz = vSaldoPol.Mena.DajKurzPreDatum(vSaldoPol.Datum)
        vSaldoPol.HS = pHS
        vSaldoPol.Zakazka = pHlavicka.Zakazka
        vSaldoPol.Poznamka = pDruhPlatidla.ToString()
        vSaldoPol.CisloDokladu = pHlavicka.Saldo.CisloDokladu

        ' Payment posting is switched on only for cash items on documents whose movement type code
        ' is 204 or 202, and it is off for everything else.
        If Doklad?.Typ?.TypPohybu.Kod = 204 OrElse Doklad?.Typ?.TypPohybu.Kod = 202 Then
            vSaldoPol.ZauctUhr = pDruhPlatidla = eDruhPlatidla.Hotovost
        Else
            vSaldoPol.ZauctUhr = False
        End If

        vSaldoPol.UctovaneInde = True

        vSaldoPol.FormaUhrady = If(pDruhPlatidla <> eDruhPlatidla.PlatobnaKarta, eFormaUhrady.HOT, eFormaUhrady.PlatobnaKarta)
        vSaldoPol.DruhPlatidla = pDruhPlatidla
        vSaldoPol.Ucet = pUcet

        Select Case pSaldoTyp
            Case eSaldoPolTyp.Predpis
                vSaldoPol.CmPredpis = pCmSuma
                vSaldoPol.Predpis = PrepoctyOasis.DajCenuZoZahranicnej(vSaldoPol.CmPredpis, vSaldoPol.Kurz, eZaokruhlenie.Norm)
            Case eSaldoPolTyp.Úhrada
                vSaldoPol.CmUhrada = pCmSuma
                vSaldoPol.Uhrada = PrepoctyOasis.DajCenuZoZahranicnej(vSaldoPol.CmUhrada, vSaldoPol.Kurz, eZaokruhlenie.Norm)
        End Select

        If Not pPokladna Is Nothing Then vSaldoPol.DruhDokladu = pPokladna.PrijemDruhDokladu

        ' Only a cash payment with a known register gets a cash receipt document, and its item Oid
        ' is stored here as the link.
        If Not pPokladna Is Nothing AndAlso pSaldoTyp = eSaldoPolTyp.Úhrada AndAlso pDruhPlatidla = eDruhPlatidla.Hotovost Then
            vSaldoPol.OidPokladnicnyDokladPol = VratFakturaSaldoPridatPokladnicnyDoklad(pHlavicka, pPokladna, vSaldoPol)
        End If

        vSaldoPol.AktualizujKR(True)
    End Sub

    ''' <summary>
    ''' Creates a posted cash receipt in the invoice's currency and rate, with one item carrying the
    ''' payment amount as a zero-VAT base. It returns that item's Oid and may also give the invoice
    ''' its document type and number.
    ''' </summary>
    Private Function VratFakturaSaldoPridatPokladnicnyDoklad(ByVal pHlavicka As ObneDor.EcoSun.Data.tDokladVE, pPokladna As ObneDor.EcoSun.Data.tPokladna, pUhrada As ObneDor.EcoSun.Data.tSaldoPol) As Guid
        Dim vPokladnicnyDoklad As New ObneDor.EcoSun.Data.tPokladnicnyDoklad(pHlavicka.Uow)
        vPokladnicnyDoklad.Pokladna = pPokladna
        vPokladnicnyDoklad.Datum = pUhrada.Datum
        vPokladnicnyDoklad.DruhDokladu = vPokladnicnyDoklad.Pokladna.PrijemDruhDokladu
        vPokladnicnyDoklad.PV = ePoklPohyb.Príjem
        vPokladnicnyDoklad.Zaradeny = False
        vPokladnicnyDoklad.Zauct = True
        vPokladnicnyDoklad.UctovaneInde = True
        vPokladnicnyDoklad.Mena = pUhrada.Mena
        vPokladnicnyDoklad.Kurz = pUhrada.Kurz
        vPokladnicnyDoklad.CudziaMena = pUhrada.CudziaMena

        Dim vPokladnicnyDokladPol As New ObneDor.EcoSun.Data.tPokladnicnyDokladPol(pHlavicka.Uow)
        vPokladnicnyDokladPol.Oid = Guid.NewGuid
        vPokladnicnyDokladPol.PovolNulovePolozky = True
        vPokladnicnyDokladPol.PokladnaDoklad = vPokladnicnyDoklad
        ' The VAT rate record is looked up by a percentage of 0, matching the zero VAT amount set
        ' below.
        vPokladnicnyDokladPol.DphSadzba = pHlavicka.Uow.FindObject(Of ObneDor.EcoSun.Data.tDphSadzba)(CriteriaOperator.Parse(String.Format("{0} = 0", "Percento")))

        vPokladnicnyDokladPol.PrijemCM = pUhrada.CmUhrada
        vPokladnicnyDokladPol.Prijem = pUhrada.Uhrada
        vPokladnicnyDokladPol.PrijemZaklad = pUhrada.Uhrada
        vPokladnicnyDokladPol.PrijemDPH = 0
        vPokladnicnyDokladPol.Saldo = pHlavicka.Saldo
        vPokladnicnyDokladPol.VS = vPokladnicnyDokladPol.CisloDokladu.ToString()
        vPokladnicnyDokladPol.Uhrada = pUhrada
        ' The note uses the invoice number, or the cash item's own number while the invoice has
        ' none yet.
        vPokladnicnyDokladPol.Poznamka = "RO SHOP - FA č." & (If(pHlavicka.CisloFa = 0, vPokladnicnyDokladPol.CisloDokladu, pHlavicka.CisloFa)).ToString()
        ' The organization name is cut to the column's maximum length so saving the item does not
        ' exceed the field size.
        If Not String.IsNullOrEmpty(pHlavicka.Organizacia?.Nazov) Then vPokladnicnyDokladPol.Komu = Strings.Left(pHlavicka.Organizacia.Nazov, ADE.GetMaxPropertySize(GetType(tPokladnicnyDokladPol), "Komu", False))

        pUhrada.DruhDokladu = vPokladnicnyDoklad.DruhDokladu

        ' An unnumbered invoice takes its document type and number from the cash receipt item, and
        ' GenerovatSaldo then copies that number to the settlement.
        If pHlavicka.CisloFa = 0 Then
            pHlavicka.DruhUctDokladu = vPokladnicnyDoklad.DruhDokladu
            pHlavicka.CisloFa = vPokladnicnyDokladPol.CisloDokladu
        End If

        Return vPokladnicnyDokladPol.Oid
    End Function


    Private Sub RumunskyFM_Load(sender As Object, e As EventArgs) Handles Me.Load
        InicializaciaData()
        InicializaciaDesign()
    End Sub

    ''' <summary>
    ''' The form closes after Generovat even if the file step failed, since Generovat returns no
    ''' result.
    ''' </summary>
    Private Sub BSimpleButtonGenerovat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenerovat.Click
        If Not Validator() Then Exit Sub

        Generovat()
        Me.Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Me.Close()
    End Sub

End Class
End Namespace
