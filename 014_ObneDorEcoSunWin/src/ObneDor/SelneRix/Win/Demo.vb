' Shows a demo or licence notice form for the running application and picks which variant of it to
' show. The constructor reads the licence data and calls RozzhodniDemo, which returns a DemoBase
' subtype. The Web and Mailto values of that subtype are what the two link buttons open. The other
' handlers close the form, and one of them first sets Retry as the dialog result.
Imports ObneDor.EcoSun.Win
Imports DevExpress.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Namespace Global.ObneDor.SelneRix.Win
Public Class Demo
    Inherits bXtraForm

    Private AkeDemo As eAplikaciaTyp
    ''' <summary>
    ''' Set once in the constructor and never changed afterwards.
    ''' </summary>
    Private AktualneDemo As DemoBase 'Predok

    Private oAplikaciaDataSelneRix As AplikaciaDataSelnerix
    Private Sub Demo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub BSimpleButtonZatvorit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZatvorit.Click
        Me.Close()
    End Sub

    Private Sub BSimpleButtonWeb_Click(sender As Object, e As EventArgs) Handles BSimpleButtonWeb.Click
        Dim p As New Process()
        ' The shell opens the target with its default handler, so a web address or a mailto value
        ' both work.
        p.StartInfo.FileName = AktualneDemo.Web
        p.StartInfo.UseShellExecute = True
        Try
            ' A failure to start is swallowed, so the user sees nothing happen.
            p.Start()
        Catch
        End Try
    End Sub
    Private Sub BSimpleButtonObjednat_Click(sender As Object, e As EventArgs) Handles BSimpleButtonObjednat.Click
        Dim p As New Process()
        ' This works the same way as the Web button, but opens the Mailto value.
        p.StartInfo.FileName = AktualneDemo.Mailto
        p.StartInfo.UseShellExecute = True
        Try
            p.Start()
        Catch
        End Try
    End Sub
    Public Sub New(lAppWin As AplikaciaWinSelneRix)
        MyBase.New(lAppWin)

        Call InitializeComponent()

        oAplikaciaDataSelneRix = (CType(lAppWin.AplikaciaData, AplikaciaDataSelnerix))

        ' RozzhodniDemo reads oAplikaciaDataSelneRix, so it must be assigned first; the button
        ' handlers use AktualneDemo, which is set only here.
        AktualneDemo = RozzhodniDemo()
    End Sub

    ''' <summary>
    ''' Builds the demo variant from the licence flags: plain DemoBase when neither demo flag is
    ''' set, otherwise the variant for the last licensed application, or a combined DemoViac or
    ''' DemoLicencia variant chosen from the counts below.
    ''' </summary>
    Private Function RozzhodniDemo() As DemoBase

        RozzhodniDemo = New DemoBase
        Dim PocetDem As Integer = 0
        Dim PocetLic As Integer = 0
        ' This starts with one space, so the demo names read " CRM PRO " when passed on.
        Dim appNaz As String = " "
        Dim appNazLic As String = String.Empty

        If oAplikaciaDataSelneRix.SpolocneAppData.JeDemoKluc Or oAplikaciaDataSelneRix.SpolocneAppData.JeNiektovDeme Then 'Demo

            If oAplikaciaDataSelneRix.Licencie.AppCrm Then
                RozzhodniDemo = New DemoCrm

                If oAplikaciaDataSelneRix.Licencie.AppCrmDemo Then
                    PocetDem = PocetDem + 1
                    appNaz = appNaz + "CRM "
                Else
                    appNazLic = appNazLic + "CRM "
                    PocetLic = PocetLic + 1
                End If
            End If
            ' Each later licensed application overwrites the earlier pick, so in the order CRM,
            ' PRO, ESC, BI, PAM, VTZ the last match wins.
            If oAplikaciaDataSelneRix.Licencie.AppPro Then
                RozzhodniDemo = New DemoPro
                If oAplikaciaDataSelneRix.Licencie.AppProDemo Then
                    PocetDem = PocetDem + 1
                    appNaz = appNaz + "PRO "
                Else
                    appNazLic = appNazLic + "PRO "
                    PocetLic = PocetLic + 1
                End If
            End If
            If oAplikaciaDataSelneRix.Licencie.AppEsc Then
                RozzhodniDemo = New DemoESC
                If oAplikaciaDataSelneRix.Licencie.AppEscDemo Then
                    PocetDem = PocetDem + 1
                    appNaz = appNaz + "ESC "
                Else
                    PocetLic = PocetLic + 1
                    appNazLic = appNazLic + "ESC "
                End If


            End If
            If oAplikaciaDataSelneRix.Licencie.AppBI Then
                RozzhodniDemo = New DemoBI
                If oAplikaciaDataSelneRix.Licencie.AppBIDemo Then
                    PocetDem = PocetDem + 1
                    appNaz = appNaz + "BI "
                Else
                    PocetLic = PocetLic + 1
                    appNazLic = appNazLic + "BI "
                End If

            End If
            If oAplikaciaDataSelneRix.Licencie.AppPam Then
                RozzhodniDemo = New DemoPam
                If oAplikaciaDataSelneRix.Licencie.AppPamDemo Then
                    PocetDem = PocetDem + 1
                    appNaz = appNaz + "PAM "
                Else
                    PocetLic = PocetLic + 1
                    appNazLic = appNazLic + "PAM "
                End If
            End If
            If oAplikaciaDataSelneRix.Licencie.AppVtz Then
                RozzhodniDemo = New DemoVtz
                If oAplikaciaDataSelneRix.Licencie.AppVtzDemo Then
                    PocetDem = PocetDem + 1
                    appNaz = appNaz + "VTZ "
                Else
                    PocetLic = PocetLic + 1
                    appNazLic = appNazLic + "VTZ "
                End If
            End If

            ' Without a demo key, more than one application in demo mode gives DemoViac listing
            ' them all. One or none keeps the single-application variant picked above.
            If Not oAplikaciaDataSelneRix.SpolocneAppData.JeDemoKluc And PocetDem > 1 Then
                RozzhodniDemo = New DemoViac(appNaz)
            Else
                If oAplikaciaDataSelneRix.SpolocneAppData.JeDemoKluc Then
                    If PocetLic >= 1 Or PocetLic >= 1 Then

                        RozzhodniDemo = New DemoLicencia(appNazLic + " Demo: " + appNaz)
                    End If

                    ' This overrides the combined text from the previous step unless exactly one
                    ' application is fully licensed. For example, CRM licensed and PRO in demo
                    ' give "CRM  Demo:  PRO ". With no licensed application the text is empty.
                    If PocetLic > 1 Or PocetLic = 0 Then
                        RozzhodniDemo = New DemoLicencia(appNazLic)
                    End If
                End If
            End If
        End If
    End Function

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Me.Close()
    End Sub

    Private Sub BLabel1_Click(sender As Object, e As EventArgs) Handles BLabel1.Click
        ' The caller that showed this form as a dialog receives Retry instead of the result of a
        ' plain close.
        Me.DialogResult = DialogResult.Retry
        Me.Close()
    End Sub
End Class
End Namespace
