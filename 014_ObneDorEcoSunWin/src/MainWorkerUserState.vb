' MainWorkerUserState existed in no part; written from frmMDIEcoSunMain.RunWorkerCompleted_Main: the state the main
' background worker (ManageTimersEcoSun.MainWorker) reports through ProgressChanged, shown in the two status texts.
Public Class MainWorkerUserState
    ''' <summary>Text for the main window's BarStaticText1.</summary>
    Public Property StaticText1 As String
    ''' <summary>Text for the main window's BarStaticText2.</summary>
    Public Property StaticText2 As String
End Class
