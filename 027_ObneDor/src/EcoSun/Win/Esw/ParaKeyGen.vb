' Provides a settings dialog for producing a license activation key and storing it as a new
' activation record. Each constructor sets one source (a license request, an existing activation,
' a raw activation string, or nothing) before InitPoStarte runs StartParam. StartParam copies that
' source into the shared pParamParEcoSun parameters, and the tree holds a single key-generator
' node, index 12. On OK, the key and license data held in lText_XML are written through one unit
' of work. The saved activation is left in lNovaAktivaciaLicencie for the caller to read.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Namespace EcoSun.Win.Esw
Public Class ParaKeyGen
    Inherits ParametreBase
    Private NadpisLicencii As String
    Private lGeneratorKluca As String
    Private MamPrepnutIne As Int32

    Private otLicencieZiadost As tAktivaciaZiadost
    Private otLicencieZoznam As tAktivacia

    Public generujemNovyZDP As Boolean = False
    Public aktivString As String

    Public lNovaAktivaciaLicencie As tAktivacia

    Public oOrganizacia As tOrganizacia

    ''' <summary>
    ''' Adds one root node (RodicIndex -1) with index 12, which SetNastaveniePoStarte opens at
    ''' start, before the base license entries. Both branches use the same node captions and differ
    ''' only in the heading text.
    ''' </summary>
    Public Overrides Sub VytvorZoznamNastaveni()

        Prezerac = ZUzivatelov

        Dim lNazovLic As String
        If Prezerac Then
            NadpisLicencii = "Licencia"
            lGeneratorKluca = "Aktivačný kľúč k licencií"
            lNazovLic = "Aktivačný kľúč"
        Else
            NadpisLicencii = "Nastavenie licencie a aktivácia produktu"
            lGeneratorKluca = "Aktivačný kľúč k licencií"
            lNazovLic = "Aktivačný kľúč"
        End If

        ' The base list is built first, so the key node is added after it and before
        ' ZoznamPreLicencie.
        MyBase.VytvorZoznamNastaveni()

        Dim lstrukturaTree As New struTree
        lstrukturaTree.OknoNadpis = lGeneratorKluca
        lstrukturaTree.TreeNazov = lNazovLic
        lstrukturaTree.Index = 12
        lstrukturaTree.RodicIndex = -1
        lstrukturaTree.Editor = GetType(parLicGeneratorKey)

        MyBase.addDoZoznam(lstrukturaTree)
        MyBase.ZoznamPreLicencie()
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The start node is always forced to 12. A different node remembered from earlier in the run,
    ''' for example 5, is kept in MamPrepnutIne, and frmParametre_Load later switches to it through
    ''' the timer. A value of -1 means no switch.
    ''' </summary>
    Public Overrides Sub SetNastaveniePoStarte()
        MyBase.SetNastaveniePoStarte()
        MamPrepnutIne = -1
        If PoslednePouzitePocasBehu1 = 0 Then
            NastaveniePoStarte = 12
        Else
            If PoslednePouzitePocasBehu1 <> 12 Then
                MamPrepnutIne = PoslednePouzitePocasBehu1
            End If
        End If
        NastaveniePoStarte = 12
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        InitPoStarte()
    End Sub

    ''' <summary>
    ''' In design mode StartParam is skipped, so no parameters or units of work are created for the
    ''' designer.
    ''' </summary>
    Private Sub InitPoStarte()
        If Systemove.IsDesignMode Then
            Exit Sub
        End If
        StartParam()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal ltLicencieziadost As tAktivaciaZiadost)
        MyBase.New(lAplikaciaWin, True)
        InitializeComponent()
        otLicencieZiadost = ltLicencieziadost
        InitPoStarte()
    End Sub

    ''' <summary>
    ''' Opens an existing activation for viewing. StartParam copies it into the license data and
    ''' marks it as loaded from the list, which disables OK on load.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal ltLicencieZoznam As tAktivacia)
        MyBase.New(lAplikaciaWin, True)
        InitializeComponent()
        otLicencieZoznam = ltLicencieZoznam
        Prezerac = True
        InitPoStarte()
        Me.Text = "Parametre aktivácie"
    End Sub

    ''' <summary>
    ''' Used to regenerate from an activation string. StartParam loads that string into lText_XML,
    ''' and cmdOK does not make the result the license's valid activation.
    ''' </summary>
    Public Sub New(ByVal laktivString As String, ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin, True)
        InitializeComponent()
        aktivString = laktivString
        generujemNovyZDP = True
        InitPoStarte()
        Me.Text = "Nova Aktivácia"
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal AktivneNastavenieNazov As String)
        MyBase.New(lAplikaciaWin, AktivneNastavenieNazov)
        InitializeComponent()
        InitPoStarte()
    End Sub

    Private Sub cmdZrusit_Click(sender As Object, e As EventArgs) Handles cmdZrusit.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The base check still runs, but its result is discarded, so this dialog never blocks on
    ''' licensing.
    ''' </summary>
    Public Overrides Function PreverLicencie(ByVal bezhlasky As Boolean, koho As eAplikaciaTyp) As Boolean
        MyBase.PreverLicencie(bezhlasky, koho)

        Return True
    End Function

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' A key must exist before anything is saved. Without it the dialog stays open.
        If String.IsNullOrEmpty(lText_XML.LicencnyKluc) Then
            Vystraha("Vygenerujte kľúč")
            Exit Sub
        End If

        ' When no organization is loaded, nothing is stored, but the dialog still closes with OK.
        If Not lText_XML.oNacitaneDataLic Is Nothing Then
            If Not lText_XML.oNacitaneDataLic.Organizacia Is Nothing Then
                Dim lReadodMazatSviZiadosti As Boolean = False
                lText_XML.WebAktivacia()
                Using lUnit As New UnitOfWorkEcoSun(AplikaciaDataEcoSun)
                    Dim Licencia As tEswOrganizaciaLicencia = Nothing
                    Dim lstring As String = DataLicencie.GetTextDP(lText_XML.LicencnyXml)
                    ' A license is identified by the organization's ICO together with the DP text
                    ' extracted from the license XML. If none matches, a new one is created, and
                    ' the flag is set so the server, database and database type are written only
                    ' for that new license.
                    Licencia = lUnit.FindObject(Of tEswOrganizaciaLicencia)(CriteriaOperator.Parse("ICO = ? and TextLicDP=?", lText_XML.oNacitaneDataLic.Organizacia.ICO, lstring))

                    If (Licencia Is Nothing) Then
                        Licencia = New tEswOrganizaciaLicencia(lUnit)
                        Licencia.Oid = Guid.NewGuid()
                        Licencia.TextLicDP = lstring
                        Licencia.ICO = lText_XML.oNacitaneDataLic.Organizacia.ICO
                        lReadodMazatSviZiadosti = True
                    End If

                    ' v Licencii nastavím novú organizáciu
                    Licencia.Organizacia = lUnit.GetObjectByOid(lText_XML.oNacitaneDataLic.Organizacia)

                    ' Accepting the key clears the license's pending-request state.
                    Licencia.NovaZiadost = False
                    Licencia.PoslednaZiadost = Nothing

                    'Vytvnorenie novej aktivácie ES71541 stará aktivácia zostaná ale trochu aktualizovaná.
                    lNovaAktivaciaLicencie = New tAktivacia(lUnit)
                    lNovaAktivaciaLicencie.Oid = Guid.NewGuid()
                    'prpisem prepisatelne udaje z vlastného panela defaultnych nastaveni 
                    DataLicencie.PrelozZObjektuDo(lNovaAktivaciaLicencie, pParamParEcoSun.lNastaveniaLicencie)
                    lNovaAktivaciaLicencie.AktivacnyKluc = lText_XML.LicencnyKluc
                    lNovaAktivaciaLicencie.PocetDni = lText_XML.ZadanyPocetDni

                    lNovaAktivaciaLicencie.Licencia = Licencia
                    Licencia.Aktivacie.Add(lNovaAktivaciaLicencie)
                    ' In regeneration mode the activation is recorded, but the current valid
                    ' activation stays unchanged.
                    If Not generujemNovyZDP Then
                        Licencia.PlatnaAktivacia = lNovaAktivaciaLicencie
                    End If

                    If Not lText_XML.oNacitaneDataLic Is Nothing Then
                        If Not lText_XML.oNacitaneDataLic.Organizacia Is Nothing Then
                            lNovaAktivaciaLicencie.Partner = lUnit.GetObjectByOid(lText_XML.oNacitaneDataLic.Organizacia)
                        End If
                        If (lReadodMazatSviZiadosti) Then
                            Licencia.Server = lText_XML.oNacitaneDataLic.ServerName
                            Licencia.Databaza = lText_XML.oNacitaneDataLic.DbName
                            Licencia.TypDb = lText_XML.oNacitaneDataLic.TypDb
                        End If
                        lNovaAktivaciaLicencie.ICO = lText_XML.IcoOrg
                        lNovaAktivaciaLicencie.TypDb = lText_XML.oNacitaneDataLic.TypDb
                        lNovaAktivaciaLicencie.ServerName = lText_XML.oNacitaneDataLic.ServerName
                        lNovaAktivaciaLicencie.DbName = lText_XML.oNacitaneDataLic.DbName
                        lNovaAktivaciaLicencie.TextLic = lText_XML.LicencnyXml
                        lNovaAktivaciaLicencie.DovodS = lText_XML.oNacitaneDataLic.Dovod

                        ' This condition tests the form's own request, while the values are read
                        ' from lText_XML.otLicencieZiadost. The request is re-fetched in this unit
                        ' and attached to the license. Without a request, phone and e-mail come
                        ' from the organization's contact objects when they are present.
                        If Not otLicencieZiadost Is Nothing Then 'ak je to z ziadosti lebo nemusi byt nacitana licencia
                            lNovaAktivaciaLicencie.DovodText = lText_XML.otLicencieZiadost.Dovod
                            lNovaAktivaciaLicencie.Telefon = lText_XML.otLicencieZiadost.Telefon
                            lNovaAktivaciaLicencie.Email = lText_XML.otLicencieZiadost.Email
                            lNovaAktivaciaLicencie.IdZiadosti = lText_XML.otLicencieZiadost.IdZiadosti
                            lNovaAktivaciaLicencie.OidZiadosti = lText_XML.otLicencieZiadost.Oid
                            Dim lZiadost As tAktivaciaZiadost = lUnit.GetObjectByOid(lText_XML.otLicencieZiadost)
                            lZiadost.Licencia = Licencia
                            Licencia.Ziadosti.Add(lZiadost)
                        Else
                            If Not lText_XML.oNacitaneDataLic.Organizacia Is Nothing Then
                                If Not lText_XML.oNacitaneDataLic.Organizacia.Telefon Is Nothing Then lNovaAktivaciaLicencie.Telefon = lText_XML.oNacitaneDataLic.Organizacia.Telefon.Cislo
                                If Not lText_XML.oNacitaneDataLic.Organizacia.Mail Is Nothing Then lNovaAktivaciaLicencie.Email = lText_XML.oNacitaneDataLic.Organizacia.Mail.Cislo
                            End If
                        End If
                    End If
                    lNovaAktivaciaLicencie.Zadal = AplikaciaDataEcoSun.AktualnyUzivatelFromUnit(lUnit)
                    lNovaAktivaciaLicencie.DatumZapisu = Now

                    'zmazem kopie licencie
                    lText_XML.WriteLic.Delete()
                    lText_XML.ReadLic.Delete()
                    lUnit.CommitChanges() 'potvrdim ulozene zmeny licencie  
                End Using
            End If
        End If
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' The license data object gets its own unit of work, separate from the one used on OK. An
    ''' existing activation fills it and supplies its Partner as the organization; otherwise a new,
    ''' empty organization is created.
    ''' </summary>
    Public Overrides Sub StartParam()
        pParamParEcoSun = New ParamParEcoSun()
        Dim lNaLic_Data As New tLicencie(New UnitOfWorkEcoSun(AplikaciaDataEcoSun))

        If Not otLicencieZiadost Is Nothing Then
            pParamParEcoSun.otLicencieZiadost = otLicencieZiadost
        End If

        If Not otLicencieZoznam Is Nothing Then
            DataLicencie.PrelozZObjektuDo(lNaLic_Data, otLicencieZoznam, True)
            pParamParEcoSun.JeNacitanazZoznamu = True
            pParamParEcoSun.otLicencieZoznam = otLicencieZoznam
            pParamParEcoSun.lOrganizacia = otLicencieZoznam.Partner
        Else
            oOrganizacia = New tOrganizacia(New UnitOfWorkEcoSun(AplikaciaDataEcoSun))
            pParamParEcoSun.lOrganizacia = oOrganizacia
        End If

        pParamParEcoSun.lNastaveniaLicencie = lNaLic_Data
        ' License fields are always read-only here. Only the key generation is edited.
        pParamParEcoSun.LicencieReadOnly = True
        MyBase.StartParam()
        ' The activation string is assigned to lText_XML only after the base StartParam has run.
        If generujemNovyZDP Then
            lText_XML.LicencnyXml = aktivString
        End If
    End Sub
    Private Sub frmParametre_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Systemove.IsDesignMode Then
            Exit Sub
        End If
        NastavViditelnostStromu()
        ' Form ma byt len na prezeranie a teda OK pre licencie nemusi byt.
        If pParamParEcoSun.JeNacitanazZoznamu Or pParamParEcoSun.ReadOnlyMod Then
            cmdOK.Enabled = False
        End If

        ' The node switch is deferred to a timer tick, so it runs after Load has finished rather
        ' than inside it.
        If Not MamPrepnutIne = -1 Then
            BTimer1.Enabled = True
        End If
    End Sub

    Private Sub BTimer1_Tick(sender As Object, e As EventArgs) Handles BTimer1.Tick
        ' The timer is stopped first, so the switch to the remembered node happens only once.
        BTimer1.Enabled = False
        PrepniNod(MamPrepnutIne)
    End Sub
End Class
End Namespace
