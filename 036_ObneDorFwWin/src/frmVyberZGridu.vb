' Shows a grid of persistent objects of a given type and lets the user pick from it, in one of
' three modes chosen by the constructor: plain selection, a 1:N list held in a parent object, or
' an M:N list kept through link objects. Each constructor records its mode in RezimFormu along
' with the data it needs, and the Load handler uses that mode to pick how UPanelGridVyber is
' initialised. When SpolocneAppData.Avecan is set, Load also shows a running total of the selected
' rows. That handler is attached in Sumar and detached again on Closing.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.Reflection
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports System.Windows.Forms
Imports ObneDor.Fw.Data
Imports DevExpress.Utils

''' <summary>
''' Formulár pre výber z číselníka
''' </summary>
''' <remarks></remarks>
Public Class frmVyberZGridu
    ''' <summary>
    ''' The grid's object type. In M:N mode it holds the related type being chosen, not the parent's
    ''' type.
    ''' </summary>
    Public ReadOnly CiselnikTyp As Type
    Private ReadOnly ZdrojUOW As UnitOfWorkSun
    Private ReadOnly Criteria As CriteriaOperator

    Private EditObject As XPObjectObneDor
    Private DetailMember As String
    Private RelacnyObjektType As Type
    Private RelacnyObjektMember As String
    Private RelacnyObjektParent As String


    Dim sum As Double = 0

