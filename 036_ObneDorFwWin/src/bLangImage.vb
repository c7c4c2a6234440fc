''' <summary>
''' Shows the current language as a picture and, on click, opens a language menu below the control.
''' The click stores the current language abbreviation. When ZmenilParametre is called later, it
''' raises ZmenilSaJazyk only if AktualnyJazyk has a different abbreviation from that stored value.
''' The language menu is created only outside design mode, and it receives the application data
''' whenever oAplikaciaData is set.
''' </summary>
Public Class bLangImage
    Public Event ZmenilSaJazyk(ByVal akaSkratka As String, ByVal e As System.EventArgs) 'Maá priradeny jazyk a hodnotu
    Private _jeVCiselniku As Boolean = False
    Private _oAplikaciaData As Data.AplikaciaData

    Public Property oAplikaciaData As Data.AplikaciaData
        Get
            Return _oAplikaciaData
        End Get
        Set(ByVal value As Data.AplikaciaData)
            _oAplikaciaData = value
            ' The menu is Nothing in design mode, so it receives the data only when it exists.
            If lLanguageMenu IsNot Nothing Then
                lLanguageMenu.aplikaciaData = _oAplikaciaData
            End If
        End Set
    End Property

    Private lLanguageMenu As LanguageMenu
    Public jeVCiselniku As Boolean
    Public AktualnyJazyk As LanguageItem
    Private povodna As String = ""
    Sub New()

        ' Toto volanie je vyÅ¾adované návrhárom.
        InitializeComponent()
        If Base.Systemove.IsDesignMode Then
        Else
            lLanguageMenu = New LanguageMenu
        End If

        ' Pridajte akûn inicializáciu po volanàa InitializeComponent().

    End Sub
    ''' <summary>
    ''' Predvolena is replaced with the application's configured language before the picture is set.
    ''' The menu is missing in design mode.
    ''' </summary>
    Public Sub setLang(ByVal akaSkratka As Base.eTypJazyka)


        If akaSkratka = Base.eTypJazyka.Predvolena Then
            akaSkratka = oAplikaciaData.SpolocneAppBase.SkratkaJazyka
        End If
        lLanguageMenu.NastavImage(Me, AkaSkratka)


    End Sub
    Private Sub BPictureEdit1_Click(sender As System.Object, e As System.EventArgs) Handles BPictureEdit1.Click
        Dim p As Point

        ' The menu opens only when OperationLang is 0. The current abbreviation is kept here so
        ' that ZmenilParametre can detect a change.
        If oAplikaciaData.SpolocneAppData.OperationLang = 0 Then
            povodna = AktualnyJazyk.Skrtaka
            p = BPictureEdit1.PointToClient(Control.MousePosition)


            ' The computed mouse point is overwritten, so the menu always opens at the bottom-left
            ' corner of the control.
            p.Y = Me.Height
            p.X = 0
            lLanguageMenu.jeVCiselniku = jeVCiselniku
            lLanguageMenu.ShowLangMenu(Me, p)

        End If

    End Sub
    Public Sub ZmenilParametre()
        ' The stored value starts as an empty string. A call made before any click therefore
        ' raises the event whenever the current abbreviation is not empty.
        If Not povodna.Equals(AktualnyJazyk.Skrtaka) Then

            RaiseEvent ZmenilSaJazyk(AktualnyJazyk.Skrtaka, Nothing)
        End If
    End Sub

End Class
