' Builds a report of movements on one bank account over a date range, with a running balance.
' Before printing, Validator collects every broken input rule. After the base print step, Tlac
' calls PripravMainKolekciu, which pulls the bank document lines through DajZoznamPoloziek and
' wraps each one as a report row. The user's bank, From date and To date drive the query, the
' opening balance and the report title. All of these objects share one unit of work, taken from
' the launching panel.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Public Class TlacakPohybyBankUcet
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Launching panel, read only by validation to get the accounting year; it stays Nothing with
    ''' the parameterless constructor.
    ''' </summary>
    Private _panelSpustenia As uPanelGrid

    Public Sub New()
        MyBase.new()

        Me.InitializeComponent()
    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.new(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        Me._panelSpustenia = lParamParEcoSun.Panel

        ' Reusing the panel's unit of work keeps the bank lookup, the queried lines and the new
        ' report rows in one session.
        Me.Uow = lParamParEcoSun.Panel.Uow

        'Requeired for designer
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Data is built only after the base step succeeds. The template is picked by the node's parent
    ''' index, and only 213 maps to a report.
    ''' </summary>
    Public Overrides Function Tlac(ByVal odkial As eGroupNastavenieTlace, ByVal lcotlacim As eTypTlace) As Boolean
        Dim result As Boolean = MyBase.Tlac(odkial, lcotlacim)

        If result = True Then
            If Me.PripravMainKolekciu(CType(odkial, Integer)) = True Then
                Select Case Me.oTlacakTree.ParentIndex
                    Case 213
                        Me.PripravReport("RPT_PU_PohybyBankUctu", Me.oTlacakTree.NodeNazov)
                End Select
            End If
        End If

        Return result
    End Function

    Public Overrides Sub ChcemPridatVlastne()
        ' Custom variants are registered only for nodes marked as having them, and, as in Tlac,
        ' only under parent index 213.
        If Me.oTlacakTree.TypStav = eTypStav.MaVlastne Then
            Select Case Me.oTlacakTree.ParentIndex
                Case 213
                    Me.PridajVlastne(Me.oTlacakTree, "RPT_PU_PohybyBankUctu")
            End Select
        End If
    End Sub

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()

        'naplnenie datami
        SpolFun.BindXpoLookupView(Me.EditBankovyUcet, "Nazov", DataSpolFun.GetView(Of tBanka)(Me.Uow, Nothing, Nothing), nothing, New String() {"Cislo", "Nazov"}, Nothing, 0, -1, "EditValueObject")
        Me.EditBankovyUcet.HodnotaNacitaj()
    End Sub

    ''' <summary>
    ''' The header is made on the first line, from that line's bank and the From date, and its
    ''' PocStav seeds the balance. With PocStav 100 and amounts 50 and -30, the rows carry 150 and
    ''' 120. With no lines the collection stays empty and True is still returned; the parameter is
    ''' not used.
    ''' </summary>
    Public Overrides Function PripravMainKolekciu(ByVal TypTlace As Integer) As Boolean
        TypCollection = GetType(tTlacakPohybBankUctu)

        MainCollection = New XPCollectionSunDisplay(Me.Uow, GetType(tTlacakPohybBankUctu), False)

        Dim lHlavicka As tTlacakHlavickaPohybBankUctu = Nothing
        Dim lPolozka As tTlacakPohybBankUctu = Nothing

        Dim lZostatok As Decimal = 0

        ' The running total follows the query order: document date, then line number.
        For Each lBankDokPol As tBankovyDokladPol In Me.DajZoznamPoloziek()
            If lHlavicka Is Nothing Then
                lHlavicka = New tTlacakHlavickaPohybBankUctu(Me.Uow, lBankDokPol.BankovyDoklad.Banka, CType(Me.EditDatumOd.EditValue, Date))
                lZostatok = lHlavicka.PocStav
            End If

            lZostatok += lBankDokPol.Ciastka

            lPolozka = New tTlacakPohybBankUctu(Me.Uow, lHlavicka, lBankDokPol, lZostatok)
            MainCollection.Add(lPolozka)
        Next

        Return True
    End Function

    Public Overrides Sub UpravDataSource()
        ' The report title shows the chosen range as short dates.
        Me.oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = "Prehľad pohybov na bankovom účte " & CType(Me.EditDatumOd.EditValue, Date).ToShortDateString & " - " & CType(Me.EditDatumDo.EditValue, Date).ToShortDateString
    End Sub

    Public Overrides Function Validator() As Boolean
        ' All broken rules are shown together in one warning, and printing continues only when the
        ' list is empty.
        Dim lSpravy As List(Of String) = Me.DajPorusenePravidla()
        If lSpravy.Count > 0 Then
            Info.Vystraha(lSpravy.ToArray)
            Return False
        Else
            Return True
        End If
    End Function


    Private Function DajZoznamPoloziek() As XPCollectionSunDisplay
        Dim lCollection As XPCollectionSunDisplay = New XPCollectionSunDisplay(Me.Uow, GetType(tBankovyDokladPol), False)

        ' Matches lines of the selected bank whose document date lies in the range. Only the date
        ' part is compared, so times are ignored and both ends are inclusive.
        For Each polozka As tBankovyDokladPol In (From pol In New DevExpress.Xpo.XPQuery(Of tBankovyDokladPol)(Me.Uow).OrderBy(Function(pol) pol.BankovyDoklad.Datum).ThenBy(Function(pol) pol.Polozka) Where pol.BankovyDoklad.Banka.Oid = CType(Me.EditBankovyUcet.EditValue, Guid) And pol.BankovyDoklad.Datum.Date >= CType(Me.EditDatumOd.EditValue, Date).Date And pol.BankovyDoklad.Datum.Date <= CType(Me.EditDatumDo.EditValue, Date).Date).ToList()
            lCollection.Add(polozka)
        Next

        lCollection.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty("Datum", DevExpress.Xpo.DB.SortingDirection.Ascending))

        Return lCollection
    End Function

    Private Function DajPorusenePravidla() As List(Of String)
        Dim result As List(Of String) = New List(Of String)

        ' The lower bound is the smallest date SQL Server's datetime type accepts.
        If Me.EditDatumOd.EditValue < Fw.Data.Konstanty.MsSqlMinDate Then
            result.Add("Dátum Od nesmie byť menší ako 1.1.1753")
        End If
        If Me.EditDatumDo.EditValue < Fw.Data.Konstanty.MsSqlMinDate Then
            result.Add("Dátum Do nesmie byť menší ako 1.1.1753")
        End If

        Dim lRokUctovania As Integer = 0
        ' Year checks run only when the panel's accounting year parses as an integer. Without a
        ' panel the null-conditional yields Nothing, TryParse fails and the check is skipped.
        If Integer.TryParse(Me._panelSpustenia?.oAplikaciaData?.Rok, lRokUctovania) = True Then
            If Not CType(Me.EditDatumOd.EditValue, Date).Year = lRokUctovania Then
                result.Add(String.Format("Rok dátumu Od musí byť {0}", lRokUctovania))
            End If
        End If
        If Integer.TryParse(Me._panelSpustenia?.oAplikaciaData?.Rok, lRokUctovania) = True Then
            If Not CType(Me.EditDatumDo.EditValue, Date).Year = lRokUctovania Then
                result.Add(String.Format("Rok dátumu Do musí byť {0}", lRokUctovania))
            End If
        End If

        If Me.EditDatumOd.EditValue > Me.EditDatumDo.EditValue Then
            result.Add("Dátum Od nesmie byť väčší ako dátum Do")
        End If

        If Me.EditBankovyUcet.EditValue Is Nothing Then
            result.Add("Musí byť vybratý jeden z bankových účtov")
        End If

        Return result
    End Function

End Class
End Namespace
