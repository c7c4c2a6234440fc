' Base for toolbar filter helpers bound to a grid panel and one bar edit item, with empty virtual
' hooks for filling, criteria, loading and saving. Construction fills the list before Init runs,
' and RestoreControls and SaveControls set the shared Subor path before calling Nacitaj or Uloz.
Imports DevExpress.XtraBars
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class ToolbarHelper

    Public WithEvents Panel As uPanelGrid
    Public WithEvents BarEditItemVyber As BarEditItem
    Public MamNacitane As Boolean = False
    Public CriteriaVyber As CriteriaOperator = Nothing
    Public UplatnitCriteria As Boolean = True
    Public Subor As String


    Public Sub New()

    End Sub

    Public Sub New(ByVal lPanel As uPanelGrid, ByVal lBarEditItemVyber As BarEditItem)
        Me.Panel = lPanel
        Me.BarEditItemVyber = lBarEditItemVyber

        ' NaplnZoznam runs before Init because the combo override of Init reads the filled list.
        NaplnZoznam()
        Init()

    End Sub
    Public Overridable Sub Reload()

    End Sub

    Public Overridable Sub Init()
        ' With no panel the helper is not registered, but the item is still enabled.
        Panel?.ToolbarVyberPrvky.Add(Me)
        BarEditItemVyber.Enabled = True
    End Sub
    Public Overridable Sub NaplnZoznam()

    End Sub


    Public Overridable Sub NastavCriteria(ByVal lToolbarComboItem As ToolbarComboItem)

    End Sub

    Public Overridable Sub NastavCriteria(ByVal check As Boolean)

    End Sub

    Public Overridable Sub NastavCriteria()

    End Sub

    Public Overridable Sub UplatniCriteria(ByVal kluc As Object)

    End Sub


    Public Overridable Sub RestoreControls(ByVal AkySubor As String)
        If Not String.IsNullOrEmpty(AkySubor) Then
            ' Each helper type gets its own file, because the GridControl_GridView part of the
            ' layout name is replaced by the runtime class name; loading is skipped when that file
            ' does not exist.
            Subor = AkySubor.Replace("GridControl_GridView", Me.GetType().Name)
            If My.Computer.FileSystem.FileExists(Subor) Then
                Nacitaj()
            End If
        End If
    End Sub

    Public Overridable Sub SaveControls(ByVal AkySubor As String)
        If Not String.IsNullOrEmpty(AkySubor) Then
            Subor = AkySubor.Replace("GridControl_GridView", Me.GetType().Name)
            ' Unlike RestoreControls, saving does not check whether the file exists first.
            Uloz()
        End If
    End Sub

    Public Overridable Sub Nacitaj()
    End Sub

    Public Overridable Sub Uloz()
    End Sub


End Class
