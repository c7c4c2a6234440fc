' Hosts a browser control that navigates whenever it is given a URL, either through the
' constructor or through the Url property; the button closes the form.
Imports DevExpress.XtraScheduler

Public Class frmWebBrowser

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lUrl As String)
        InitializeComponent()
        BWebBrowser2.Navigate(New Uri(lUrl))
    End Sub

    Public Property Url() As String
        Get
            Return _url
        End Get
        Set(ByVal value As String)
            _url = value
            ' New Uri throws for a relative or malformed string, so the value must be an absolute
            ' URL.
            BWebBrowser2.Navigate(New Uri(_url))
        End Set
    End Property
    Private _url As String

    Private Sub BSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton1.Click
        Me.Close()
    End Sub
End Class
