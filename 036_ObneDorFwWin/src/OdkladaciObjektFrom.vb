Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Objekt na zapamatanie pozície a veľkosti formu
''' </summary>
Public Class OdkladaciObjektFrom : Inherits Nastavenia
    ''' <summary>
    ''' These five values are the stored window state; NaplnZOkna fills them from Formular and
    ''' NaplnDoOkna writes them back.
    ''' </summary>
    Public Property FormWidth As Integer
    Public Property FormHeight As Integer
    Public Property FormTop As Integer
    Public Property FormLeft As Integer
    Public Property FormState As Integer
    ''' <summary>
    ''' formular z ktoreho sa berie velkost a pozicia
    ''' </summary>
    ''' <remarks></remarks>
    Private Formular As XtraForm
    Private AkySubor As String
    Private oAplikaciaData As AplikaciaData
    ''' <summary>
    ''' Konštruktor
    ''' </summary>
    ''' <param name="okno">okno ktorego velkost a pozicia sa ma zapamatat</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal okno As XtraForm, ByVal lAplikaciaData As AplikaciaData)
        Formular = okno
        oAplikaciaData = lAplikaciaData
        DajCestuSuboru()
    End Sub
    ''' <summary>
    ''' Dá cestu k aktuálneho súboru
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DajCestuSuboru()
        Dim lcesta As String = ""
        If oAplikaciaData IsNot Nothing AndAlso oAplikaciaData.AktualnyUzivatel IsNot Nothing Then
            lcesta = String.Format("{0}Settings\{1}\{2}\", Retazce.AddBs(Application.StartupPath), DataSpolFun.AktualnyUzivatelAleboSkupina(oAplikaciaData, Nothing).LoginMeno, Formular.Name)
            If Not My.Computer.FileSystem.DirectoryExists(lcesta) Then
                My.Computer.FileSystem.CreateDirectory(lcesta)
            End If
        Else
            ' Without a current user every login shares the Default folder, and this branch does
            ' not create the directory.
            lcesta = String.Format("{0}Settings\Default\{1}\", Retazce.AddBs(Application.StartupPath), Formular.Name)
        End If
        AkySubor = String.Concat(lcesta, Formular.Name, "_Param.xml")
    End Sub
    ''' <summary>
    ''' Naplní objekt z okna
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub NaplnZOkna()
        FormWidth = Formular.Width
        FormHeight = Formular.Height
        FormTop = Formular.Top
        FormLeft = Formular.Left
        ' WindowState is kept as an Integer and cast back to FormWindowState in NaplnDoOkna.
        FormState = Formular.WindowState
    End Sub
    ''' <summary>
    ''' Naplní okno z objektu
    ''' </summary>
    ''' <remarks></remarks>
    Public Overridable Sub NaplnDoOkna()
        Formular.Width = FormWidth
        Formular.Height = FormHeight
        Formular.Top = FormTop
        Formular.Left = FormLeft
        ' The state is applied last, after width, height and position have been set.
        Formular.WindowState = DirectCast(FormState, System.Windows.Forms.FormWindowState)
    End Sub
    ''' <summary>
    ''' Uloží stav ovládacích prvkov
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SaveControls()
        If Not String.IsNullOrEmpty(AkySubor) Then
            ' Subor is pointed at this form's file before Uloz or Nacitaj runs.
            Subor = AkySubor
            NaplnZOkna()
            Uloz()
        End If
    End Sub
    ''' <summary>
    ''' Obnoví stav ovládacích prvkov
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RestoreControls()
        If Not String.IsNullOrEmpty(AkySubor) Then
            Subor = AkySubor
            ' On a first open no file exists yet, so the form keeps its own size and position.
            If My.Computer.FileSystem.FileExists(Subor) Then
                Nacitaj()
                NaplnDoOkna()
            End If
        End If
    End Sub
End Class
