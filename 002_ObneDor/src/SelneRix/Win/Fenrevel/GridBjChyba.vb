' Form that, on load, fills its grid panel with tBjChyba records from a server-mode collection
' source and passes EditBjChyba to the panel as the edit type.
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data


Namespace SelneRix.Win.Fenrevel
Public Class GridBjChyba
    Inherits bXtraForm

    Public Overrides Property ModulLock As eAplikaciaTyp = eAplikaciaTyp.Finance

    Public Sub New(ByVal pAplikaciaWin As AplikaciaWin)
        MyBase.New(pAplikaciaWin)
        InitializeComponent()
    End Sub

    Private Sub GridBjChyba_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Each load creates a new unit of work from the form's application data, and the source
        ' queries through it.
        Dim Uow As New UnitOfWorkSelneRix(Me.AplikaciaData)
        Dim XPSource As New XPServerCollectionSourceSun(Uow, GetType(tBjChyba))

        UPanelGridChyba.InitAsParent(XPSource, GetType(EditBjChyba), Me.AplikaciaWin, False, False)

    End Sub

End Class
End Namespace
