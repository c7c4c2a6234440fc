' Imports one XML file of ELDP insurance records, read as spELDPZecType, into the tPamELDP records
' of matching employment relations. The file-picker button sets the shared fi field and saves the
' chosen folder for the current user. The import button reads fi, so a file must be picked first.
' For each person in the file, a relation is found by birth number and start date. Each insurance
' period is then updated or created, changes are committed per person, and the results are listed
' in an InfoList window that is reused across imports.
Imports System.Globalization
Imports System.IO
Imports System.Xml.Serialization
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pam.eldp2015
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class ImportXMLtoPAM
  Inherits bXtraForm

  ''' <summary>
  ''' Per-user settings that remember the last folder opened in the XML picker; its file path is set
  ''' when the picker runs.
  ''' </summary>
  Private Class NastaveniaPoslednyAdresar
    Inherits ObneDor.Fw.Base.Nastavenia
    Public Property PoslednyAdresar As String
  End Class

  ''' <summary>
  ''' When non-empty, this folder is preferred over the remembered folder as the dialog's starting
  ''' directory.
  ''' </summary>
  Private DefaultAdresar As String = String.Empty
  ''' <summary>
  ''' Set by the picker and read by the import, so it links the two buttons; it keeps an earlier
  ''' choice if a later dialog is cancelled.
  ''' </summary>
  Private fi As FileInfo = Nothing
  Private uow As UnitOfWorkEcoSun
  ''' <summary>
  ''' Created on the first import and reused by later imports, so messages from repeated imports go
  ''' to the same window.
  ''' </summary>
  Private lInfoList As Fw.Win.InfoList

  Public ReadOnly Property PamNastaveniaGlobal As tNastaveniaPamGlobal
    Get
      ' The cast requires AplikaciaData to be an AplikaciaDataEcosun.
      Return DirectCast(AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
    End Get
  End Property

  Public Sub New(lAplikaciaWin As AplikaciaWin)
    MyBase.New(lAplikaciaWin)
    ' This unit of work only supplies the application reference for the InfoList; the import
    ' writes through its own unit of work.
    uow = New UnitOfWorkEcoSun(AplikaciaData)
    InitializeComponent()
  End Sub

  Private Sub BButtonEditImportovanySubor_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditSuborVyberXMLsubor.ButtonClick
    Dim lOpenFileDialog As New System.Windows.Forms.OpenFileDialog
    lOpenFileDialog.Filter = "XML súbory (*.xml)|*.xml|Všetky súbory (*.*)|*.*"
    Dim lNastavenaCesta As String
    Dim lVybranaCesta As String
    ' The settings are stored as VyberXML.xml in the settings folder of the logged-in user.
    Dim lNastaveniaPoslednyAdresar As New NastaveniaPoslednyAdresar With {.Subor = IO.Path.Combine(CType(AplikaciaData, AplikaciaBase).Cesty.SettingsUzivatel(AplikaciaData.AktualnyUzivatel.LoginMeno), "VyberXML.xml")}
    lNastaveniaPoslednyAdresar.Nacitaj()

    ' Starting folder, in order: DefaultAdresar, then the saved last folder, then My Documents.
    If Not String.IsNullOrEmpty(DefaultAdresar) Then
      lNastavenaCesta = Retazce.AddBs(DefaultAdresar)
    ElseIf Not String.IsNullOrEmpty(lNastaveniaPoslednyAdresar.PoslednyAdresar) Then
      lNastavenaCesta = lNastaveniaPoslednyAdresar.PoslednyAdresar
    Else
      lNastavenaCesta = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
    End If

    ' Replaces the filter set above, so the dialog offers only the XML filter.
    lOpenFileDialog.Filter = "XML súbor (*.xml)|*.xml"
    lOpenFileDialog.InitialDirectory = lNastavenaCesta
    lOpenFileDialog.FilterIndex = 1
    lOpenFileDialog.RestoreDirectory = True
    lOpenFileDialog.Multiselect = False

    If lOpenFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
      Dim lPocetSuborov As Integer
      lPocetSuborov = lOpenFileDialog.FileNames.Length

      ' Multiselect is off, so after OK this count is 1.
      If lPocetSuborov = 1 Then
        Dim lstream As Stream
        ' The stream only confirms that the file can be opened and is closed at once; the file is
        ' read again on import.
        lstream = lOpenFileDialog.OpenFile()

        If Not lstream Is Nothing Then
          lVybranaCesta = lOpenFileDialog.FileName
          fi = New FileInfo(lVybranaCesta)
          BButtonEditSuborVyberXMLsubor.Text = fi.Name
          lstream.Close()
          lstream.Dispose()
        End If
      End If

      If fi IsNot Nothing Then
        lNastaveniaPoslednyAdresar.PoslednyAdresar = fi.DirectoryName
        lNastaveniaPoslednyAdresar.Uloz()
      End If
    End If
  End Sub

  Private Sub BSimpleButtonKoniec_click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
    Me.Close()
  End Sub

  Private Sub BSimpleButtonImport_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImport.Click
    ' Checks the editor text first, then fi, and warns with the same message in both cases.
    If Not DataSpolFun.MaHodnotu(BButtonEditSuborVyberXMLsubor.EditValue) Then
      Info.Vystraha("Chýba výber importováneho súboru!")
      Return
    End If

    Dim serializer As New XmlSerializer(GetType(spELDPZecType))

    If fi Is Nothing Then
      Info.Vystraha("Chýba výber importováneho súboru!")
    Else
      Dim streamreader As New StreamReader(fi.FullName)
      ' Deserializes the whole file; malformed XML throws from here before any record is touched.
      Dim lSpELDPZecType As spELDPZecType = CType(serializer.Deserialize(streamreader), spELDPZecType)
      If lInfoList Is Nothing Then
        lInfoList = New Fw.Win.InfoList(CType(CType(uow, UnitOfWorkSun).AplikaciaData.odkazAplikaciaWin, AplikaciaWin))
        lInfoList.ShowWindow()
      End If

      lInfoList.NastavNadpis("Upozornenia pri importovaní ELDP")

      ' All lookups and writes share this unit of work, which is disposed after every person is
      ' processed.
      Using lUow As New UnitOfWorkEcoSun(AplikaciaData)
        Dim lPamELDP As tPamELDP = Nothing
        Dim lPoradoveCislo As Integer = 0
        Dim lPamPracovnyPomer As tPamPracovnyPomer = Nothing
        Dim lZaciatokPP As Date = Nothing

        For Each eldp In lSpELDPZecType.zoznamELDPZec
          lPoradoveCislo += 1
          ' The start date is parsed day-first with the Slovak culture, e.g. "1.3.2015" gives 1
          ' March 2015.
          lZaciatokPP = Date.Parse(eldp.poistVztah.datVzniku, CultureInfo.CreateSpecificCulture("sk-SK"))
          ' Matches on the employee's RodneCislo and the relation's Zaciatok (date part only);
          ' only one matching relation is used.
          lPamPracovnyPomer = lUow.FindObject(Of tPamPracovnyPomer)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=?", NameOf(tPamPracovnyPomer.Zamestnanec), "RodneCislo", NameOf(tPamPracovnyPomer.Zaciatok)), eldp.poistenec.rc, lZaciatokPP.Date))

          If lPamPracovnyPomer IsNot Nothing Then
            For Each obdobiaPoist In eldp.obdobiaPoist.vzZaObdobiePoist
              Dim lDataXml As New DataXml

              lDataXml.Rok = obdobiaPoist.rok.ToInteger()

              ' Any code other than the five listed becomes Nezadaný, which is flagged in the info
              ' line below.
              Select Case obdobiaPoist.znakPoist
                Case ELDP2015.ZnakPoistType.A
                  lDataXml.ZnakPoistenia = enumZnakPoistenia.A
                Case ELDP2015.ZnakPoistType.MD
                  lDataXml.ZnakPoistenia = enumZnakPoistenia.MD
                Case ELDP2015.ZnakPoistType.RD
                  lDataXml.ZnakPoistenia = enumZnakPoistenia.RD
                Case ELDP2015.ZnakPoistType.VS
                  lDataXml.ZnakPoistenia = enumZnakPoistenia.VS
                Case ELDP2015.ZnakPoistType.CS
                  lDataXml.ZnakPoistenia = enumZnakPoistenia.CS
                Case Else
                  lDataXml.ZnakPoistenia = enumZnakPoistenia.Nezadaný
              End Select

              ' An empty date string gives Nothing, which is Date.MinValue for a Date field.
              lDataXml.PoistOd = If(String.IsNullOrEmpty(obdobiaPoist.datOd), Nothing, Date.Parse(obdobiaPoist.datOd, CultureInfo.CreateSpecificCulture("sk-SK")))
              lDataXml.PoistDo = If(String.IsNullOrEmpty(obdobiaPoist.datDo), Nothing, Date.Parse(obdobiaPoist.datDo, CultureInfo.CreateSpecificCulture("sk-SK")))
              ' Dots become commas before CType, which converts using the current culture;
              ' "1234.56" becomes "1234,56" and reads as 1234.56 only where comma is the decimal
              ' separator.
              lDataXml.VZ = If(String.IsNullOrEmpty(obdobiaPoist.vzDP), 0, CType(obdobiaPoist.vzDP.Replace(".", ","), Decimal))
              lDataXml.VZvylucDoba = If(String.IsNullOrEmpty(obdobiaPoist.vzVyluc), 0, CType(obdobiaPoist.vzVyluc.Replace(".", ","), Decimal))
              lDataXml.DniVylucDoba = If(String.IsNullOrEmpty(obdobiaPoist.dniVyluc), 0, obdobiaPoist.dniVyluc.ToInteger())
              lDataXml.DniVDNariadVolno = 0
              lDataXml.Opravny = False
              lDataXml.Odoslany = False
              lDataXml.Importovany = True
              ' Key is relation, year and PoistOd, so a second import of the same period
              ' overwrites the existing record instead of adding a duplicate.
              lPamELDP = lUow.FindObject(Of tPamELDP)(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", NameOf(tPamELDP.PamPracovnyPomer), NameOf(tPamELDP.Rok), NameOf(tPamELDP.PoistOd)), lPamPracovnyPomer.Oid, lDataXml.Rok, lDataXml.PoistOd))

              If lPamELDP Is Nothing Then
                lPamELDP = New tPamELDP(lUow) With {.PamPracovnyPomer = lPamPracovnyPomer}
              End If

              lPamELDP.Rok = lDataXml.Rok
              lPamELDP.ZnakPoistenia = lDataXml.ZnakPoistenia
              lPamELDP.PoistOd = lDataXml.PoistOd
              lPamELDP.PoistDo = lDataXml.PoistDo
              lPamELDP.VZ = lDataXml.VZ
              lPamELDP.VZvylucDoba = lDataXml.VZvylucDoba
              lPamELDP.DniVylucDoba = lDataXml.DniVylucDoba
              lPamELDP.DniVDNariadVolno = lDataXml.DniVDNariadVolno
              lPamELDP.Opravny = lDataXml.Opravny
              lPamELDP.Odoslany = lDataXml.Odoslany
              lPamELDP.Importovany = lDataXml.Importovany
              ' One line per period; the second column notes a missing insurance code.
              lInfoList.PridajRiadok($"{eldp.poistenec.meno} {eldp.poistenec.priezvisko} - {eldp.poistenec.rc} (číslo PP {lPamPracovnyPomer.Cislo}) doplnený záznam za rok {lDataXml.Rok}", IIf(lDataXml.ZnakPoistenia = enumZnakPoistenia.Nezadaný, "nevyplnený znak poistenia", String.Empty).ToString(), EnumObrazok.Informacia)
            Next

            ' Commits once per person after all of that person's periods are set.
            lUow.CommitChanges()
          Else
            ' A person with no matching relation is only reported; nothing is saved for them.
            lInfoList.PridajRiadok($"{eldp.poistenec.meno} {eldp.poistenec.priezvisko} - {eldp.poistenec.rc} -> sa nenachádza medzi pracovnými pomermi", String.Empty, EnumObrazok.Vystraha)
          End If
        Next
      End Using

      streamreader.Close()
      streamreader.Dispose()
    End If
  End Sub

  ''' <summary>
  ''' Holds one period's parsed values before they are copied onto a tPamELDP.
  ''' </summary>
  Public Structure DataXml
    Public Rok As Integer
    Public ZnakPoistenia As enumZnakPoistenia
    Public PoistOd As Date
    Public PoistDo As Date
    Public VZ As Decimal
    Public VZvylucDoba As Decimal
    Public DniVylucDoba As Integer
    Public DniVDNariadVolno As Integer
    Public Opravny As Boolean
    Public Odoslany As Boolean
    Public Importovany As Boolean
  End Structure
End Class
End Namespace
