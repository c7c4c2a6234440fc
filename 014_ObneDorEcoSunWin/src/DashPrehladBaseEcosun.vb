' A dashboard overview window for the EcoSun application. Its four constructors pass their
' arguments unchanged to DashPrehladBase, one for each way of supplying data: a typed collection,
' a typed grid panel, a grid panel with a selection flag, or no data at all. The class adds one
' check before a report is shown: it blocks the report when no own organization is set in the
' global settings.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class DashPrehladBaseEcoSun
    Inherits DashPrehladBase

    Public Sub New(loAplikaciaWin As AplikaciaWin, pDashDataSourceDictionary As DashboardXpoDataHelper, typDat As System.Type, kolekcia As XPCollectionSun, lMenoReportu As String,
                   lParentFormName As String, lNazovOkna As String, lRobimVlastny As Boolean)

        MyBase.New(loAplikaciaWin, pDashDataSourceDictionary, typDat, kolekcia, lMenoReportu, lParentFormName, lNazovOkna, lRobimVlastny)
    End Sub

    Public Sub New(loAplikaciaWin As AplikaciaWin, pDashDataSourceDictionary As DashboardXpoDataHelper, typDat As System.Type, panel As uPanelGrid, lMenoReportu As String,
                  lParentFormName As String, lNazovOkna As String, lRobimVlastny As Boolean)

        MyBase.New(loAplikaciaWin, pDashDataSourceDictionary, typDat, panel, lMenoReportu, lParentFormName, lNazovOkna, lRobimVlastny)
    End Sub

    Public Sub New(loAplikaciaWin As AplikaciaWin, pDashDataSourceDictionary As DashboardXpoDataHelper, panel As uPanelGrid, vybrane As Boolean, lMenoReportu As String,
                  lParentFormName As String, lNazovOkna As String, lRobimVlastny As Boolean)

        MyBase.New(loAplikaciaWin, pDashDataSourceDictionary, panel, vybrane, lMenoReportu, lParentFormName, lNazovOkna, lRobimVlastny)
    End Sub

    Public Sub New(loAplikaciaWin As AplikaciaWin, pDashDataSourceDictionary As DashboardXpoDataHelper, lMenoReportu As String,
                  lParentFormName As String, lNazovOkna As String, lRobimVlastny As Boolean)

        MyBase.New(loAplikaciaWin, pDashDataSourceDictionary, lMenoReportu, lParentFormName, lNazovOkna, lRobimVlastny)
    End Sub

    ''' <summary>
    ''' The DirectCast throws InvalidCastException if AplikaciaData is not an AplikaciaDataEcosun,
    ''' so this class only works inside the EcoSun application data.
    ''' </summary>
    Public Overrides Sub ValidaciPredZobrazenimReportu()
        ' The base validation runs first, so its errors stay in ZoznamChyb and this check only
        ' adds to them.
        MyBase.ValidaciPredZobrazenimReportu()
        'Potrebujem, aby nebol Nothing
        If DirectCast(oAplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia Is Nothing Then
            ' Appends a localized message, with the Slovak text as its fallback, to the same error
            ' list the base validation fills.
            Me.ZoznamChyb.AppendLine(MLString.ml_string(2428, "Nemáte vybranú vlastnú firmu v aplikacii."))
            ' This method only ever sets Problem to True, so a failure already found by the base
            ' is never cleared here.
            Problem = True
        End If
    End Sub

End Class
