''' <summary>
''' Joins a grid panel to its pictures: the grid's Obrázky button opens a window (EditObrazky) whose picture
''' panel shows the pictures of the focused row (or of the edited object), and follows the focused row while
''' the window is open. A module's subclass tells which pictures belong to a row.
''' </summary>
Public Class FwObrazkovyHelper

    Protected oAplikaciaWin As AplikaciaWin
    Protected ParentPanel As uPanelGrid
    Protected XpObjectEdit As XPObjectObneDor
    Protected JeZEditOkna As Boolean
    Protected typobjektu As Type

    ''' <summary>The picture panel of the open window; Nothing while no window is open.</summary>
    Public PanelObrazkov As PanelPreObrazky
    Public ObrazkyZapnute As Boolean

    Private okno As EditObrazky
    Private sledujemRiadok As Boolean

    Public Sub New(ByVal aplikaciaWin As AplikaciaWin, ByVal lParentPanel As uPanelGrid, ByVal lXpObjectEdit As XPObjectObneDor, ByVal lJeZEditOkna As Boolean, ByVal ltypobjektu As Type)
        oAplikaciaWin = aplikaciaWin
        ParentPanel = lParentPanel
        XpObjectEdit = lXpObjectEdit
        JeZEditOkna = lJeZEditOkna
        typobjektu = ltypobjektu
    End Sub

    ''' <summary>
    ''' Gives the picture panel its pictures: the folder lCesta (its subfolder lakysubdir), the caption of the owner,
    ''' whether records have a shared picture, the external HTML editor; the grid's Obrázky button goes to position
    ''' poziciaIkonky of its main bar (negative: hidden).
    ''' </summary>
    Public Sub InitAsPanelObrazkov(ByVal lPanel As PanelPreObrazky, ByVal lakysubdir As String, ByVal lKomuToZobrazujem As String, ByVal lmamUniversal As Boolean, ByVal lCesta As String, ByVal lExternyEditorHTML As String, ByVal poziciaIkonky As Integer)
        PanelObrazkov = lPanel
        If lPanel IsNot Nothing Then lPanel.InicializePanel(oAplikaciaWin, lakysubdir, lKomuToZobrazujem, lmamUniversal, Me, lCesta, lExternyEditorHTML)
        If ParentPanel IsNot Nothing AndAlso ParentPanel.BarHlavny IsNot Nothing Then ParentPanel.ZapniBarButtonItemObrazky(poziciaIkonky)
    End Sub

    ''' <summary>As above, for the panel of the pictures window already joined to this helper (EditObrazky).</summary>
    Public Sub InitAsPanelObrazkov(ByVal lakysubdir As String, ByVal lKomuToZobrazujem As String, ByVal lmamUniversal As Boolean, ByVal lCesta As String, ByVal lExternyEditorHTML As String, ByVal poziciaIkonky As Integer)
        InitAsPanelObrazkov(PanelObrazkov, lakysubdir, lKomuToZobrazujem, lmamUniversal, lCesta, lExternyEditorHTML, poziciaIkonky)
    End Sub

    ''' <summary>Opens (True) or closes (False) the pictures window.</summary>
    Public Overridable Sub ZapniVypniObrazky(ByVal zapni As Boolean)
        If zapni Then
            If okno Is Nothing OrElse okno.IsDisposed Then
                okno = New EditObrazky(oAplikaciaWin, Me)
                okno.Show()
            Else
                okno.Activate()
            End If
            ObrazkyZapnute = True
        Else
            If okno IsNot Nothing AndAlso Not okno.IsDisposed Then okno.Close()
            okno = Nothing
            ObrazkyZapnute = False
        End If
    End Sub

    ''' <summary>True: the panel follows the grid's focused row; False (window closed): it is let go.</summary>
    Public Sub OdpojPanelParenObrazku(ByVal odpoj As Boolean)
        If ParentPanel IsNot Nothing AndAlso ParentPanel.GridView IsNot Nothing Then
            If odpoj AndAlso Not sledujemRiadok Then
                AddHandler ParentPanel.GridView.FocusedRowChanged, AddressOf ZmenaRiadku
                sledujemRiadok = True
            ElseIf Not odpoj AndAlso sledujemRiadok Then
                RemoveHandler ParentPanel.GridView.FocusedRowChanged, AddressOf ZmenaRiadku
                sledujemRiadok = False
            End If
        End If
        If Not odpoj Then
            PanelObrazkov = Nothing
            ObrazkyZapnute = False
            okno = Nothing
        End If
    End Sub

    Private Sub ZmenaRiadku(ByVal sender As Object, ByVal e As EventArgs)
        If ObrazkyZapnute Then ZobrazObrazkyVOkne()
    End Sub

    ''' <summary>Shows the pictures of the current object in the panel; the subclass names them.</summary>
    Public Overridable Sub ZobrazObrazkyVOkne()
    End Sub

    ''' <summary>Stores the name of the object's shared picture; the subclass knows where.</summary>
    Public Overridable Sub ZapisUniNameObrazku(ByVal leditObject As XPObjectObneDor, ByVal luniveresName As String)
    End Sub

    ''' <summary>The shared picture of the object was deleted (its file by the picture panel); the subclass clears the reference.</summary>
    Public Overridable Sub VymazSpolocnyObrazok(ByVal lEditObject As XPObjectObneDor, ByVal nazov As String)
    End Sub
End Class
