' Holds the state of a layout panel whose layouts are stored as files. Through IPanelRozlozenia it
' exposes the owning form, bar manager, user-directory prefix, panel name and working-element
' name. SpravcaRozlozeniFile reads HladanaExtension and TypDefaultCesty from it when constructed.
' That manager also writes AktualnySubor and calls FuncRestore whenever it restores a layout.
' Disposal goes through Koniec.
Imports DevExpress.XtraBars
Imports ObneDor.Fw.Data

Public Class UserPanelRozlozenieFile
    Implements IPanelRozlozenia, IDisposable

    ''' <summary>
    ''' Set by SpravcaRozlozeniFile.RestoreFromXml to the path that was restored last. The path is
    ''' assigned only after the file is found to exist.
    ''' </summary>
    Public AktualnySubor As String

    Public TypDefaultCesty As ObneDor.Fw.Base.Cesty.eTypDefault

    ''' <summary>
    ''' Extension of the layout files to look for. It defaults to "xlsx" and is copied into the
    ''' manager only at that manager's construction.
    ''' </summary>
    Public HladanaExtension As String = "xlsx"

    Public Property oAplikaciaData As ObneDor.Fw.Data.AplikaciaData
    Public Property oAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin
    Dim oform As ObneDor.Fw.Win.bXtraForm

    Dim oBarManager As BarManager
    Dim oPrefixUserDir As String
    Dim opanelName As String

    Public Sub New(lAplikaciaWin As AplikaciaWin, lform As bXtraForm, lBarManager As BarManager,
                   lPrefixUserDir As String, llpanelName As String, lNazovPracovnehoPrvku As String,
                   lNadradeneOkno As String)
        oAplikaciaWin = lAplikaciaWin
        ' AplikaciaData is read from the passed AplikaciaWin, so that argument must not be
        ' Nothing.
        oAplikaciaData = oAplikaciaWin.AplikaciaData
        oform = lform
        NazovPracovnehoPrvku = lNazovPracovnehoPrvku
        opanelName = llpanelName
        oPrefixUserDir = lPrefixUserDir
        oBarManager = lBarManager
    End Sub


#Region "IDisposable"
    Private Sub IDisposable_Dispose() Implements IDisposable.Dispose
        Koniec()
    End Sub

    Public Sub Koniec()

    End Sub

#End Region

    Public ReadOnly Property lparenform As Form
        Get
            Return oform
        End Get
    End Property

    Public ReadOnly Property lpanelName As String
        Get
            Return opanelName
        End Get
    End Property

    Public Property NazovPracovnehoPrvku As String Implements IPanelRozlozenia.NazovPracovnehoPrvku

    Public ReadOnly Property BarManager As BarManager Implements IPanelRozlozenia.BarManager
        Get
            Return oBarManager
        End Get
    End Property

    Public ReadOnly Property PrefixUserDir As String Implements IPanelRozlozenia.PrefixUserDir
        Get
            Return oPrefixUserDir
        End Get
    End Property

    Public FuncSave As Func(Of String, Boolean)
    ''' <summary>
    ''' Callbacks that receive a layout file path. RestoreFromXml checks FuncRestore for Nothing
    ''' before calling it.
    ''' </summary>
    Public FuncRestore As Func(Of String, Boolean)

End Class
