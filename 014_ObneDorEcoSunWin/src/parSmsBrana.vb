' Edits the BulkGate SMS gateway settings and sends a trial message. On load, the panel takes the
' shared settings draft from its parameters, creating it once from the parent form's data
' application. It then binds four editors to the draft and sets a status line. NastavDostupnost
' enables the editors and the test button only when MozePracovat allows it. The Odosiela flag
' keeps them disabled, and makes Validator return False, while a test send is being awaited.
Option Compare Text

Imports System.Threading
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class parSmsBrana
    Inherits _parEcoSun

    ''' <summary>
    ''' Same object as oParamParEcoSun.NavrhSmsBrany once loaded. It stays Nothing until Load
    ''' reaches it, which keeps MozePracovat False.
    ''' </summary>
    Private Navrh As SmsBulkGateNavrh
    ''' <summary>
    ''' Set and cleared only by the test-send handler, around the awaited send.
    ''' </summary>
    Private Odosiela As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(pParametre As ParamParEcoSun)
        MyBase.New(pParametre)
        InitializeComponent()
    End Sub

    Public Overrides Sub Showujem()
        MyBase.Showujem()
        NastavDostupnost()
    End Sub

    Public Overrides Function Validator() As Boolean
        Return Not Odosiela
    End Function

    Private Sub parSmsBrana_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' A draft that is already set means the bindings exist, and adding a second binding for
        ' the same property would throw.
        If Systemove.IsDesignMode OrElse Navrh IsNot Nothing Then
            Return
        End If

        Dim ParametreBase As ParametreBase = TryCast(Me.ParentForm, ParametreBase)
        Dim AplikaciaEcoSun As AplikaciaDataEcosun =
            If(Not ParametreBase?.AplikaciaWin Is Nothing, ParametreBase.AplikaciaDataEcoSun, Nothing)

        ' An empty Oid means no data environment is selected, so there is nothing to configure.
        If AplikaciaEcoSun Is Nothing OrElse AplikaciaEcoSun.AktualneSDatoveProstredie.Oid = Guid.Empty OrElse
           oParamParEcoSun Is Nothing Then
            lblStav.Text = "Vyberte dátové prostredie."
        Else
            Try
                ' Reuse an existing draft so earlier unsaved edits in the parameters are kept.
                If oParamParEcoSun.NavrhSmsBrany Is Nothing Then
                    oParamParEcoSun.NavrhSmsBrany = New SmsBulkGateNavrh(AplikaciaEcoSun)
                End If

                Navrh = oParamParEcoSun.NavrhSmsBrany
                NadviazNastavenia()
            Catch ex As Exception
                lblStav.Text = "Nastavenie SMS brány sa nepodarilo načítať."
            End Try
        End If

        NastavDostupnost()
    End Sub

    Private Sub NadviazNastavenia()
        ' OnPropertyChanged writes each edit into the draft at once. The token editor is bound to
        ' NovyToken, so the stored token is never displayed.
        Me.chkPovolene.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Navrh, "Povolene", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtIdAplikacie.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Navrh, "IdAplikacie", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtToken.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Navrh, "NovyToken", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtIdProfilu.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.Navrh, "IdProfilu", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))

        ' The status reflects the values the draft started with, not the current edits.
        If Navrh.PovodneHodnoty.Chybne Then
            lblStav.Text = "Nastavenie je neplatné. Zadajte údaje účtu BulkGate."
        ElseIf Navrh.PovodneHodnoty.MaToken Then
            lblStav.Text = "Token je nastavený. Prázdne pole ho zachová pri rovnakom ID aplikácie."
        Else
            lblStav.Text = String.Empty
        End If
    End Sub

    Private Function MozePracovat() As Boolean
        Dim ParametreBase As ParametreBase = TryCast(Me.ParentForm, ParametreBase)
        ' When the parent form is not a ParametreBase, the null-conditional test is True, and the
        ' short-circuit then skips reading Prezerac. JePre must confirm the draft belongs to the
        ' current data application.
        Return Navrh IsNot Nothing AndAlso Not Odosiela AndAlso Not ReadOnlyMod AndAlso
               Not ZakazaneSpolocne AndAlso Not ParametreBase?.AplikaciaWin Is Nothing AndAlso
               Not ParametreBase.Prezerac AndAlso Navrh.JePre(ParametreBase.AplikaciaDataEcoSun)
    End Function

    Private Sub NastavDostupnost()
        Dim PovoleneZadanie As Boolean = MozePracovat()

        For Each Ovladac As System.Windows.Forms.Control In New System.Windows.Forms.Control() {
                Me.chkPovolene, Me.txtIdAplikacie, Me.txtToken, Me.txtIdProfilu, Me.txtCislo, Me.txtTextSms, Me.btnSkusobnaSms
            }
            Ovladac.Enabled = PovoleneZadanie
        Next
    End Sub

    Private Sub ZobrazVysledok(pVysledok As SmsBulkGate.VysledokOdoslania)
        Dim Sprava As String
        ' The sending state picks the message; only unrecognised states fall through to messages
        ' keyed by Kod.
        Select Case pVysledok.Stav
            Case SmsBulkGate.eStavOdoslania.PrijateNaSpracovanie
                Sprava = "BulkGate prijal skúšobnú SMS na spracovanie."
            Case SmsBulkGate.eStavOdoslania.Zamietnute
                Sprava = String.Format("BulkGate odmietol skúšobnú SMS ({0}).", pVysledok.Kod)
            Case SmsBulkGate.eStavOdoslania.NejasnyVysledok
                Sprava = "Výsledok odoslania je nejasný. Pred ďalším pokusom overte stav v BulkGate."
            Case Else
                Select Case pVysledok.Kod
                    Case "neplatne_cislo"
                        Sprava = "Číslo príjemcu nemá platný formát."
                    Case "dlhy_text"
                        Sprava = "Text skúšobnej SMS je príliš dlhý."
                    Case Else
                        Sprava = "Skúšobná SMS nebola odoslaná. Skontrolujte text a číslo príjemcu."
                End Select
        End Select

        If Not pVysledok.LogZapisany Then
            Sprava += vbCrLf & "Výsledok sa nepodarilo zapísať do LogFiles."
        End If

        ' Only an accepted send is reported as information; every other outcome goes out as a
        ' refusal.
        Info.OznamAleboZakaz(pVysledok.Stav = SmsBulkGate.eStavOdoslania.PrijateNaSpracovanie, Sprava)
    End Sub

    Private Async Sub btnSkusobnaSms_Click(sender As Object, e As EventArgs) Handles btnSkusobnaSms.Click
        If Not MozePracovat() Then
            Return
        End If

        Dim Prijemca = Me.txtCislo.Text
        Dim Sprava = Me.txtTextSms.Text
        If String.IsNullOrWhiteSpace(Prijemca) OrElse String.IsNullOrWhiteSpace(Sprava) Then
            Info.Vystraha("Vyplňte číslo príjemcu a text skúšobnej SMS.")
            Return
        End If

        Dim Nastavenie As SmsBulkGateNastavenia
        Try
            ' Invalid draft values surface as ArgumentException, whose message is shown to the
            ' user as is.
            Nastavenie = Me.Navrh.VytvorNastavenie()
        Catch ex As ArgumentException
            Info.Vystraha(ex.Message)
            Return
        End Try

        If Not Nastavenie.MaToken Then
            Info.Vystraha("Na skúšobné odoslanie vyplňte ID aplikácie a token BulkGate.")
            Return
        End If

        Dim Klient As SmsBulkGate
        Try
            ' The client is built before Odosiela is set, so a failure here leaves the controls
            ' usable.
            Klient = Nastavenie.VytvorKlienta(ADE.Cesty.LogDir)
        Catch ex As Exception
            Info.Zakaz("Nepodarilo sa pripraviť odoslanie skúšobnej SMS. Skontrolujte dostupnosť priečinka LogFiles.")
            Return
        End Try

        ' Disable everything before the await so a second click cannot start a parallel send.
        Odosiela = True
        NastavDostupnost()
        Try
            ' The send is never cancelled, so the panel may be disposed by the time it finishes;
            ' hence the checks before touching the UI.
            Dim Vysledok = Await Klient.OdosliAsync(Prijemca, Sprava, CancellationToken.None)
            If Not Me.IsDisposed AndAlso Not Me.Disposing Then
                ZobrazVysledok(Vysledok)
            End If
        Catch ex As Exception
            If Not Me.IsDisposed AndAlso Not Me.Disposing Then
                Info.Zakaz("Výsledok skúšobného odoslania sa nepodarilo zistiť. Stav overte v BulkGate.")
            End If
        Finally
            ' Cleared on success and on failure alike; otherwise Validator would stay False for
            ' good.
            Odosiela = False
            If Not Me.IsDisposed AndAlso Not Me.Disposing Then
                NastavDostupnost()
            End If
        End Try
    End Sub
End Class
