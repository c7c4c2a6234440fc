' Shows the rows of tPolFsSkladovaPozicia for one storage position and one card in a grid the user
' cannot edit. The parameterized constructor opens a unit of work and keeps the position-state
' record, and Load then sets up the panel and binds it to a server-mode source built from that
' record.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel
    Public Class GridSkladovePoziciePohyby

        Private ReadOnly Uow As UnitOfWorkEcoSun
        Private ReadOnly StavKartaPozicia As tKartaStavPozicia

        ''' <summary>
        ''' Leaves Uow and StavKartaPozicia as Nothing, so Load has to skip binding when the form is
        ''' created this way.
        ''' </summary>
        Sub New()
            InitializeComponent()
        End Sub

        Sub New(ByVal lAplikaciaWin As AplikaciaWin, pStavKartaPozicia As tKartaStavPozicia)
            MyBase.New(lAplikaciaWin)
            InitializeComponent()
            Uow = New UnitOfWorkEcoSun(AplikaciaData)
            StavKartaPozicia = pStavKartaPozicia
        End Sub

        Private Sub GridSarzePohyby_Load(sender As Object, e As EventArgs) Handles MyBase.Load
            If ObneDor.Fw.Base.Systemove.IsDesignMode Then
                Exit Sub
            End If

            UPanelGridPohyby.NechcemOznacX = True
            UPanelGridPohyby.VypniEdit = True
            UPanelGridPohyby.NieBaseGridDvojklik = True
            UPanelGridPohyby.NechcemNovyDvojklik = True
            UPanelGridPohyby.NechcemEditEnter = True
            UPanelGridPohyby.DC_Postfix = "Pohyby"
            UPanelGridPohyby.VypniVsetko()

            ' The three ? placeholders take the arguments in order: position Oid, card Oid, then
            ' True for DokladFS.DL.
            UPanelGridPohyby.InitAsParent(New XPServerCollectionSourceSun(Uow, GetType(tPolFsSkladovaPozicia), CriteriaOperator.Parse($"{NameOf(tPolFsSkladovaPozicia.SkladovaPozicia)}.Oid = ? and PolFS.SkladKarta.Oid = ? and PolFS.DokladFS.DL=?", StavKartaPozicia.SkladovaPozicia.Oid, StavKartaPozicia.Karta.Oid, True), False), Nothing, AplikaciaWin, False, False)
        End Sub
    End Class
End Namespace
