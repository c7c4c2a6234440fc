' Holds part of a print form that keeps a tree of report nodes, together with a small settings
' class for print options. Each tree node's Tag carries a TlacakTreeItem, and
' GetAktualnyIndexZostavy reads the Index back from the focused node. If nothing usable is
' focused, it falls back to the indexes remembered during the run. The print-date editor writes
' its value both to the user's settings and to objtParametreReport, so the two stay in step.
Imports ObneDor.EcoSun.Win
Imports DevExpress.Data.Helpers
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonPanel
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports Google.Apis.Calendar.v3.Data
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraReports.UI
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data

Namespace Global.ObneDor.EcoSun.Win
Partial Public Class TlacakForm
    Inherits bXtraFormSelneRix



    ''' <summary>
    ''' This value type is stored in a tree node's Tag, and reading it back unboxes a copy, so
    ''' changing that copy does not change the node.
    ''' </summary>
    <DebuggerDisplay("{NodeNazov}")>
    Public Structure TlacakTreeItem

        Public NodeNazov As String

        Public OknoNadpis As String

        Public Index As Integer

        Public ParentIndex As Integer

        Public RodicIndex As Integer

        Public Editor As Type

        Public JeRodic As Boolean

        Public GridEditor As Type

        Public GridoveParametre As AkoZapnutGridove

        Public PovolenyGridPanel As Type

        Public OidZoznamRepX As String

        Public popis As String
        Public ParamTlace As Boolean
        Public ImageIndex As Integer

        Public TypParametrov As Type

        Public Defaultny As eOblubeneStav

        Public TypStav As eTypStav

        Public NazovRepxVlastne As String

        Public TypRepx As ObneDor.Fw.Data.eTypDefSub

        Public GridID As String


    End Structure



    ''' <summary>
    ''' Vráti aktuálny index zostavy
    ''' </summary>
    ''' <returns></returns>
    Public Function GetAktualnyIndexZostavy() As Integer?
        ' The Try also covers a Tag holding some other type: the cast then throws, and control
        ' drops to the fallback below instead of failing.
        Try
            Dim tree As TreeList = oNodeHelper?.TreeList
            Dim node = tree?.FocusedNode

            If node IsNot Nothing AndAlso node.Tag IsNot Nothing Then
                Dim item As TlacakTreeItem = node.Tag
                Return item.Index
            End If

        Catch
            ' ignore
        End Try

        ' Only positive values count as remembered, and the grid index wins over the shared one:
        ' grid 0 and shared 3 gives 3, and both 0 gives Nothing.
        If PoslednePouzitePocasBehuGridove > 0 Then
            Return PoslednePouzitePocasBehuGridove
        ElseIf PoslednePouzitePocasBehuSpolocne > 0 Then
            Return PoslednePouzitePocasBehuSpolocne
        Else
            Return Nothing
        End If
    End Function





    Private Sub BDateEditDatumTlace_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDatumTlace.EditValueChanged
        ' With no unit of work the change is ignored, so neither the settings nor the report
        ' parameters are updated.
        If VlastnyUow Is Nothing Then Exit Sub

        If BDateEditDatumTlace.EditValue Is Nothing Then
            ' Ak ho užívateľ vymazal, nastaviť aktuálny dátum aj čas
            VlastnyUow.AplikaciaDataSelneRix.Nastavenia.Uzivatel.DatumNaTlacovke = Date.Now
            objtParametreReport.DatumTlace = Date.Now
        Else
            ' Any time part the editor holds is dropped and the current clock time is used, so at
            ' 14:05:30 the chosen day becomes that day at 14:05:30.
            Dim vybranyDatum As Date = CDate(BDateEditDatumTlace.EditValue).Date ' len dátum
            Dim aktualnyCas As TimeSpan = Date.Now.TimeOfDay ' aktuálny čas (hodiny, min, sec)

            ' Spojenie dátumu s časom
            Dim dt As Date = vybranyDatum.Add(aktualnyCas)

            ' Uložiť do používateľových nastavení
            VlastnyUow.AplikaciaDataSelneRix.Nastavenia.Uzivatel.DatumNaTlacovke = dt
            objtParametreReport.DatumTlace = dt
        End If
    End Sub
End Class

''' <summary>
''' These are plain print-option settings with defaults of False and 0, kept through the Nastavenia
''' base class.
''' </summary>
Public Class OdkladaciObjektPreTlacak
    Inherits ObneDor.Fw.Base.Nastavenia


    Private _SendEmail As Boolean = False

    Public Property SendEmail() As Boolean

        Get
            Return _SendEmail

        End Get
        Set(ByVal Value As Boolean)

            _SendEmail = Value

        End Set
    End Property

    Private _TypExportTo As Integer = 0

    Public Property TypExportTo() As Integer

        Get
            Return _TypExportTo

        End Get
        Set(ByVal Value As Integer)

            _TypExportTo = Value

        End Set
    End Property

    Private _TypDesigneru As Integer = 0

    Public Property TypDesigneru() As Integer

        Get
            Return _TypDesigneru

        End Get
        Set(ByVal Value As Integer)

            _TypDesigneru = Value

        End Set
    End Property


    Private _Nastavenia As Integer = 0

    Public Property Nastavenia() As Integer

        Get
            Return _Nastavenia

        End Get
        Set(ByVal Value As Integer)

            _Nastavenia = Value

        End Set
    End Property


End Class

End Namespace
