' Provides the edit form for tDokladODPFV documents, shown by the EditDokladODPFV property. The
' constructor sets up the form and, when opened with ParametreObjednavkyZRezervacie, takes away
' the ways to move on to another document. EditObjectCreating then fills the new document from
' those parameters: it loads the customer and stock card, marks the document as an order, and adds
' one item whose quantity is converted into the card's order unit.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel
Imports Konstanty = ObneDor.EcoSun.Data.Konstanty

Namespace EcoSun.Win.Fenrevel
    Partial Public Class EditODPFV
        Inherits EditDokladExterny

        Private PovodnyStavObjednavky As tDokladOPF.eStavObjednavky = 0

        Private ReadOnly _HodnotyPredvolenejOrganizacie As New Dictionary(Of String, (objAktualna As Object, objPovodna As Object))

        Public Sub New()
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' Vráti doklad ako objekt tDokladODPFV
        ''' </summary>
        Public ReadOnly Property EditDokladODPFV() As tDokladODPFV
            Get
                Return EditObject
            End Get
        End Property

        Private ReadOnly Property ADE As AplikaciaDataEcosun
            Get
                Return AplikaciaData
            End Get
        End Property

        Private ReadOnly Property VlastnaOrganizacia As tOrganizacia
            Get
                ' The organisation is loaded from EditUnitOfWork on first access and then reused,
                ' so later reads return the same object from that unit of work.
                If _VlastnaOrganizacia Is Nothing Then
                    _VlastnaOrganizacia = ADE.Nastavenia.VlastnaOrganizaciaFromUnit(EditUnitOfWork)
                End If
                Return _VlastnaOrganizacia
            End Get
        End Property

        Public Sub New(ByVal EDP As Fw.Win.EditDetailParametre)
            MyBase.New(EDP)

            InitializeComponent()

            InitProperties() 'nastavenie premennych, eventov
            InitBaseControls()
            led.VypisPoSumcene = AddressOf VypisPoSumcene

            'pác pisme Rok je všade, preto ho zobrazujem
            Me.RokVisible = True
            Me.BarBackgroundColor = Konstanty.BackColorODPFV

            Nacitane = True

            'vytvorenie objednavky z vyhladavania rezervacie
            If TypeOf EDP Is ParametreObjednavkyZRezervacie Then
                'Nemozem vytvorit novy doklad lebo sa realne vytvara doklad, ktory je v DB
                CType(Me.BarButtonItemNovy, DevExpress.XtraBars.BarButtonItem).Enabled = False
                ' The New button is both disabled and hidden. The bottom bar is cut to two buttons
                ' with Next turned off, so the form stays on the single order built from the
                ' reservation.
                CType(Me.BarButtonItemNovy, DevExpress.XtraBars.BarButtonItem).Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                Me.UcStyriEditTlacitka1.DveTlacidla = True
                Me.UcStyriEditTlacitka1.cmdDalsi.Enabled = False
            End If
        End Sub


        Public Overrides Sub EditObjectCreating()
            MyBase.EditObjectCreating()

            Dim pOPV As ParametreObjednavkyZRezervacie = TryCast(EDP, ParametreObjednavkyZRezervacie)
            ' Only reservation-based creation is handled here. Any other parameters keep just the
            ' base class behaviour.
            If pOPV Is Nothing Then
                ' Nejedná o situáciu, keď je doklad vytvorený ako automatická objednávka
                Return
            End If

            FaSkl = eFaSkl.FenrevelShop
            Dim uow = CType(EditUnitOfWork, UnitOfWorkEcoSun)
            Dim org As tOrganizacia = uow.GetObjectByKey(Of tOrganizacia)(pOPV.OrganizaciaOid)
            Dim karta As tKarta = uow.GetObjectByKey(Of tKarta)(pOPV.KartaOid)
            ' Both keys must resolve in this unit of work. Otherwise the exception stops creation
            ' before the document is touched.
            If org Is Nothing OrElse karta Is Nothing Then
                Throw New InvalidOperationException("Zákazníka alebo skladovú kartu rezervácie sa nepodarilo načítať.")
            End If

            Dim doklad As tDokladODPFV = EditObject
            doklad.OBJ = True
            doklad.PF = False
            doklad.Organizacia = org
            doklad.FakturacnaAdresa = org.FakturacnaAdresa
            ' When the organisation has no postal address, delivery falls back to the billing
            ' address.
            doklad.AdresaDorucenia = If(org.PostovaAdresa, org.FakturacnaAdresa)
            Dim pol = New tPolOPF(uow) With {.DokladOPF = doklad, .SkladKarta = karta}
            doklad.Polozky.Add(pol)
            Dim mjPreObjednavky = karta.MjPreObjednavky
            ' Without an order unit, the card-unit quantity goes unchanged into both Vydaj and
            ' Vydaj_mj. With one, PrepocitajMJ converts it. The result goes to Vydaj for a plain
            ' MJ type and to Balenie for any other type, and PrepocetMJ(False) then runs on the
            ' item.
            If mjPreObjednavky Is Nothing Then
                pol.MJ = karta.Katalog.MJ
                pol.Vydaj = pOPV.MnozstvoVKartovejMJ
                pol.Vydaj_mj = pOPV.MnozstvoVKartovejMJ
            Else
                pol.MJ = mjPreObjednavky.MJ
                pol.MJPV = mjPreObjednavky
                Dim mnozstvoVMjPreObjednavku = mjPreObjednavky.PrepocitajMJ(pOPV.MnozstvoVKartovejMJ, True)
                If mjPreObjednavky.Typ = eTypMJ.MJ Then
                    pol.Vydaj = mnozstvoVMjPreObjednavku
                Else
                    pol.Balenie = mnozstvoVMjPreObjednavku
                End If
                pol.PrepocetMJ(False)
            End If
            ' The Oid of the newly added item is written back into the parameter object, so it is
            ' available to whoever holds pOPV.
            pOPV.PolozkaOid = pol.Oid
        End Sub

    End Class
End Namespace
