' A modal dialog for editing two values. The constructor seeds _User and _Heslo, Load copies them
' into two text editors, and OK writes the editor contents back before closing with
' DialogResult.OK. Callers should read User and Heslo after checking for an OK result.
Imports ObneDor.Fw.Base

Public Class EditDatoveProstredieRemote
#Region "Vlastnosti"
    Private _User As String
    Public ReadOnly Property User As String
        Get
            Return _User
        End Get
    End Property

    Private _Heslo As String
    Public ReadOnly Property Heslo As String
        Get
            Return _Heslo
        End Get
    End Property
#End Region

#Region "Konštruktory a Load"

    ''' <summary>
    ''' This constructor leaves User and Heslo as Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pUser As String, ByVal pHeslo As String)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        _User = pUser
        _Heslo = pHeslo
    End Sub

    Private Sub EditDatoveProstredieRemote_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The editors are filled only at run time, not in design mode.
        If Systemove.IsDesignMode Then Return

        BTextEditUser.EditValue = User
        BTextEditPasswd.EditValue = Heslo
    End Sub

#End Region

#Region "cmdOK, cmdZrusit"


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' An EditValue of Nothing is stored as String.Empty, so after OK neither property is
        ' Nothing.
        If BTextEditUser.EditValue IsNot Nothing Then
            _User = BTextEditUser.EditValue.ToString()
        Else
            _User = String.Empty
        End If
        If BTextEditPasswd.EditValue IsNot Nothing Then
            _Heslo = BTextEditPasswd.EditValue.ToString()
        Else
            _Heslo = String.Empty
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdZrusit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZrusit.Click
        ' This keeps _User and _Heslo as they were passed in, because only OK overwrites them.
        Me.Close()
    End Sub
#End Region

End Class
