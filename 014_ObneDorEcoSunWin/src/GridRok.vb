' Shows a selectable grid of records of one persistent type, in one of three modes set by the
' constructor used: a standalone list read from a given unit of work, a 1:N detail collection of
' an edit object, or an M:N relation list through a linking type. Each constructor stores its
' inputs in fields and sets RezimFormu. The Load handler then reads those fields to initialise
' UPanelGridRok for the matching mode. Shown runs after Load and, when the first constructor asked
' for it, moves the panel's year selector once.
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base

Public Class GridRok

    Public ReadOnly CiselnikTyp As Type
    Private ReadOnly ZdrojUOW As UnitOfWorkSun
    Private ReadOnly Criteria As CriteriaOperator
    Private EditObject As Global.ObneDor.Fw.Data.XPObjectObneDor
    Private DetailMember As String
    ''' <summary>
    ''' Set only by the first constructor, and cleared on the first Shown so the year is pushed into
    ''' the selector just once.
    ''' </summary>
    Private MinRok As Boolean
    Private RelacnyObjektType As Type
    Private RelacnyObjektMember As String
    Private RelacnyObjektParent As String
    Public VypniNovy As Boolean = False

    ''' <summary>
    '''    Pouzitie pre .CiselnikTyp, Zdrojovy UOW, Application Win, Criteria 
    '''    a pomocny objekt, tabulo je samostatna, PacId je master
    ''' </summary>
    ''' <remarks>
    '''    Pouzitie pre CiselnikTyp, Zdrojovy UOW, Application Win, Criteria, 
    '''    pomocny objekt, lMinRok-ma nastavit v ROT.AppROK minimalny rok v Grid-e, tabulka je samostatna, PacId je master
    ''' </remarks>
    Public Sub New(lCiselnikTyp As Type, lZdrojUOW As UnitOfWorkSun, lAplikaciaWin As AplikaciaWin, _
                   Optional lCriteria As CriteriaOperator = Nothing, Optional lPomocnyObject As Object = Nothing, Optional lMinRok As Boolean = False)
        ' This call is required by the Windows Form Designer.

        InitializeComponent()
        NadradeneOkno = lCiselnikTyp.Name
        ' Load treats any mode other than 1:N and M:N as this standalone mode.
        RezimFormu = eFormRezim.VyberCisleniky
        ' Add any initialization after the InitializeComponent() call.

        AplikaciaWin = lAplikaciaWin
        AplikaciaData = lAplikaciaWin.AplikaciaData
        LayNew.oAplikaciaData = AplikaciaData
        CiselnikTyp = lCiselnikTyp
        ZdrojUOW = lZdrojUOW
        Criteria = lCriteria
        oPomocnyObjekt = lPomocnyObject

        ' Only this constructor prefixes the title; the other two use the bare table name or the
        ' given text.
        Text = "Výber z tabuľky " & AplikaciaData.NazovTabulky(ZdrojUOW, CiselnikTyp)

        MinRok = lMinRok
    End Sub

    ''' <summary>
    '''    Pouzitie pre .EditObject, DetailMember, Aplication Win, Text, Criteria a pomocneho objektu (std. konstruktor
    ''' </summary>
    Public Sub New(lCiselnikTyp As Type, lEditObject As Global.ObneDor.Fw.Data.XPObjectObneDor, lDetailMember As String, lAplikaciaWin As AplikaciaWin, _
                   Optional TextOkna As String = "", Optional lCriteria As CriteriaOperator = Nothing, Optional lPomocnyObject As Object = Nothing)
        InitializeComponent()
        NadradeneOkno = lCiselnikTyp.Name
        RezimFormu = eFormRezim.VyberCisleniky_1N
        EditObject = lEditObject
        DetailMember = lDetailMember
        AplikaciaWin = lAplikaciaWin
        AplikaciaData = lAplikaciaWin.AplikaciaData
        LayNew.oAplikaciaData = AplikaciaData
        Criteria = lCriteria

        CiselnikTyp = lCiselnikTyp
        ' The edited object's session becomes the source unit of work, so the grid works in the
        ' same session as that object.
        ZdrojUOW = EditObject.Session
        oPomocnyObjekt = lPomocnyObject

        ' An empty or omitted title falls back to the table name resolved for the type.
        If String.IsNullOrEmpty(TextOkna) Then
            Text = AplikaciaData.NazovTabulky(ZdrojUOW, CiselnikTyp)
        Else
            Text = TextOkna
        End If
    End Sub


    ''' <summary>
    '''    Pouzitie pre .EditObject, DetailMember, RelacnyCiselnikTyp, Aplication Win, Text, Criteria a pomocneho objektu (std. konstruktor
    ''' </summary>
    Public Sub New(lEditObject As Global.ObneDor.Fw.Data.XPObjectObneDor, lRelacnyCiselnikTyp As Type, lRelacnyZoznam As String, _
                   lRelacnyObjektType As Type, lRelacnyObjektMember As String, lRelacnyObjektParent As String, _
                   lAplikaciaWin As AplikaciaWin, _
                   Optional TextOkna As String = "", Optional lCriteria As CriteriaOperator = Nothing, _
                   Optional lPomocnyObject As Object = Nothing)
        InitializeComponent()
        NadradeneOkno = lRelacnyCiselnikTyp.Name
        RezimFormu = eFormRezim.VyberCisleniky_MN
        EditObject = lEditObject
        DetailMember = lRelacnyZoznam
        AplikaciaWin = lAplikaciaWin
        AplikaciaData = lAplikaciaWin.AplikaciaData
        LayNew.oAplikaciaData = AplikaciaData
        Criteria = lCriteria

        ' The grid shows the relation's catalogue type, while the three RelacnyObjekt fields
        ' describe the linking object later passed to InitAsRelaciaMN in Load.
        CiselnikTyp = lRelacnyCiselnikTyp
        RelacnyObjektType = lRelacnyObjektType
        RelacnyObjektMember = lRelacnyObjektMember
        RelacnyObjektParent = lRelacnyObjektParent
        ZdrojUOW = EditObject.Session
        oPomocnyObjekt = lPomocnyObject

        If String.IsNullOrEmpty(TextOkna) Then
            Text = AplikaciaData.NazovTabulky(ZdrojUOW, CiselnikTyp)
        Else
            Text = TextOkna
        End If
    End Sub

    Private Sub Form_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Escape closes the form only in the 1:N and M:N modes; the standalone mode ignores it
        ' here.
        If RezimFormu = eFormRezim.VyberCisleniky_1N Or RezimFormu = eFormRezim.VyberCisleniky_MN Then
            If e.KeyCode = Keys.Escape Then
                Close()
            End If
        End If
    End Sub

    Private Sub frmVyberZGridu_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim tEditFormType As Type

        ' The edit form type is read from a field named EditForm on the persistent class, found
        ' through the unit of work's dictionary. GetValue(Nothing) reads it as a shared field.
        Dim EditFormField As Reflection.FieldInfo = ZdrojUOW.Dictionary.GetClassInfo(CiselnikTyp).ClassType.GetField("EditForm")
        ' A missing field, or one holding Nothing, falls back to frmEditCiselnik.
        If EditFormField IsNot Nothing Then
            tEditFormType = EditFormField.GetValue(Nothing)
            If tEditFormType Is Nothing Then
                tEditFormType = GetType(frmEditCiselnik)
            End If
        Else
            tEditFormType = GetType(frmEditCiselnik)
        End If

        If RezimFormu = eFormRezim.VyberCisleniky_1N Then
            ' Neither relation mode passes Criteria or tEditFormType to the panel.
            UPanelGridRok.InitAsRelacia1N(EditObject, DetailMember, Nothing, AplikaciaWin, False, Nothing)
        ElseIf RezimFormu = eFormRezim.VyberCisleniky_MN Then
            UPanelGridRok.InitAsRelaciaMN(EditObject, DetailMember, Nothing, RelacnyObjektType, RelacnyObjektMember, RelacnyObjektParent, AplikaciaWin, False, Nothing, False)
        Else
            'classický standard
            If PouzitLookUpDatasource() Then
                ' When PouzitLookUpDatasource returns true, the grid is bound to LookUpDatasource,
                ' and Criteria is not applied on this path.
                UPanelGridRok.InitAsParent(LookUpDatasource, tEditFormType, AplikaciaWin, False, False, oPomocnyObjekt)
                NastavChildEditRezimPreLookupDatasource(UPanelGridRok)
            Else
                ' Otherwise a server-mode collection of CiselnikTyp, filtered by Criteria, is
                ' built on the source unit of work. The same criteria are also given to the panel
                ' as FixCriteria before InitAsParent.
                Dim tDS As New XPServerCollectionSourceSun(ZdrojUOW, CiselnikTyp, Criteria, False)
                UPanelGridRok.FixCriteria = Criteria
                UPanelGridRok.InitAsParent(tDS, tEditFormType, AplikaciaWin, oPomocnyObjekt)
                ' For tDokladFS records, creating new rows is switched off in the panel.
                If UPanelGridRok.ObjectType Is GetType(tDokladFS) Then
                    UPanelGridRok.VypniNovy()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    '''  Nastavi rok vo vybere roka
    ''' </summary>
    ''' <param name="lRok">Rok</param>
    ''' <remarks></remarks>
    Public Sub Nastav_Rok(ByVal lRok As String)
        ' The year text is looked up in the panel's year helper, and the resulting key/value pair
        ' becomes the toolbar editor's value.
        UPanelGridRok.BarEditItemVyberRok.EditValue = CType(UPanelGridRok.HlprVyberRoka.GetDictionaryItem(lRok), KeyValuePair(Of Object, ToolbarComboItem))
    End Sub

    Private Sub GridRok_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Shown fires after Load, so the panel and its year selector already exist here.
        If MinRok Then
            MinRok = False
            ' For a calendar application year, the integer year is sent as text. Otherwise the
            ' year text of ROT.AppRok is sent as it stands.
            If ZdrojUOW.AplikaciaData.ROT.AppRok.JeKalendarny Then
                Nastav_Rok(ZdrojUOW.AplikaciaData.RokAkoInt().ToString())
            Else
                Nastav_Rok(ZdrojUOW.AplikaciaData.ROT.AppRok.Rok)
            End If
        End If
    End Sub
End Class
