' Fills the About dialog's labels from the assembly info and version helpers when the form loads;
' the close button closes it, and clicking the picture calls Systemove.ReleaseMemory.
Option Strict On
Option Explicit On

Imports ObneDor.Fw.Base

Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Tento formular vyuziva hodnoty zadane vo vlastnostiach projektu

        With My.Application.Info
            lblAplikacia.Text = .ProductName
            ' The version label joins the project version with a date/time read from the running
            ' executable's path, as "version  (date)" with two spaces between them.
            lblVerzia.Text = String.Format("{0}  ({1})", ObneDor.Fw.Data.AplikaciaData.Verzia.Projekt(), Subory.ProgramVerziaDatumCas(System.Windows.Forms.Application.ExecutablePath))
            lblFirma.Text = .CompanyName
            lblCopyright.Text = .Copyright
        End With
    End Sub

    Private Sub cmdZatvorit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZatvorit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' The form stays open after this click.
    ''' </summary>
    Private Sub BPictureEdit1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BPictureEdit1.Click
        '19.7.2010 - uvolnovanie pamate
        Systemove.ReleaseMemory()
    End Sub
End Class
