' Pairs a check box with a calculator editor. The check box tooltip tells whether the value was
' calculated or entered by hand. Both constructors configure the control only outside design mode.
' SetUpProperties must run before the precision is set, because it assigns Editor, which the
' precision line casts to bCalcEdit. SetUpPropertiesExt then removes the editor's buttons and
' enables trailing decimal zeros.
Imports DevExpress.XtraEditors

<Global.System.ComponentModel.ToolboxItemAttribute(True)> _
Public Class ucCheckEditCalcEdit
    Inherits bCheckPlusEditor

    ''' <summary>
    ''' Renames the inner controls with suffixes: for example, "Cena" gives "CenaChecker" and
    ''' "CenaEditor". If Checker is not assigned yet, only the stored name changes.
    ''' </summary>
    Public Shadows Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            If Not IsNothing(Checker) Then
                Checker.Name = value & "Checker"
                Editor.Name = value & "Editor"
            End If
            _Name = value
        End Set
    End Property
    Dim _Name As String

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.

        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            SetUpProperties()
            ' The parameterless constructor defaults to two decimal places.
            CType(Editor, bCalcEdit).Properties.Precision = 2
            SetUpPropertiesExt()
        End If
    End Sub

    Public Sub New(ByVal PocetDesMiest As Integer)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        If Not ObneDor.Fw.Base.Systemove.IsDesignMode Then
            SetUpProperties()
            CType(Editor, bCalcEdit).Properties.Precision = PocetDesMiest
            SetUpPropertiesExt()
        End If
    End Sub

    Private Sub SetUpProperties()
        ' Height is held between 20 and 22 pixels, and a zero width places no limit on width.
        Me.MaximumSize = New System.Drawing.Size(0, 22)
        Me.MinimumSize = New System.Drawing.Size(0, 20)

        Checker = bChkEdit
        Editor = bCalcEdit
    End Sub

    Private Sub SetUpPropertiesExt()
        Dim xx As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        xx = CType(CType(Editor, bCalcEdit).Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit)
        xx.Buttons.Clear()

        CType(Editor, bCalcEdit).ZobrazovatNulyZaDesCiarkou = True
        Checker.ToolTip = My.Resources.Resources.Hodnota_bola_vypočítaná
    End Sub

    ''' <summary>
    ''' A disabled editor is taken to hold a calculated value and is greyed out. An enabled one is
    ''' treated as manual entry, and the tooltip changes to match.
    ''' </summary>
    Private Sub bCalcEdit_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles bCalcEdit.EnabledChanged
        If Not DirectCast(sender, bCalcEdit).Enabled Then
            DirectCast(sender, bCalcEdit).BackColor = Color.WhiteSmoke
            DirectCast(sender, bCalcEdit).ForeColor = Color.Black
            Checker.ToolTip = My.Resources.Resources.Hodnota_bola_vypočítaná
        Else
            DirectCast(sender, bCalcEdit).BackColor = Color.White
            Checker.ToolTip = My.Resources.Resources.Hodnota_bola_manuálne_zadaná
        End If
    End Sub


End Class
