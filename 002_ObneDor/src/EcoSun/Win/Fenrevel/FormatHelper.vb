' Holds the rounding formats used to display quantities, selling prices and purchase prices, and
' passes them to panels. Each instance builds its own list of eight labelled format entries the
' first time the list is read. Three shared fields point at entries from that list and back the
' shared properties, so the instance that was constructed or configured most recently decides the
' formats for all callers. The constructor picks entries from the application settings,
' NastavFormatyPodlaKomba overrides all three with a combo box choice, and
' NastavFormatHodnotamPanelu hands the current three format strings to a panel. The shared
' properties work only after a constructor has run, because the fields start as Nothing.
Option Explicit On
Option Strict On
Option Infer Off

Namespace EcoSun.Win.Fenrevel

  Public Class FormatHelper

    ''' <summary>
    ''' Filled lazily by FormatList; each instance has its own list, while the chosen entries live
    ''' in shared fields.
    ''' </summary>
    Private _formatList As List(Of FormatovaciRetazec)



    ''' <summary>
    ''' Plny zoznam moznosti formatovania, spolocny pre kazdu premennu
    ''' </summary>
    Public ReadOnly Property FormatList() As List(Of FormatovaciRetazec)
      Get
        ' The order of entries is what the constructor and the combo box select by: index 0 keeps
        ' up to ten optional decimals, and index n for n from 1 to 7 gives n-1 fixed decimal
        ' places.
        If _formatList Is Nothing Then
          _formatList = New List(Of FormatovaciRetazec)
          _formatList.Add(New FormatovaciRetazec("Nezaokrúhľovať", "{0:" & "#,##0.##########;;\}"))
          _formatList.Add(New FormatovaciRetazec("1 - jednotky", "{0:" & "#,##0;;\}"))
          _formatList.Add(New FormatovaciRetazec("0.1 - desatiny", "{0:" & "#,##0.0;;\}"))
          _formatList.Add(New FormatovaciRetazec("0.01 - stotiny", "{0:" & "#,##0.00;;\}"))
          _formatList.Add(New FormatovaciRetazec("0.001 - tisíciny", "{0:" & "#,##0.000;;\}"))
          _formatList.Add(New FormatovaciRetazec("0.0001 - desaťtisíciny", "{0:" & "#,##0.0000;;\}"))
          _formatList.Add(New FormatovaciRetazec("0.00001 - 5 desatinných miest", "{0:" & "#,##0.00000;;\}"))
          _formatList.Add(New FormatovaciRetazec("0.000001 - 6 desatinných miest", "{0:" & "#,##0.000000;;\}"))
        End If
        Return _formatList
      End Get
    End Property

    Public Class FormatovaciRetazec
      Private _nazov As String
      Private _format As String

      Public ReadOnly Property Nazov() As String
        Get
          Return _nazov
        End Get
      End Property

      Public ReadOnly Property Format() As String
        Get
          Return _format
        End Get
      End Property

      Public Sub New(ByVal lNazov As String, ByVal lFormat As String)
        _nazov = lNazov
        _format = lFormat
      End Sub

      ''' <summary>
      ''' Returns the label, so a list control that displays these entries shows the label rather
      ''' than the type name.
      ''' </summary>
      Public Overrides Function ToString() As String
        Return _nazov
      End Function
    End Class

    ''' <summary>
    ''' Format pouzity na vsetky predajne ceny 
    ''' </summary>
    Public Shared ReadOnly Property FormatPredajnejCeny() As String
      Get
        Return _formatPredCeny.Format
      End Get
    End Property

    ''' <summary>
    ''' Format pouzity na vsetky nakupne ceny 
    ''' </summary>
    Public Shared ReadOnly Property FormatNakupnejCeny() As String
      Get
        Return _formatNakCeny.Format
      End Get
    End Property

    ''' <summary>
    ''' Format pouzity na vsetky mnozstva 
    ''' </summary>
    Public Shared ReadOnly Property FormatMnozstva() As String
      Get
        Return _formatMnozstva.Format
      End Get
    End Property

    ''' <summary>
    ''' Konštruktor - formaty cien sa nastavuju z nastaveni aplikacie.
    ''' </summary>
    ''' <param name="lAppData"></param>
    Public Sub New(ByVal lAppData As ObneDor.Fw.Data.AplikaciaData)

      ' Index 3 is the two-decimal entry, so quantities default to 0.01 precision.
      NastavHodnotuFormatu(_formatMnozstva, 3)


      ' lAppData must be an AplikaciaDataEcosun or the cast throws. The rounding setting is
      ' shifted by one to skip the unrounded entry at index 0: a setting of 2 gives index 3, two
      ' decimals, and a sum outside 0 to 6 falls back to index 0.
      NastavHodnotuFormatu(_formatPredCeny, CInt(CType(lAppData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZaokruhleniePredajnychCien) + 1)
      NastavHodnotuFormatu(_formatNakCeny, CInt(CType(lAppData, EcoSun.Data.AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZaokruhlenieNakupnychCien) + 1)
    End Sub

    ''' <summary>
    ''' Nastavuje format podla hodnot v comboboxe. Potrebuje kvoli tomu, že pokial sa do comba dosadi vstavaná funkcia není to BCombobox a preto na napodobnenie SelectiItemValuex nepusti FokusLeave a uloha sa nenastavi. 
    ''' </summary>
    ''' <param name="lComboBox"></param>
    ''' <remarks></remarks>
    Public Sub NastavFormatyPodlaKomba(ByVal lComboBox As ObneDor.Fw.Win.bComboBoxEdit)
      ' With no selection, SelectedIndex is -1, and the code falls back to index 0, the unrounded
      ' format.
      Dim temp As Integer = 0
      If lComboBox.SelectedIndex > -1 Then temp = lComboBox.SelectedIndex
      ' All three formats get the same entry, which replaces the settings-based choices for every
      ' reader of the shared properties.
      _formatMnozstva = FormatList(temp)
      _formatNakCeny = FormatList(temp)
      _formatPredCeny = FormatList(temp)
    End Sub

    ''' <summary>
    ''' Nastavi format hodnotam panelu.
    ''' </summary>
    ''' <param name="lPanel">Buď bXtraTabPage, uPanelEmpty alebo uPanelGrid</param>
    ''' <remarks></remarks>
    Public Sub NastavFormatHodnotamPanelu(ByVal lPanel As Object)
      Dim lPage As Fw.Win.bXtraTabPage
      Dim lEcoPanelEmpty As Fw.Win.uPanelEmpty
      Dim lEcoPanelGrid As Fw.Win.uPanelGrid
      ' A tab page is handled through its first child control; a page with no controls is left
      ' unchanged.
      If TypeOf lPanel Is Fw.Win.bXtraTabPage Then
        lPage = CType(lPanel, Fw.Win.bXtraTabPage)
        If lPage.Controls.Count > 0 Then
          If TypeOf lPage.Controls(0) Is Fw.Win.uPanelEmpty Then
            lEcoPanelEmpty = CType(lPage.Controls(0), Fw.Win.uPanelEmpty)
            lEcoPanelEmpty.SetValuesFormat(_formatMnozstva.Format, _formatPredCeny.Format, _formatNakCeny.Format)
          Else
            ' Anything that is not a uPanelEmpty is treated as a uPanelGrid; any other type makes
            ' CType throw InvalidCastException.
            lEcoPanelGrid = CType(lPage.Controls(0), Fw.Win.uPanelGrid)
            lEcoPanelGrid.SetValuesFormat(_formatMnozstva.Format, _formatPredCeny.Format, _formatNakCeny.Format)
          End If
        End If
      Else
        If TypeOf lPanel Is Fw.Win.uPanelEmpty Then
          lEcoPanelEmpty = CType(lPanel, Fw.Win.uPanelEmpty)
          lEcoPanelEmpty.SetValuesFormat(_formatMnozstva.Format, _formatPredCeny.Format, _formatNakCeny.Format)
        Else
          lEcoPanelGrid = CType(lPanel, Fw.Win.uPanelGrid)
          lEcoPanelGrid.SetValuesFormat(_formatMnozstva.Format, _formatPredCeny.Format, _formatNakCeny.Format)
        End If
      End If
    End Sub

    ''' <summary>
    ''' Written by instance code and read by the shared properties.
    ''' </summary>
    Private Shared _formatPredCeny As FormatovaciRetazec
    Private Shared _formatNakCeny As FormatovaciRetazec
    Private Shared _formatMnozstva As FormatovaciRetazec
    Private Sub NastavHodnotuFormatu(ByRef lFormatRetazec As FormatovaciRetazec, ByVal lIndex As Integer)
      ' Only indexes 0 to 6 are taken from the list; any other value selects the unrounded entry
      ' at index 0.
      If lIndex < 0 OrElse lIndex > 6 Then
        lFormatRetazec = FormatList(0)
      Else
        lFormatRetazec = FormatList(lIndex)
      End If
    End Sub

  End Class

End Namespace
