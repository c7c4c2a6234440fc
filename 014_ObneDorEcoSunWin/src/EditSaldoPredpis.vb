' Form for editing one saldo item of type Predpis, kept in `dwo` and resolved against its owning
' `tSaldo` through `EditSaldo`. The constructor runs `inicializuj`, which seeds a new item from
' that saldo, binds the editors to the item's properties and fills read-only fields from the
' saldo. The foreign-currency flag decides once, at start-up, whether the rate and foreign-amount
' rows are shown.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Extensions

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Imports ObneDor.EcoSun.Data

Public Class EditSaldoPredpis
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public DokladPol As iPolSaldo

    ''' <summary>
    ''' Prefers the externally assigned `DokladPol` when set; otherwise falls back to the item's own
    ''' `Zdroj`.
    ''' </summary>
    Public ReadOnly Property Zdroj As ObneDor.Fw.Data.XPObjectObneDor
        Get
            If (DokladPol IsNot Nothing) Then
                Return CType(DokladPol, XPObjectObneDor)
            End If

            Return dwo.Zdroj
        End Get
    End Property

    Public ReadOnly Property dwo As tSaldoPol
        Get
            Return CType(EditObject, tSaldoPol)
        End Get
    End Property
    Private _EditSaldo As tSaldo
    ''' <summary>
    ''' Recomputed on every access. The saldo is found by parent type: a `tDokladPDF` parent goes
    ''' through its `Zdroj` as a `tDokladOPF`. With no parent, the item's own `Saldo` is used. A
    ''' parent of any other type yields Nothing.
    ''' </summary>
    Public ReadOnly Property EditSaldo As tSaldo
        Get
            If ParentObject IsNot Nothing Then
                If TypeOf ParentObject Is tSaldo Then
                    Return CType(ParentObject, tSaldo)
                ElseIf TypeOf ParentObject Is tDokladPDF Then
                    Return CType(CType(ParentObject, tDokladPDF).Zdroj, tDokladOPF).Saldo
                ElseIf TypeOf ParentObject Is tDoklad Then
                    Return CType(ParentObject, tDoklad).Saldo
                End If
            Else
                Return dwo.Saldo
            End If

            Return Nothing
        End Get
    End Property

    Public Sub New()
        InitializeComponent()

    End Sub

    Public Sub New(ByVal lEDP As ObneDor.Fw.Win.EditDetailParametre)
        MyBase.New(lEDP)
        InitializeComponent()
        ' Must follow `InitializeComponent`, because it binds and configures controls created
        ' there.
        inicializuj()

        Me.BarBackgroundColor = EcoSun.Data.Konstanty.BackColorSaldo

    End Sub

    Private Sub inicializuj()
        ' Skips all data work when the form is opened in the designer.
        If Systemove.IsDesignMode Then
            Exit Sub
        End If

        ' Edit mode 0 seeds a new item. It is linked to the saldo in both directions, starts at a
        ' zero Predpis dated now, and copies the source identifiers from the saldo.
        If Me.EditMod = 0 Then
            dwo.Saldo = EditSaldo
            EditSaldo.Polozky.Add(dwo)

            dwo.Typ = eSaldoPolTyp.Predpis
            dwo.Predpis = CDec(0)
            dwo.Datum = Now
            dwo.OidZdroj = EditSaldo.OidZdroj
            dwo.RokZdroja = EditSaldo.RokZdroja
            dwo.CisloDokladu = EditSaldo.CisloDokladu
            dwo.Tabulka = EditSaldo.Tabulka
        End If

        BindXpoTextEdit(Me.BTextEditPoznamka, NameOf(dwo.Poznamka))
        BindXpoTextEdit(Me.BDateEditDatum, NameOf(dwo.Datum))

        BindXpoTextEdit(Me.BCalcEditPredpis, NameOf(dwo.Predpis))
        BindXpoTextEdit(Me.BCalcEditPredpisCM, NameOf(dwo.CmPredpis))


        ' For a foreign-currency item, the foreign-amount editor rounds by the item currency's
        ' sales-price rule, or Netto when the item has no currency.
        If dwo.CudziaMena Then

            BindXpoTextEdit(Me.BCalcEditKurz, NameOf(dwo.Kurz))

            Me.BTextEditMena.EditValue = dwo.Mena?.KodMeny

            Dim zaok As eZaokruhlenie = eZaokruhlenie.Netto
            If dwo.Mena IsNot Nothing Then
                zaok = dwo.Mena.ZaokruhleniePredajnychCienCM
            End If

            Me.BCalcEditPredpisCM.NastavZaokruhlenie(zaok, EditSaldo.Mena?.KodMeny)

            Me.LayoutControlItem6.ContentVisible = True
            Me.LayoutControlItem6.Text = "Predpis v " & dwo.Mena?.KodMeny

            Me.LayoutControlItem11.ContentVisible = True
        Else

            Me.LayoutControlItem11.ContentVisible = False

            Me.LayoutControlItem6.ContentVisible = False

        End If

        ' These fields are display-only values taken from the saldo, not bound to the item.
        Me.BTextBankUcet.EditValue = EditSaldo.VlastnyBU?.IBANformat
        Me.BTextBankUcet.ToolTip = EditSaldo.VlastnyBU?.CelyUcet

        Me.BTextEditAnUcet.EditValue = EditSaldo.Ucet?.Ucet & " " & EditSaldo.Ucet?.Nazov

        BindXpoCheckEdit(Me.BCheckEditCudziaMena, NameOf(dwo.CudziaMena))

        Dim pripady As DevExpress.Xpo.XPQuery(Of tPripad) = DataSpolfunEcoSun.GetZakazkyWhere(GetQuery(Of tPripad))
        BindSearchLookUpEditLinq(Me.BSearchLookUpEditZakazka, SpolFunES.GetDisplayMemberPripad(AplikaciaData), pripady, NameOf(dwo.Zakazka) & "!", SpolFunES.GetStlpcePripad(AplikaciaData), 750)

        BindXpoLookupView(Me.pBLookUpEditXpcHS, NameOf(tHS.Cislo), GetView(Of tHS)(Nothing, Nothing), NameOf(dwo.HS) & "!", {NameOf(tHS.Cislo), NameOf(tHS.Nazov)})

        If EditSaldo IsNot Nothing Then
            ' Only these four agendas relabel the account row; any other agenda keeps the designer
            ' text.
            If EditSaldo.Agenda = eSaldoAgenda.Pohladavky Or EditSaldo.Agenda = eSaldoAgenda.PreddavkovéFaktúryVystavené Then
                LayoutControlItemAnUcet.Text = "Účet MD"
            ElseIf EditSaldo.Agenda = eSaldoAgenda.Zavazky Or EditSaldo.Agenda = eSaldoAgenda.PreddavkovéFaktúryPrijaté Then
                LayoutControlItemAnUcet.Text = "Účet DL"
            End If

            Me.BTextEditOrganizacia.EditValue = EditSaldo?.Organizacia?.Nazov
        End If

    End Sub

End Class
