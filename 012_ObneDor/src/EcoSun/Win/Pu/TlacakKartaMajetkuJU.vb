' Prints the asset card report for one branch of the print tree and prepares its rows before
' printing. The constructor takes the launch panel's grid, and the selection helper records that
' grid's selected row handles straight away. At print time, Tlac picks the report. UpravDataSource
' then writes running totals onto each asset's movements and, depending on the helper's record
' choice, can replace the report's data with assets filtered to those recorded rows.
' CheckDataSource and OznamPrazdneData deal with the case where there is no data.
Imports System.Collections.Generic
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.AppBase
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Info

Namespace EcoSun.Win.Pu
Public Class TlacakKartaMajetkuJU
    Inherits TlacakEcoSun
    Dim lrpt As ReportPrehladBase = Nothing
    Private lObjektRadiaVybery As ObjektRadioVyberyKartaMajetkuJU
    Private uPanelSpustenia As uPanelGrid


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The panel is read from the parameters before the helper is built, because the helper takes
    ''' its snapshot of the panel grid's selected rows inside its own constructor.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)
        uPanelSpustenia = lParamParEcoSun.Panel
        lObjektRadiaVybery = New ObjektRadioVyberyKartaMajetkuJU(uPanelSpustenia)
        InitializeComponent()
    End Sub

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        Call InitControls()

    End Sub

    ''' <summary>
    ''' Returns True whatever the base call returns, and a report is prepared only when the parent
    ''' index is 910.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace) As Boolean
        If MyBase.Tlac(odkial, lcotlacim) Then
            Me.OdkialTlacim = 0
            Select Case oTlacakTree.ParentIndex
                Case 910
                    Call PripravReport("RPT_Majetok_KartaMajetku_JU", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)

            End Select
        End If
        Return True
    End Function

    ''' <summary>
    ''' Adds a custom report version only when the tree item's state is MaVlastne and its parent
    ''' index is 910.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav = eTypStav.MaVlastne Then

            Select Case oTlacakTree.ParentIndex
                Case 910
                    Call PridajVlastne(oTlacakTree, "RPT_Majetok_KartaMajetku_JU")

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Always reports printing from the grid, with the record choice taken from the helper.
    ''' </summary>
    Public Overrides Function JeTlacZGridu() As (zGrid As Boolean, vybery As eAkeZaznamyGridu)
        Dim lres As (Boolean, eAkeZaznamyGridu) = (True, lObjektRadiaVybery.VyberZGridu)
        Return lres
    End Function

    ''' <summary>
    ''' Movements are walked in date order so the running sums build up chronologically. For
    ''' example, with the Sysaren setting off, two movements with CiastkaUctovna 100 and 50 and
    ''' Ciastka 100 and -20 get VstupnaCenaUctovna 100 then 150, and VstupnaCenaDanova 100 then 80.
    ''' </summary>
    Public Overrides Sub UpravDataSource()
        For Each lOdisovanyMajetok As tOdpisovanyMajetok In rpt.rpt.XpCollectionSun1
            Dim suma As Decimal = 0
            Dim zostatokCena As Decimal = 0
            For Each lPohybMajetok As tPohybMajetok In lOdisovanyMajetok.Pohyby.Cast(Of tPohybMajetok).OrderBy(Function(x) x.Datum)
                Dim lProvedsa As Boolean
                ' With the Sysaren setting on, only movements of kind "70" add to the book total;
                ' otherwise every movement does.
                If oMemoryParametreRpt.oAplikaciaData.SpolocneAppData.Sysaren Then
                    lProvedsa = lPohybMajetok.DruhPohybu?.Kod?.Equals("70")
                Else
                    lProvedsa = True
                End If
                If lProvedsa Then
                    suma += lPohybMajetok.CiastkaUctovna
                End If

                ' This running sum includes every movement, whatever the Sysaren setting is.
                zostatokCena += lPohybMajetok.Ciastka
                lPohybMajetok.VstupnaCenaUctovna = suma
                lPohybMajetok.VstupnaCenaDanova = zostatokCena
            Next
        Next
        If lObjektRadiaVybery.VyberZGridu = eAkeZaznamyGridu.Vsetky Then
            Dim lXpcol = rpt.rpt.XpCollectionSun1
            If lXpcol.Count > 0 Then
                ' Builds a new collection on the panel's unit of work, limited to the Oids of the
                ' recorded rows. It is then assigned to the wrapper, the inner report and its
                ' collection property, so all three use the same data.
                Dim pomXpcol = New XPCollectionSunDisplay(oTlacakParametreEcoSun.Panel.Uow, GetType(tOdpisovanyMajetok), lObjektRadiaVybery.DajCriteriaAktAleboOznacene)
                rpt.DataSource = pomXpcol
                rpt.rpt.DataSource = pomXpcol
                rpt.rpt.XpCollectionSun1 = pomXpcol
            End If


        End If

    End Sub

    ''' <summary>
    ''' Only an XPCollectionSunDisplay holding at least one item counts as printable data.
    ''' </summary>
    Protected Overrides Function CheckDataSource(lDataSource As Object) As Boolean
        If TypeOf lDataSource Is XPCollectionSunDisplay Then
            Dim lXpcol = CType(lDataSource, Fw.Data.XPCollectionSunDisplay)
            If lXpcol.Count > 0 Then
                Return True
            End If
        End If

        Return False
    End Function

    Public Overrides Sub OznamPrazdneData()
        Vystraha("Žiadne data pre tlač. Skontrolujte označenie zoznamov v náhľade majetku.")
    End Sub

End Class

''' <summary>
''' Holds the launch grid and a copy of its selected row handles, taken once at construction.
''' </summary>
Public Class ObjektRadioVyberyKartaMajetkuJU
    Public Property VyberZGridu As eAkeZaznamyGridu
    Public Property GridSpustenia As uPanelGrid
    Public Property OznaceneRiadky As List(Of Integer)


    Public Sub New(lgridSpustenia As uPanelGrid)
        GridSpustenia = lgridSpustenia
        OznaceneRiadky = New List(Of Integer)
        OznaceneRiadky.AddRange(GridSpustenia.GridView.GetSelectedRows())
    End Sub
    ''' <summary>
    ''' Resolves each stored handle to its tOdpisovanyMajetok row through GetRow and collects the
    ''' rows' Oids.
    ''' </summary>
    Private Function DajOznaceneRiadky() As List(Of Guid)
        Dim pomList As New List(Of Guid)
        Dim pomListObj As New List(Of tOdpisovanyMajetok)
        For Each lint As Integer In oznaceneriadky
            pomListObj.Add(CType(GridSpustenia.GridView.GetRow(lint), tOdpisovanyMajetok))
        Next
        pomList = pomListObj.Cast(Of tOdpisovanyMajetok).Select(Function(m) m.Oid).ToList
        Return pomList
    End Function
    Public Function DajCriteriaAktAleboOznacene() As DevExpress.Data.Filtering.CriteriaOperator
        Dim zoznam = DajOznaceneRiadky()
        ' Braces make the criteria parser read each value as a GUID literal. Two rows give the
        ' text "Oid in ({a}, {b})".
        Dim pomPole = zoznam.ConvertAll(Function(x) "{" + x.ToString + "}").ToArray
        Dim pomString As String = String.Join(", ", pomPole)
        Dim lCri = DevExpress.Data.Filtering.CriteriaOperator.Parse($"Oid in ({pomString})")
        Return lCri

    End Function


End Class
End Namespace
