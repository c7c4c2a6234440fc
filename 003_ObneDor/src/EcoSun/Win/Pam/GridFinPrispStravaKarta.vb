' Shows a grid of monthly meal-allowance records for one meal method, by default the electronic
' meal card. On load it reads the current period and year, then normalises stored records in a
' separate unit of work. After that it binds the records for that month, year and method to the
' panel, with the allowance edit form. The panel hides the transfer-order button and shows the
' card export button, whose caption carries the configured card type's description.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam

Public Class GridFinPrispStravaKarta
    Inherits Fw.Win.bXtraForm

    Private uow As UnitOfWorkEcosunPam = Nothing
    Private Mesiac As Integer
    Private Rok As Integer
    ''' <summary>
    ''' Default used by the one-argument constructor; the other constructor overwrites it before the
    ''' form loads.
    ''' </summary>
    ReadOnly SposobStravovania As enumSposobStravovania = Data.enumSposobStravovania.Elektronická_stravovacia_karta ' tretia možnosť je len v prvej obrazovke, grid je filtrovaný

    Private ReadOnly Property PamNastavenia As tNastaveniaPamGlobal
        Get
            ' Reads through uow, so it only works after Load has created uow.
            Return CType(uow.AplikaciaData, Data.AplikaciaDataEcosun).Nastavenia.GlobalPam
        End Get
    End Property

    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(lAplikaciaWin As Fw.Win.AplikaciaWin, in_AkeStravovanie As Fw.Win.FormParam)
        MyBase.New(lAplikaciaWin)

        ' The integer parameter is cast straight to the enum, with no check that it is a defined
        ' value.
        SposobStravovania = CType(in_AkeStravovanie.PomParamInt, enumSposobStravovania)

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private Sub GridFinPrispStrava_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Mesiac = AplikaciaData.ROT.Obdobie
        Rok = AplikaciaData.ROT.AppRok.Rok
        uow = New UnitOfWorkEcosunPam(AplikaciaData)
        ' Runs before the grid collection is built, so the grid reads data after this commit.
        NastavFinancnyPrispevok()

        ' The three placeholders take month, year and method in that order.
        Dim coll As XPCollectionSun = New XPCollectionSun(uow, GetType(tPamFinPrispevokStrava), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?",
                                                                                    NameOf(tPamFinPrispevokStrava.Mesiac), NameOf(tPamFinPrispevokStrava.Rok), NameOf(tPamFinPrispevokStrava.PrispevokNaStravuSposob)), Mesiac, Rok, SposobStravovania))

        Me.Text = "Gastro karta"
        UPanelGridFinPrispStravaKarta1.DC_Postfix = "Karta"
        UPanelGridFinPrispStravaKarta1.SposobStravovania = SposobStravovania
        UPanelGridFinPrispStravaKarta1.InitAsParent(coll, GetType(EditFinPrispStrava), AplikaciaWin, False, False, New FormParam(eAplikaciaTyp.FinancnyPrispevokStrava, SposobStravovania))
        UPanelGridFinPrispStravaKarta1.BarButtonItemPrevodnyPrikaz.Visibility = BarItemVisibility.Never

        UPanelGridFinPrispStravaKarta1.BarButtonItemExportNaGastraKartu.Visibility = BarItemVisibility.Always
        Dim X = UPanelGridFinPrispStravaKarta1.BarButtonItemExportNaGastraKartu
        X.Caption += EnumHelper.GetDescription(PamNastavenia.DruhGastroKarty)
    End Sub

    ''' <summary>
    ''' Sets every record, across all months and years, whose method is null or "no meals" to
    ''' regular meals.
    ''' </summary>
    Private Sub NastavFinancnyPrispevok()
        Using uowTemp As New UnitOfWorkEcoSun(AplikaciaData)
            Dim daneXPCollection As XPCollectionSun(Of tPamFinPrispevokStrava) = New XPCollectionSun(Of tPamFinPrispevokStrava)(uowTemp,
                CriteriaOperator.Parse($"ISnull({NameOf(tPamFinPrispevokStrava.PrispevokNaStravuSposob)}) Or {NameOf(tPamFinPrispevokStrava.PrispevokNaStravuSposob)}=?", enumSposobStravovania.ziadnaStrava))

            If daneXPCollection.Count > 0 Then
                For Each r As tPamFinPrispevokStrava In daneXPCollection
                    ' Fetches each record by Oid in uowTemp and skips it if nothing is found.
                    Dim rDanOprc As tPamFinPrispevokStrava = uowTemp.FindObject(Of tPamFinPrispevokStrava)(CriteriaOperator.Parse($"{NameOf(tPamFinPrispevokStrava.Oid)}=?", r.Oid))
                    If rDanOprc IsNot Nothing Then
                        rDanOprc.PrispevokNaStravuSposob = enumSposobStravovania.PravidelnaStrava
                    End If
                Next
                ' Commits only when at least one record matched; the Using block then disposes
                ' uowTemp.
                uowTemp.CommitChanges()
            End If
        End Using
    End Sub

End Class

End Namespace
