' Edit form for an organization's balance record of a packaging card. The parameterized
' constructor calls InitControls, which takes the organization or establishment from the parent
' object, limits the card lookup to packaging cards and binds the opening balance and the four
' correction fields. While editing, the opening-balance handler keeps the value from before the
' change in Stav00Pred. BeforeSave rejects duplicate new records and shifts Stav12 by the change
' in Stav00, and AfterSave then recalculates the record.
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Public Class EditKartaStavOrganizacia

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(EDP As Fw.Win.EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        ' In design mode it returns before InitControls, so the designer never touches
        ' EditUnitOfWork or the parent object.
        If Fw.Base.Systemove.IsDesignMode Then Return

        InitControls()
    End Sub

#Region "Property"

    Private Property dwm() As tKartaStavOrganizacia
        Get
            Return EditObject
        End Get
        Set(ByVal value As tKartaStavOrganizacia)
            EditObject = value
        End Set
    End Property

#End Region

    Private Function UzExistuje() As Boolean
        ' A record counts as a duplicate when one with the same Karta, Organizacia and Prevadzka
        ' is found in the edit unit of work.
        Dim existujuce = tKartaStavOrganizacia.NajdiKartaStavOrganizacia(EditUnitOfWork, dwm.Karta, dwm.Organizacia, dwm.Prevadzka, False)
        Return existujuce IsNot Nothing
    End Function

    Private Sub InitControls()
        If ParentObject IsNot Nothing Then
            If TypeOf ParentObject Is tOrganizacia Then
                dwm.Organizacia = EditUnitOfWork.FindObjectByOid(Of tOrganizacia)(ParentObject.Oid, False)
            ElseIf TypeOf ParentObject Is tPrevadzka Then
                dwm.Prevadzka = EditUnitOfWork.FindObjectByOid(Of tPrevadzka)(ParentObject.Oid, False)
                If dwm.Prevadzka IsNot Nothing Then
                    dwm.Organizacia = dwm.Prevadzka.Organizacia
                End If
            End If
        End If

        ' The parameterized criterion is Katalog.Charakter = OBAL, so the lookup offers only cards
        ' whose catalog has the packaging character.
        Dim obalFilter As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=?", NameOf(tKarta.Katalog), NameOf(tKatalog.Charakter)), eCharakterKarty.OBAL)
        Dim obaly As New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tKartaObal), obalFilter, False)
        Dim obaly_cols() As String =
            {
                String.Format("{0}.{1}", NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)),
                String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo)),
                String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.Nazov))
            }
        BindSearchLookUpEdit(BSearchLookUpEditObal, "KatalogCisloNazov", obaly, "Karta!", obaly_cols, 0)

        ' Captions are matched by the end of each column name, so only the catalog number and name
        ' columns are renamed.
        For Each cl As GridColumn In BSearchLookUpEditObal.Properties.View.Columns
            If cl.Name.EndsWith(String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo))) Then
                cl.Caption = "Číslo"
            ElseIf cl.Name.EndsWith(String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.Nazov))) Then
                cl.Caption = "Názov"
            End If
        Next

        BindXpoTextEdit(BCalcEditPocStav, NameOf(XpoEcoSunStav.Stav00))
        BindXpoTextEdit(BCalcEditKorekcia, XpoEcoSunStav.PropNameKorekciaStavu)
        BindXpoTextEdit(BCalcEditKorekcia2, XpoEcoSunStav.PropNameKorekciaStavu2)
        BindXpoTextEdit(BCalcEditKorekcia3, XpoEcoSunStav.PropNameKorekciaStavu3)
        BindXpoTextEdit(BCalcEditKorekcia4, XpoEcoSunStav.PropNameKorekciaStavu4)

        ' Without Quatavia the correction fields stay bound but are hidden.
        If AplikaciaData.SpolocneAppData.Quatavia = False Then
            layKorekcia.ContentVisible = False
            layKorekcia2.ContentVisible = False
            layKorekcia3.ContentVisible = False
            layKorekcia4.ContentVisible = False
        End If
    End Sub

    Private Sub EditKartaStavOrganizacia_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        If Fw.Base.Systemove.IsDesignMode Then Return
    End Sub

	''' <summary>
	''' Holds the opening balance from before the user's edit. Zero means no earlier value has been
	''' captured.
	''' </summary>
	Private Stav00Pred As Decimal

    Public Overrides Function BeforeSave(TypSave As SavedType) As OdpovedPredSaved
        ' Only new or copied records are checked. An existing record would otherwise find itself.
        If (EditMod = EditMod.NovyZaznam OrElse EditMod = EditMod.KopirovatZaznam) AndAlso UzExistuje() Then
            Info.Vystraha(String.Format("Saldo obalu ""{0}"" pre zvolenú organizáciu už existuje", dwm.Karta.KatalogCisloNazov))
            Return OdpovedPredSaved.Zrusit
        End If

        ' Stav12 moves by the change in the opening balance. For example, if Stav00 goes from 10
        ' to 15, Stav12 rises by 5.
        dwm.Stav12 += dwm.Stav00 - Stav00Pred

        Return MyBase.BeforeSave(TypSave)
    End Function
	
    Private Sub BLayoutControlMain_LayoutUpgrade(sender As System.Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

	Private Sub BCalcEditPocStav_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditPocStav.EditValueChanged
        ' Only the first non-empty old value is kept, so later edits in the same session do not
        ' replace the baseline that BeforeSave subtracts.
        If Stav00Pred = 0 Then
            If DataSpolFun.MaHodnotu(BCalcEditPocStav.OldEditValue) Then
                Stav00Pred = BCalcEditPocStav.OldEditValue
            End If
        End If
    End Sub

    Private Sub EditKartaStavOrganizacia_AfterSave() Handles MyBase.AfterSave
        ' Runs only after a successful save, passing Date.MinValue, so the recalculation sees the
        ' stored Stav00 and Stav12.
        dwm.PrepocetJednejKomplet(Date.MinValue)
    End Sub
End Class
