' Provides a grid panel of tPamOznamenieZP records with toolbar actions that export, print and
' reset them. Two export buttons build a criterion and pass it to VytvorHromadneOznamenieCSV. One
' button uses the Oid values of the selected rows, the other uses the current application period.
' VytvorHromadneOznamenieCSV writes one CSV file for each tZdravPoistovna that has matching
' records, then stamps those records with today's date. Two print buttons use the same two
' criteria, group the records per insurer for three insurer codes, and send each group to
' TlacOznameniePreZP. A last button clears the stamped date on the selected rows.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Pam
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.IO
Imports DevExpress.XtraBars

Namespace EcoSun.Win.Pam
Public Class uPanelGridOznameniaZP
  Inherits uPanelGrid

  ''' <summary>
  ''' PoInit creates this helper and binds it to BarEditItemPracPomer, so it is Nothing until PoInit
  ''' has run.
  ''' </summary>
  Public VyberZamestnanec As VyberPracPomerOznameniaHelper
  Public VyberRok As VyberRokPPHelper
  Public VyberMesiac As VyberMesiacPPHelper

  Sub New()
    ' Volá sa pri vytvorení komponentu windows
    InitializeComponent()
  End Sub

  Public Overrides Sub PoInit()

    MyBase.PoInit()

    VyberZamestnanec = New VyberPracPomerOznameniaHelper(Me, Me.BarEditItemPracPomer)

  End Sub

  Private Sub BarButtonItemOznacene_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemOznacene.ItemClick

    'Pri hromadnom oznámení pre ZP zadávanom z tohoto formulára - kedy je viditeľná možnosť zadania hromadného oznámenia, má používateľ možnosť si vybrať nepotrebné záznamy a tieto jeho výbery zaznamenáme do tohoto filtra
    'Je to iba práca pre jednotlivca
    'Control Key = Oid zaznamu
    Dim criteriaVyberu As CriteriaOperator
    ' Builds an Oid criterion from the rows selected in GridView. A result of Nothing means no row
    ' is selected, and the export stops with a message.
    criteriaVyberu = MostikWinPamDll.DajCriteriaOid(GridView, "Oid")

    If criteriaVyberu Is Nothing Then
      Info.Oznam("Nie je vybratý žiadny záznam!")
      Exit Sub
    End If

    Dim iProstrediePre As Integer = 0

    Dim colOznam As XPCollectionSun(Of tPamOznamenieZP) = Nothing
    Dim lExportujCSV As New ExportToCSVPam
    ' No filter is applied here, so every tZdravPoistovna is tried. Insurers with no matching
    ' notices produce no file.
    Dim colZdravPoistovne As New XPCollectionSun(Uow, GetType(tZdravPoistovna))
    Dim colZPpreVykaz As XPCollectionSun = Nothing
    Dim lZdravPoist As tZdravPoistovna = Nothing
    Dim lCriteriaVyberu As CriteriaOperator = Nothing
    ' colOznam, colZPpreVykaz and lCriteriaVyberu are passed ByRef and come back holding the
    ' values of the last insurer processed. They are not read afterwards.
    VytvorHromadneOznamenieCSV(criteriaVyberu, colOznam, lExportujCSV, colZdravPoistovne, colZPpreVykaz, lCriteriaVyberu)

    ' Refreshes the grid so that the newly stamped DatumVytvoreniaOznamenia values appear.
    Me.RefreshGrid()
  End Sub

  Private Sub VytvorHromadneOznamenieCSV(criteriaOid As CriteriaOperator, ByRef colOznam As XPCollectionSun(Of tPamOznamenieZP), lExportujCSV As ExportToCSVPam, colZdravPoistovne As XPCollectionSun, ByRef colZPpreVykaz As XPCollectionSun, ByRef criteriaVyberu As CriteriaOperator)
    'Pre každú ZP akú sú prítomné v danom výbere sa vytvorí jeden súbor
    For Each lZdravPoist As tZdravPoistovna In colZdravPoistovne
      ''Odfiltrujeme zoznam pre každý cudzí kľúč že ho budeme špecif. odfilt. pre jeho hodnotu
      colZPpreVykaz = New XPCollectionSun(Uow, GetType(tZdravPoistovna), CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), lZdravPoist.Oid))
      ' The caller's criterion is ANDed with this insurer's Oid, so each file holds only that
      ' insurer's notices.
      criteriaVyberu = GroupOperator.Combine(GroupOperatorType.And, criteriaOid, CriteriaOperator.Parse(String.Format("{0}.{1}=?", "ZdravotnaPoistovna", "Oid"), lZdravPoist.Oid))
      colOznam = New XPCollectionSun(Of tPamOznamenieZP)(Uow, criteriaVyberu)

      'Potom skontrolujeme že či je tam niečo
      If colOznam.Count = 0 Then
      Else
        Dim strName As String
        Dim strOutputDir As String
        Dim msg As String
        Dim strFilePath As String

        ' The export source is a one-item collection that holds just this insurer. It is set
        ' before the file name is generated.
        lExportujCSV.SetSourceObject(Uow, colZPpreVykaz)
        Dim i As Integer = 0
        strName = lExportujCSV.GenerujNazovCSV(enumCharakterDavky.Nová, "601")
        strOutputDir = lExportujCSV.FindOutputDirectory("RL")
        strOutputDir = Path.Combine(strOutputDir, "OznameniaZP_CSV")
        Dim fileName As String = strName
        ' Keeps earlier files from being overwritten. The counter prefix is always applied to the
        ' original name, so if name.csv and (1)name.csv exist, the new file becomes (2)name.csv.
        While My.Computer.FileSystem.FileExists(Path.Combine(strOutputDir, fileName))
          i += 1
          fileName = "(" & i & ")" & strName
        End While
        If i > 0 Then
          strName = fileName
        End If
        ' FileExists returns false when the folder is missing, so creating the folder after the
        ' name check still gives a free name.
        If Not My.Computer.FileSystem.DirectoryExists(strOutputDir) Then My.Computer.FileSystem.CreateDirectory(strOutputDir)
        strFilePath = Path.Combine(strOutputDir, strName)
        lExportujCSV.InitializeCSV(strFilePath, True)
        lExportujCSV.NaplnCSV(1241, colOznam)
        lExportujCSV.VytvorPrilohuZoSuboruCSV(strOutputDir, strName, "Hromadné oznámenie pre ZP")
        ' Stamps each exported notice with today's date and commits once per file. A failure on a
        ' later insurer therefore leaves the earlier files and their stamps in place.
        For Each itm In colOznam
          itm.DatumVytvoreniaOznamenia = Today
        Next
        Uow.CommitChanges()
        'Vytvorili sme hromadne oznamenie
      End If
    Next
  End Sub

  Private Sub BarButtonItemNeodoslane_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemNeodoslane.ItemClick
    Dim criteriaVyberu As CriteriaOperator = Nothing

    'Namiesto označených stačí asi chcieť odvysielať ešte neodoslané
    Dim mAktualnyDatum As DateTime = New DateTime(Uow.AplikaciaData.ROT.AppRok.Rok, Uow.AplikaciaData.ROT.Obdobie, 1)

    ' Selects records from the current period onwards. Mesiac must be at least the period month,
    ' Rok at least the application year, and Datum either empty or not before the first day of
    ' that period. Month and year are compared separately, so when the period month is 3, a record
    ' with Mesiac 2 is excluded even in a later year.
    criteriaVyberu = CriteriaOperator.Parse(String.Format("{0}>=? And {1}>=? And ({2}>=? Or Isnull({3}))", "Mesiac", "Rok", "Datum", "Datum"), Uow.AplikaciaData.ROT.Obdobie, CInt(Uow.AplikaciaData.ROT.AppRok.Rok), mAktualnyDatum)


    If criteriaVyberu Is Nothing Then
      Info.Oznam("Nie je vybratý žiadny záznam!")
      Exit Sub
    End If

    Dim iProstrediePre As Integer = 0

    Dim colOznam As XPCollectionSun(Of tPamOznamenieZP) = Nothing
    Dim lExportujCSV As New ExportToCSVPam
    Dim colZdravPoistovne As New XPCollectionSun(Uow, GetType(tZdravPoistovna))
    Dim colZPpreVykaz As XPCollectionSun = Nothing
    Dim lZdravPoist As tZdravPoistovna = Nothing
    Dim lCriteriaVyberu As CriteriaOperator = Nothing
    VytvorHromadneOznamenieCSV(criteriaVyberu, colOznam, lExportujCSV, colZdravPoistovne, colZPpreVykaz, lCriteriaVyberu)

    Me.RefreshGrid()
  End Sub

  Private Sub BarButtonItemTlacVybrate_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTlacVybrate.ItemClick
    Dim criteriaVyberu As CriteriaOperator = Nothing


    'Pri hromadnom oznámení pre ZP zadávanom z tohoto formulára - kedy je viditeľná možnosť zadania hromadného oznámenia, má používateľ možnosť si vybrať nepotrebné záznamy a tieto jeho výbery zaznamenáme do tohoto filtra
    'Je to iba práca pre jednotlivca
    'Control Key = Oid zaznamu
    criteriaVyberu = MostikWinPamDll.DajCriteriaOid(GridView, "Oid")
    If criteriaVyberu Is Nothing Then
      Info.Oznam("Nie je vybratý žiadny záznam!")
      Exit Sub
    End If

    Dim iProstrediePre As Integer = 0

    Dim lZdravPoist As tZdravPoistovna = Nothing
    ' Only insurers whose ZpKodPoistovne is 24, 25 or 27 are printed. Selected notices that belong
    ' to other insurers are skipped.
    Dim colZdravPoistovne As XPCollectionSun(Of tZdravPoistovna) = New XPCollectionSun(Of tZdravPoistovna)(Uow, CriteriaOperator.Parse(String.Format("{0} IN('24','25','27')", "ZpKodPoistovne")))
    Dim criteriaZpVyberu As CriteriaOperator = Nothing, lVyberSpolu As CriteriaOperator = Nothing
    Dim colTlacOznamenia As XPCollectionSunDisplay = Nothing

    For Each lZdravPoist In colZdravPoistovne
      criteriaZpVyberu = CriteriaOperator.Parse(String.Format("{0}.{1}=?", "ZdravotnaPoistovna", "Oid"), lZdravPoist.Oid)
      lVyberSpolu = GroupOperator.Combine(GroupOperatorType.And, criteriaVyberu, criteriaZpVyberu)
      ' Records are grouped per insurer, so each print call receives one insurer's notices. Empty
      ' groups are not printed.
      colTlacOznamenia = New XPCollectionSunDisplay(Uow, GetType(tPamOznamenieZP), lVyberSpolu)
      If colTlacOznamenia.Count > 0 Then
        TlacOznameniePreZP(Uow, lZdravPoist, colTlacOznamenia)
      End If
    Next
    RefreshGrid()
  End Sub

  Private Sub TlacOznameniePreZP(uow As UnitOfWorkSun, lZdravPoist As tZdravPoistovna, lColTlacOznamenia As XPCollectionSunDisplay)
    ' The print settings are stored on the panel itself before VolajTlacak is called with Me. Each
    ' call overwrites the values left by the previous batch.
    defVolbaTlacak = 12410
    PriamaTlac = True
    Dim lParamPreTlacak As New paramPreTlacak
    lParamPreTlacak.CoeAkeZaznamyGridu = eAkeZaznamyGridu.eVybrate
    ColSpecialnePreTlac = lColTlacOznamenia
    oAplikaciaWin.VolajTlacak(Me, 22, lParamPreTlacak)
  End Sub

  Private Sub BarButtonItemTlacNeodoslane_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTlacNeodoslane.ItemClick
    Dim criteriaVyberu As CriteriaOperator = Nothing
    Dim mAktualnyDatum As DateTime = New DateTime(Uow.AplikaciaData.ROT.AppRok.Rok, Uow.AplikaciaData.ROT.Obdobie, 1)

    ' Uses the same period criterion as the unsent export, but no date is stamped here, so
    ' printing can be repeated.
    criteriaVyberu = CriteriaOperator.Parse(String.Format("{0}>=? And {1}>=? And ({2}>=? Or Isnull({3}))", "Mesiac", "Rok", "Datum", "Datum"), Uow.AplikaciaData.ROT.Obdobie, CInt(Uow.AplikaciaData.ROT.AppRok.Rok), mAktualnyDatum)
    Dim iProstrediePre As Integer = 0

    Dim lZdravPoist As tZdravPoistovna = Nothing
    Dim colZdravPoistovne As XPCollectionSun(Of tZdravPoistovna) = New XPCollectionSun(Of tZdravPoistovna)(Uow, CriteriaOperator.Parse(String.Format("{0} IN('24','25','27')", "ZpKodPoistovne")))
    Dim criteriaZpVyberu As CriteriaOperator = Nothing, lVyberSpolu As CriteriaOperator = Nothing
    Dim colTlacOznamenia As XPCollectionSunDisplay = Nothing

    For Each lZdravPoist In colZdravPoistovne
      criteriaZpVyberu = CriteriaOperator.Parse(String.Format("{0}.{1}=?", "ZdravotnaPoistovna", "Oid"), lZdravPoist.Oid)
      lVyberSpolu = GroupOperator.Combine(GroupOperatorType.And, criteriaVyberu, criteriaZpVyberu)
      colTlacOznamenia = New XPCollectionSunDisplay(Uow, GetType(tPamOznamenieZP), lVyberSpolu)
      If colTlacOznamenia.Count > 0 Then
        TlacOznameniePreZP(Uow, lZdravPoist, colTlacOznamenia)
      End If
    Next
    RefreshGrid()
  End Sub

  Private Sub BarButtonItemZmazDatumOdoslania_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemZmazDatumOdoslania.ItemClick
    Dim Zaznam As tPamOznamenieZP = Nothing
    ' Only the selected rows are reset, and with no selection nothing is committed or refreshed.
    ' Clearing DatumVytvoreniaOznamenia removes the stamp that the CSV export sets.
    If GridView.SelectedRowsCount > 0 Then
      For lRow As Integer = 0 To GridView.SelectedRowsCount - 1
        ' GetSelectedRows returns row handles, and GetRow turns each handle into its bound
        ' tPamOznamenieZP object.
        Zaznam = GridView.GetRow(GridView.GetSelectedRows(lRow))
        Zaznam.DatumVytvoreniaOznamenia = Nothing
      Next
      ' A single commit after the loop saves all cleared dates together.
      Uow.CommitChanges()
      Me.RefreshGrid()
    End If
  End Sub
End Class
End Namespace