#Region "    --- Funkcie pre beh formulara  ---"
    ''' <summary>
    ''' Váder pre číselník
    ''' </summary>
    ''' <param name="lCiselnikTyp">Typ objektu nad ktorým bude grid</param>
    ''' <param name="lZdrojUOW">UnitOfWork</param>
    ''' <param name="lAplikaciaWin">Aplikačná trieda</param>
    ''' <param name="lCriteria">Kritérium pre objekty zobrazené v gride</param>
    ''' <param name="lPomocnyObject">Môže byť nastavený ako current pre grid</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal lCiselnikTyp As Type, ByVal lZdrojUOW As UnitOfWorkSun, ByVal lAplikaciaWin As AplikaciaWin, _
                   Optional ByVal lCriteria As CriteriaOperator = Nothing, Optional ByVal lPomocnyObject As Object = Nothing, _
                   Optional ByVal lAvecanHDL As Decimal = 0)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' The window is keyed by the type's name. The M:N constructor uses the related type's name
        ' here instead.
        NadradeneOkno = lCiselnikTyp.Name
        RezimFormu = eFormRezim.Vyber

        Me.AplikaciaWin = lAplikaciaWin
        Me.AplikaciaData = lAplikaciaWin.AplikaciaData
        LayNew.oAplikaciaData = Me.AplikaciaData

        CiselnikTyp = lCiselnikTyp
        ZdrojUOW = lZdrojUOW
        Criteria = lCriteria
        oPomocnyObjekt = lPomocnyObject
        ' Only this constructor puts the resource prefix before the singular table name. The
        ' relation constructors use either the caller's text or the bare table name.
        Me.Text = (My.Resources.Výber_z_číselníka + Me.AplikaciaData.NazovTabulky(ZdrojUOW, CiselnikTyp, eTypSlova.Jednotne))
        ' Only this constructor sets a limit. The other two leave AvecanHDL at 0, which turns off
        ' the warning in RefreshSummaryAvecan.
        AvecanHDL = lAvecanHDL
    End Sub

    ''' <summary>
    ''' Konštruktor pre vzťahy 1-n
    ''' </summary>
    ''' <param name="lCiselnikTyp">Typ objektu zoznamu</param>
    ''' <param name="lEditObject">Objekt ktorý je parentom pre vyberaný zoznam</param>
    ''' <param name="lDetailMember">Názov member-a z kontextu parenta, ktorý obsahuje zoznam objektov pre výber z Gridu</param>
    ''' <param name="lAplikaciaWin">Aplikačná trieda</param>
    ''' <param name="TextOkna">Text okna</param>
    ''' <param name="lCriteria">Kritérium pre objekty zobrazené v gride</param>
    ''' <param name="lPomocnyObject">Môže byť nastavený ako current pre grid</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal lCiselnikTyp As Type, ByVal lEditObject As XPObjectObneDor, ByVal lDetailMember As String, ByVal lAplikaciaWin As AplikaciaWin, _
                   Optional ByVal TextOkna As String = "", Optional ByVal lCriteria As CriteriaOperator = Nothing, Optional ByVal lPomocnyObject As Object = Nothing)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        NadradeneOkno = lCiselnikTyp.Name
        RezimFormu = eFormRezim.Relacia1_N

        EditObject = lEditObject
        DetailMember = lDetailMember

        Me.AplikaciaWin = lAplikaciaWin
        Me.AplikaciaData = lAplikaciaWin.AplikaciaData
        LayNew.oAplikaciaData = Me.AplikaciaData

        Criteria = lCriteria
        CiselnikTyp = lCiselnikTyp
        ' The grid works in the parent object's own session, so the items it lists belong to the
        ' same unit of work as the parent.
        ZdrojUOW = EditObject.Session
        oPomocnyObjekt = lPomocnyObject

        If String.IsNullOrEmpty(TextOkna) Then
            Me.Text = Me.AplikaciaData.NazovTabulky(ZdrojUOW, CiselnikTyp, eTypSlova.Jednotne)
        Else
            Me.Text = TextOkna
        End If
    End Sub


    ''' <summary>
    ''' Konštruktor pre vzťahy vyberRozsah
    ''' </summary>
    ''' <param name="lEditObject">Objekt ktorý je parentom pre vyberaný zoznam</param>
    ''' <param name="lRelacnyZoznam">Názov property, ktorá typu IList obsahuje zoznam výberov</param>
    ''' <param name="lRelacnyCiselnikTyp">Typ objektu podľa ktorého sa robí výber</param>
    ''' <param name="lRelacnyObjektType">Typ objektu vzt?hu (L)INK</param>
    ''' <param name="lRelacnyObjektMember">Fieldname -> ID_LevyClen/ID_PravyClen</param>
    ''' <param name="lRelacnyObjektParent">Fieldname -> LevyClen/PravyClen</param>
    ''' <param name="lAplikaciaWin">Aplikačná trieda</param>
    ''' <param name="TextOkna">Text okna</param>
    ''' <param name="lCriteria">Kritérium pre objekty zobrazené v gride</param>
    ''' <param name="lPomocnyObject">Môže byť nastavený ako current pre grid</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal lEditObject As XPObjectObneDor, ByVal lRelacnyCiselnikTyp As Type, ByVal lRelacnyZoznam As String, ByVal lRelacnyObjektType As Type, ByVal lRelacnyObjektMember As String, ByVal lRelacnyObjektParent As String, ByVal lAplikaciaWin As AplikaciaWin, _
                  Optional ByVal TextOkna As String = "", Optional ByVal lCriteria As CriteriaOperator = Nothing, Optional ByVal lPomocnyObject As Object = Nothing)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        NadradeneOkno = lRelacnyCiselnikTyp.Name
        RezimFormu = eFormRezim.RelaciaM_N

        EditObject = lEditObject
        DetailMember = lRelacnyZoznam

        Me.AplikaciaWin = lAplikaciaWin
        Me.AplikaciaData = lAplikaciaWin.AplikaciaData
        LayNew.oAplikaciaData = Me.AplikaciaData

        Criteria = lCriteria
        CiselnikTyp = lRelacnyCiselnikTyp

        RelacnyObjektType = lRelacnyObjektType
        RelacnyObjektMember = lRelacnyObjektMember
        RelacnyObjektParent = lRelacnyObjektParent

        ' As in the 1:N constructor, the session comes from the parent, so the link objects and
        ' the parent share one unit of work.
        ZdrojUOW = EditObject.Session
        oPomocnyObjekt = lPomocnyObject

        If String.IsNullOrEmpty(TextOkna) Then
            Me.Text = Me.AplikaciaData.NazovTabulky(ZdrojUOW, CiselnikTyp, eTypSlova.Jednotne)
        Else
            Me.Text = TextOkna
        End If

    End Sub

    Private Sub Form_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Escape closes the form only in the two relation modes. In plain selection mode this
        ' handler ignores the key.
        If RezimFormu = eFormRezim.Relacia1_N Or RezimFormu = eFormRezim.RelaciaM_N Then
            If e.KeyCode = Keys.Escape Then
                Close()
            End If
        End If
    End Sub

    Private Sub frmVyberZGridu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Looks for a field named EditForm on the grid type by reflection. GetValue(Nothing) on
        ' the next line reads it with no instance, so it is expected to be Shared and hold a form
        ' Type.
        Dim EditForm As FieldInfo = ZdrojUOW.Dictionary.GetClassInfo(CiselnikTyp).ClassType.GetField("EditForm")
        Dim EditFormTyp As Type
        If Not EditForm Is Nothing Then
            EditFormTyp = EditForm.GetValue(Nothing)
            If EditFormTyp Is Nothing Then
                ' Whether the field is missing or set to Nothing, frmEditCiselnik becomes the edit
                ' form. EditFormTyp is passed on only in plain selection mode.
                EditFormTyp = GetType(frmEditCiselnik)
            End If
        Else
            EditFormTyp = GetType(frmEditCiselnik)
        End If

        If AplikaciaData.SpolocneAppData.JeRocna(ZdrojUOW.GetClassInfo(CiselnikTyp)) Then
            ' For year-based types the year is shown in the panel, but its bar item is disabled,
            ' so the user cannot change it here.
            Me.UPanelGridVyber.RokVisible = True
            Me.UPanelGridVyber.NedavatMesiacDoTextu = True
            Me.UPanelGridVyber.BarEditItemRok.Enabled = False
        End If

        If RezimFormu = eFormRezim.Relacia1_N Then
            Me.UPanelGridVyber.InitAsRelacia1N(EditObject, DetailMember, Nothing, Me.AplikaciaWin)
        ElseIf RezimFormu = eFormRezim.RelaciaM_N Then
            Me.UPanelGridVyber.InitAsRelaciaMN(EditObject, DetailMember, Nothing, RelacnyObjektType, RelacnyObjektMember, RelacnyObjektParent, Me.AplikaciaWin)
        Else
            ' PouzitLookUpDatasource and LookUpDatasource are not defined in this class. When that
            ' path is taken, Criteria is not applied here.
            If PouzitLookUpDatasource() Then
                Me.UPanelGridVyber.InitAsParent(LookUpDatasource, EditFormTyp, Me.AplikaciaWin, False, False, oPomocnyObjekt)
                NastavChildEditRezimPreLookupDatasource(UPanelGridVyber)
            Else
                ' A server-mode source over the same session and type, filtered by Criteria.
                Dim CollectionSourceSun As New XPServerCollectionSourceSun(ZdrojUOW, CiselnikTyp, Criteria, False)
                Me.UPanelGridVyber.InitAsParent(CollectionSourceSun, EditFormTyp, Me.AplikaciaWin, oPomocnyObjekt)
            End If
        End If

        If AplikaciaData.SpolocneAppData.Avecan Then

            BLayoutControlItemSumar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            EmptySpaceItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            ' Sumar must run after the panel has been initialised above, because it attaches to
            ' that panel's GridView.
            Sumar()

        Else

            BLayoutControlItemSumar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            EmptySpaceItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        End If

    End Sub

    Public Sub Sumar()
        ' Turns off the grid's own footer. The total is shown in BTextEditSumarAvecan instead.
        Me.UPanelGridVyber.GridView.OptionsView.ShowFooter = False
        AddHandler Me.UPanelGridVyber.GridView.SelectionChanged, AddressOf RefreshSummaryAvecan
    End Sub

    Dim AvecanHDL As Decimal
    Protected Sub RefreshSummaryAvecan(sender As Object, e As DevExpress.Data.SelectionChangedEventArgs)
        Dim suma As Decimal
        suma = 0

        ' Recomputes the whole sum from scratch on every selection change rather than adjusting it
        ' by the changed row.
        Dim SelectedRows() As Integer = Me.UPanelGridVyber.GridView.GetSelectedRows

        For Each idRiadku As Integer In SelectedRows
            ' Reads the SpoluDPH cell as text and converts it with CDec, so the text must parse as
            ' a number in the current culture.
            Dim sCena As String = Me.UPanelGridVyber.GridView.GetRowCellValue(idRiadku, "SpoluDPH")?.ToString()

            suma += CDec(sCena)
        Next

        BTextEditSumarAvecan.Text = suma.ToString

        ' Example: with AvecanHDL = 150 and selected rows of 120.50 and 80, suma becomes 200.50.
        ' That is over the limit, so Vystraha gets "Hodnota položiek presahuje 150€." (n0 drops
        ' the decimals). The check runs again on each later change while the sum stays above the
        ' limit.
        If AvecanHDL <> 0 AndAlso suma > AvecanHDL Then
            Vystraha(String.Format("Hodnota položiek presahuje {0}€.", AvecanHDL.ToString("n0")))
        End If
    End Sub

    Private Sub frmVyberZGridu_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If AplikaciaData.SpolocneAppData.Avecan Then
            ' Uses the same Avecan condition as Load, so the handler is removed only when Load
            ' attached it.
            RemoveHandler Me.UPanelGridVyber.GridView.SelectionChanged, AddressOf RefreshSummaryAvecan
        End If
    End Sub

    Private Sub frmVyberZGridu_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' The form starts with no rows selected, whatever the panel selected while it was being
        ' initialised.
        Me.UPanelGridVyber.GridView.ClearSelection()
    End Sub

    Private Sub UPanelGridVyber_GridRowCountChanged() Handles UPanelGridVyber.GridRowCountChanged
        ' Any selection is dropped whenever the number of grid rows changes.
        Me.UPanelGridVyber.GridView.ClearSelection()
    End Sub

#End Region

End Class
