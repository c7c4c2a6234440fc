' Lists the file names of one directory in a checked drop-down and keeps the selection as a
' semicolon-joined string in EditValue. Each time the popup is requested, ZobrazSubory rebuilds
' the items from Adresar, Filter and Pripona. It carries over the names that are currently
' checked, or on the first opening the DefaultneZakliknute list. When the popup closes the checked
' names are written back to EditValue, and the DajOznacene functions read that string back as
' text, as a list of names or as FileInfo objects under Adresar.
Imports System.Windows.Forms
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraEditors.Drawing
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Text
Imports DevExpress.XtraEditors.Controls
Imports System.IO

''' <summary>
''' CheckedComboBoxEdit na zobrazovanie názvov súborov 
''' </summary>
''' <remarks></remarks>
<System.Drawing.ToolboxBitmap(GetType(CheckedComboBoxEdit)), System.ComponentModel.ToolboxItemAttribute(True)>
Public Class bCheckedComboBoxEditSubory
    Inherits bCheckedComboBoxEdit

    Public Property Adresar As String
    Public Property Pripona As String
    Public Property Filter As String
    ''' <summary>
    ''' Pri prvom otvorení Comba sa zaznačia položky z tohto zoznamu
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DefaultneZakliknute As List(Of String)
    Private Property oznacene As List(Of String)
    Private Property otvorenePrvyKrat As Boolean = True


    Sub New()
        ' The semicolon matches the separator used by OnPopupClosed and DajOznaceneAsListOfString.
        Me.Properties.SeparatorChar = ";"c

        AddHandler Me.Properties.QueryPopUp, AddressOf ZobrazSubory

    End Sub

    ''' <summary>
    ''' Vytvorí zoznam položiek zo zadaného adresára a filtra
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub ZobrazSubory(sender As Object, e As System.ComponentModel.CancelEventArgs)
        If Me.DesignMode Then Exit Sub
        ' With no valid directory the existing items are left as they are.
        If Adresar.IsEmpty OrElse Not Directory.Exists(Adresar) Then
            Exit Sub
        End If

        ' Kontrola pre filter
        If Filter.IsEmpty Then Filter = "*"

        ' Empty parts fall back to wildcards, so Filter "rep" with an empty Pripona builds
        ' "rep.*", and both empty give "*.*". The defaults are written back to the properties and
        ' stay for later openings.
        If Pripona.IsEmpty Then Pripona = "*"

        Dim lFilterPripony As String = String.Format("{0}.{1}", Filter, Pripona)
        Dim lFiles() As String = Directory.GetFiles(Adresar, lFilterPripony)

        ' The checked names are captured before Clear so the rebuilt list can check them again.
        oznacene = CType(MyBase.Properties.Items.GetCheckedValues, Collections.Generic.List(Of Object)).Cast(Of String).ToList

        ' On the first opening DefaultneZakliknute, when set, replaces whatever was checked. The
        ' flag is cleared even when that list is Nothing.
        If otvorenePrvyKrat Then

            If DefaultneZakliknute IsNot Nothing Then
                oznacene = DefaultneZakliknute
            End If
            otvorenePrvyKrat = False

        End If

        ' BeginUpdate and EndUpdate batch the Clear and all the Add calls into a single refresh.
        Me.Properties.BeginUpdate()
        MyBase.Properties.Items.Clear()

        For Each strFile As String In lFiles
            Dim lNazov As String = Path.GetFileName(strFile)
            ' Items are keyed by bare file name, so a name checked earlier is checked again only
            ' if a file with that name is still in the directory.
            Dim item As New CheckedListBoxItem(lNazov,
                                          oznacene.Contains(lNazov))
            Me.Properties.Items.Add(item)

        Next
        Me.Properties.EndUpdate()
    End Sub

    Protected Overrides Sub OnPopupClosed(ByVal closeMode As PopupCloseMode)
        MyBase.OnPopupClosed(closeMode)

        ' Unchecked items drop out of the string, and with nothing checked EditValue becomes an
        ' empty string.
        Dim items As String =
            String.Join(";",
                        CType(MyBase.Properties.Items.GetCheckedValues, Collections.Generic.List(Of Object)).Cast(Of String))
        Me.EditValue = items
    End Sub
    ''' <summary>
    ''' Vráti string súborov
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DajOznacene() As String

        If EditValue Is Nothing OrElse EditValue.ToString.IsEmpty Then Return String.Empty

        Return Me.EditValue.ToString

    End Function

    ''' <summary>
    ''' Vráti zoznam stringov súborov
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DajOznaceneAsListOfString() As List(Of String)
        ' Empty or whitespace-only segments are dropped, so "a.txt;;b.txt" yields two names.
        Return DajOznacene.Split(";"c).Where(Function(f) f.Trim.IsNotEmpty).ToList

    End Function
    ''' <summary>
    ''' Vráti zoznam FileInfo súborov
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DajOznaceneAsListOfFileinfo() As List(Of FileInfo)
        ' Paths are combined with the current Adresar, so changing Adresar after selecting changes
        ' the returned locations.
        Return DajOznaceneAsListOfString().Select(Function(f) New FileInfo(Path.Combine(Adresar, f))).ToList
    End Function
End Class
