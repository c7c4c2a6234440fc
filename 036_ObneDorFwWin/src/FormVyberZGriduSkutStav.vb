' Dialog form whose constructor stores the option flags in read-only fields, builds the designer
' controls, and then fills in the caption, the OK button text and the parent form's icon.
Imports ObneDor.Fw.Data

Public Class FormVyberZGriduSkutStav

    Private ReadOnly pouziAjVvolbu As Boolean
    Private ReadOnly pouziIbaAktualne As Boolean
    Private ReadOnly pouziAjVolbuVsetky As Boolean
    Private ReadOnly OdDo As Boolean
    Public lOd As Long
    Public lDo As Long
    Private ReadOnly defaultVolba As eTypVyberu

    Public Sub New(lAplikaciaWin As AplikaciaWin, pParentForm As Form,
                   pNadpisOkna As String, pTextTlacitka As String,
                   Optional ByVal pouziAjVvolbu As Boolean = False,
                   Optional ByVal pouziIbaAktualne As Boolean = False,
                   Optional ByVal pouziAjVolbuVsetky As Boolean = False,
                   Optional ByVal OdDo As Boolean = False,
                   Optional defaultVolba As eTypVyberu = eTypVyberu.Oznacene)

        ' The base constructor runs first and receives the application object.
        MyBase.New(lAplikaciaWin)

        ' Me. separates each field from the parameter of the same name; without it the parameter
        ' would be assigned to itself and the field would keep its default value.
        Me.pouziAjVvolbu = pouziAjVvolbu
        Me.pouziIbaAktualne = pouziIbaAktualne
        Me.pouziAjVolbuVsetky = pouziAjVolbuVsetky
        Me.OdDo = OdDo
        Me.defaultVolba = defaultVolba

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitValues()

        btnOK.Text = pTextTlacitka

        ' pParentForm must not be Nothing, because its Icon is read here.
        Me.Icon = pParentForm.Icon
        Me.Text = pNadpisOkna

        ' The selection-type editor starts on Oznacene.
        Me.BLookUpEditTypVyberu.EditValue = eTypVyberu.Oznacene

    End Sub

    Private Sub InitValues()

    End Sub

    Private Sub BLookUpEditTypVyberu_EditValueChanged(sender As Object, e As EventArgs)

        Me.ContentVisible()

    End Sub

    Private Sub ContentVisible()

    End Sub

    Private Sub FormVyberZGridu_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

    End Sub

End Class
