' Shows, for the application's current month and year, each wage calculation paid to a bank
' account, with the amount already covered by payment-order items. The constructor builds the item
' query that GetUhradene reads, so it must exist before Load runs. Load projects the rows and
' binds them to the grid.
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid
Imports ObneDor.EcoSun.Win.Pm
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class PrevodnyPrikazPam
    Inherits bXtraForm

    Public uow As New UnitOfWorkEcoSun(AplikaciaData)
    Public lMesiac As Integer = AplikaciaData.ROT.Obdobie
    Public lRok As Integer = CInt(AplikaciaData.ROT.AppRok.Rok)
    ''' <summary>
    ''' Set in the constructor; GetUhradene reads it during Load.
    ''' </summary>
    Dim dc1 As DevExpress.Xpo.XPQuery(Of tPrikazPolozka) = Nothing
    Public ReadOnly Property PamNastaveniaGlobal As tNastaveniaPamGlobal
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
        End Get
    End Property
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
        dc1 = New DevExpress.Xpo.XPQuery(Of tPrikazPolozka)(uow)
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub PrevodnyPrikazPam_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim dc = New DevExpress.Xpo.XPQuery(Of tPamMzdyVypocet)(uow)
        ' Only employments flagged for account payment with a positive account amount are kept.
        ' Uhradene is computed per row by calling GetUhradene.
        Dim dcVypocet = (From c In dc Where c.Mesiac = lMesiac AndAlso c.Rok = lRok AndAlso
                         c.PracPomer.Parametre.NaUcet = True AndAlso c.NaUcet > 0).Select(Function(c) New With {.CisloPP = c.PracPomer.Cislo, .Meno = c.PracPomer.Zamestnanec.CeleMenoBezFunkcie, .CisloHS = CInt(c.PracPomer.Parametre.HS.Cislo), .MzdaNaUcet = c.NaUcet, .Uhradene = CDec(GetUhradene(c.PracPomer.Oid, lMesiac, lRok)), .HlUcet = c.PracPomer.Zamestnanec.HlavnyUcet.IBAN, .Mesiac = c.Mesiac, .Rok = c.Rok, .PracPomerOid = c.PracPomer.Oid, .Oid = c.Oid}).ToList
        Dim uhrnukove As Decimal = 0
        For Each itm In dcVypocet
            uhrnukove = itm.MzdaNaUcet - itm.Uhradene

        Next

        UPanelGridPrevodnyPrikaz1.GridControl.DataSource = dcVypocet

    End Sub
    ''' <summary>
    ''' Sums Ciastka over the items matching this employment, month and year. Items of 300 and 200
    ''' give 500; with no items the sum is 0.
    ''' </summary>
    Private Function GetUhradene(in_PracPomerOid As Guid, lMesiac As Integer, lRok As Integer) As Object
        Dim dcPrikazy = From a In dc1 Where a.OidPracPomeru = in_PracPomerOid AndAlso a.Mesiac = lMesiac AndAlso a.Rok = lRok Select a.Ciastka
        Return dcPrikazy.ToList.Sum
    End Function


End Class
End Namespace
