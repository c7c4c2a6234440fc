' Shows the Prilohy collection of the row in AktualnyRiadok in a grid panel, at a caller-given
' window position. Load binds the panel to that collection and, when AldeRix is set, sets
' jePrezeraciMod if the row has ZakazanySave. On close, the row's session is committed only when
' MozemComitovat is true.
Imports ObneDor.Fw.Data

Public Class GridListDokument


    Private XpDokumenty As XPCollectionSun
    ''' <summary>
    ''' Untyped, so it is late-bound; it must be set before the form loads, because Load reads
    ''' Prilohy from it.
    ''' </summary>
    Public AktualnyRiadok

    Public Property PolohaOkna As Point
    Public MozemComitovat As Boolean = False


    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, lPolohaOkna As Point)
        MyBase.New(lAplikaciaWin)
        Me.Opacity = 0
        Me.NoRestoreSaveFormPosition = True
        Me.PolohaOkna = lPolohaOkna
        InitializeComponent()
        SpolFun.CalculateFormPosition(Me, Me.PolohaOkna)
        Me.SetDesktopLocation(Me.PolohaOkna.X, Me.PolohaOkna.Y)
        PanelGridPrilohy.PridajCloseButton()
    End Sub

    Private Sub GridListDokument_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmGridAktivita_Load(sender As Object, e As EventArgs) Handles Me.Load
        XpDokumenty = AktualnyRiadok.Prilohy

        PanelGridPrilohy.InitAsParent(XpDokumenty, Nothing, Me.AplikaciaWin)

        If AplikaciaData.SpolocneAppData.AldeRix Then NastavOpravneniaPrima()

    End Sub


    Private Sub NastavOpravneniaPrima()
        ' CType throws here if the row is not an XPObjectObneDor.
        If CType(AktualnyRiadok, XPObjectObneDor).ZakazanySave Then
            PanelGridPrilohy.jePrezeraciMod = True
        End If
    End Sub

    Private Sub GridListDokument_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' MozemComitovat defaults to False, so nothing is committed unless the caller opts in.
        If MozemComitovat Then
            If AktualnyRiadok IsNot Nothing Then
                If TypeOf AktualnyRiadok Is XPObjectObneDor Then
                    DirectCast(DirectCast(AktualnyRiadok, XPObjectObneDor).Session, UnitOfWorkSun).CommitChanges()
                End If
            End If

        End If

    End Sub



End Class
