' Hosts an image-viewing child panel that is created on demand and disposed when switched off.
' InicializePanel only stores settings. ZapniObrazkoveOkno(True) later hands them to a new
' UpanelObrazky, docks it and hides the show button. False tears the panel down again through
' DispoeViewObrazky. Display, on/off and rename requests go to the parent panel's helper when one
' is available, otherwise to this control's own helper. MamZapnute records whether the child panel
' exists and is copied into the helper's ObrazkyZapnute.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data

Public Class PanelPreObrazky
    Inherits bXtraUserControl


    Private oAplikaciaWin As AplikaciaWin
    Private akysubdir As String
    Private KomuToZobrazujem As String
    Private oFwObrazkovyHelper As FwObrazkovyHelper
    Private parentPanel As uPanelGrid
    Private mamUniversal As Boolean
    Private OCestaPreObrazky As String
    Dim lViewObrazky As UpanelObrazky
    ''' <summary>
    ''' True only while lViewObrazky exists; ZobrazObrazkyVOkne without arguments does nothing while
    ''' it is False.
    ''' </summary>
    Public MamZapnute As Boolean = False
    Private ExternyEditorHTML As String

    ''' <summary>
    ''' Must run before the first ZapniObrazkoveOkno(True), because the child panel is initialized
    ''' from these stored fields.
    ''' </summary>
    Public Sub InicializePanel(ByVal lAplikaciaWin As AplikaciaWin, ByVal lakysubdir As String, ByVal lKomuToZobrazujem As String, ByVal lmamUniversal As Boolean, ByVal lFwObrazkovyHelper As FwObrazkovyHelper, ByVal InaCestaNaObrazky As String, ByVal pExternyEditorHTML As String)
        oAplikaciaWin = lAplikaciaWin
        akysubdir = lakysubdir
        mamUniversal = lmamUniversal
        KomuToZobrazujem = lKomuToZobrazujem
        oFwObrazkovyHelper = lFwObrazkovyHelper
        OCestaPreObrazky = InaCestaNaObrazky
        ExternyEditorHTML = pExternyEditorHTML
    End Sub

    Public Sub DispoeViewObrazky()
        If Not IsNothing(lViewObrazky) Then

            MamZapnute = False
            Me.BSimpleButtonZobrazPanleObrazkov.Visible = True
            ' Koniec is called while the child panel is still attached and undisposed, so it can
            ' finish its own work first.
            Me.Koniec()
            Me.Controls.Remove(lViewObrazky)
            lViewObrazky.Dispose()
            lViewObrazky = Nothing
        End If
    End Sub

    Public Sub ZapniObrazkoveOkno(ByVal zapni As Boolean)
        If zapni Then

            ' A repeated call with True keeps the existing panel instead of creating a second one.
            If IsNothing(lViewObrazky) Then
                lViewObrazky = New UpanelObrazky
                lViewObrazky.Inicializacia(oAplikaciaWin, OCestaPreObrazky, akysubdir, KomuToZobrazujem, mamUniversal, oFwObrazkovyHelper, ExternyEditorHTML)
                lViewObrazky.Dock = DockStyle.Fill
                lViewObrazky.Visible = True
                MamZapnute = True
                Me.BSimpleButtonZobrazPanleObrazkov.Visible = False
                Me.Controls.Add(lViewObrazky)
                Me.ZobrazObrazkyVOkne()
            End If

        Else
            DispoeViewObrazky()
        End If

        ' Runs after both branches, so the helper's ObrazkyZapnute ends up matching MamZapnute
        ' whether the panel was opened or closed.
        If Not oFwObrazkovyHelper Is Nothing Then
            oFwObrazkovyHelper.ObrazkyZapnute = MamZapnute
        End If
    End Sub

    Public Overloads Sub ZobrazObrazkyVOkne(ByVal lprefixNazov As String, ByVal DoplnkovyNazov As String, ByVal luniveresName As String, ByVal leditObject As XPObjectObneDor)
        If Not IsNothing(lViewObrazky) Then
            ' A null or empty prefix leaves the panel showing its current content.
            If Not String.IsNullOrEmpty(lprefixNazov) Then
                lViewObrazky.ReInicializacia(lprefixNazov, DoplnkovyNazov, luniveresName, leditObject)
            End If

        End If
    End Sub

    Public Overloads Sub ZobrazObrazkyVOkne()

        If MamZapnute Then

            ' Only parentPanel is checked here, while ZapniVypniPanel and MenimUniverzalnyNazov
            ' also require the parent's helper to be set.
            If Not IsNothing(parentPanel) Then
                parentPanel.oFwObrazkovyHelper.ZobrazObrazkyVOkne()
            Else
                If Not IsNothing(oFwObrazkovyHelper) Then
                    oFwObrazkovyHelper.ZobrazObrazkyVOkne()
                End If
            End If


        End If
    End Sub

    Public Sub ZapniVypniPanel(ByVal zapni As Boolean)
        If Not IsNothing(parentPanel) AndAlso Not IsNothing(parentPanel.oFwObrazkovyHelper) Then
            parentPanel.oFwObrazkovyHelper.ZapniVypniObrazky(zapni)
        Else
            If Not IsNothing(oFwObrazkovyHelper) Then
                oFwObrazkovyHelper.ZapniVypniObrazky(zapni)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the panel, asks the helper to display images, then switches images on. When the panel
    ''' is newly created, ZapniObrazkoveOkno has already requested the display once.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZobrazPanleObrazkov.Click
        ZapniObrazkoveOkno(True)
        Me.ZobrazObrazkyVOkne()
        Me.ZapniVypniPanel(True)
    End Sub

    Public Sub Koniec()
        If Not IsNothing(lViewObrazky) Then
            lViewObrazky.Koniec()
        End If
    End Sub

    Public Sub OdpojPripojObrazky(ByVal Odpoj As Boolean)
        If Not IsNothing(lViewObrazky) Then
            lViewObrazky.OdpojPripojObrazky(Odpoj)
        End If
    End Sub

    Public Sub MenimUniverzalnyNazov(ByVal xpObjectPreObrazok As XPObjectObneDor, ByVal univeresName As String)
        If Not IsNothing(parentPanel) AndAlso Not IsNothing(parentPanel.oFwObrazkovyHelper) Then
            parentPanel.oFwObrazkovyHelper.ZapisUniNameObrazku(xpObjectPreObrazok, univeresName)
        Else
            If Not IsNothing(oFwObrazkovyHelper) Then
                oFwObrazkovyHelper.ZapisUniNameObrazku(xpObjectPreObrazok, univeresName)
            End If
        End If
    End Sub
End Class
