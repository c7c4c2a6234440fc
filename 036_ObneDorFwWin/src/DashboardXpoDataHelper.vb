' Builds a named list of dashboard data sources from XPO collections and feeds it to a DevExpress
' Dashboard. NacitajDataSource reads data source items from a serialized file and, through
' NaplnZoznamDataSource and AddCollection, turns each into a server collection stored in
' ZoznamDataSource under its caption. NaplnControl replaces the dashboard's data sources with that
' list, while DorovnajDSControl only adds the missing ones. The file name is remembered, so later
' loads and saves may pass Nothing.
Imports System.Reflection
Imports DevExpress.Xpo
Imports DevExpress.DashboardCommon
Public Class DashboardXpoDataHelper
    Inherits DataSourceDictionary
    ''' <summary>
    ''' Keyed by data source name; the key must be unique, as Dictionary.Add throws on a duplicate
    ''' name.
    ''' </summary>
    Public ZoznamDataSource As New Dictionary(Of String, DashboardSunDataSource)
    ''' <summary>
    ''' Incremented on each AddCollection call and never reset here.
    ''' </summary>
    Private PorCislo As Integer = 0
    Public oDataSourceSerializer As ObneDor.Fw.Data.DataSourceSerializer
    Private oaplikaciawin As AplikaciaWin

    ''' <summary>
    ''' Last non-empty file name passed in; NacitajDataSource and UlozDataSource fall back to it
    ''' when given Nothing or an empty string.
    ''' </summary>
    Private FileNameSerial As String

    Sub New(ByVal laplikaciawin As AplikaciaWin)
        Me.oaplikaciawin = laplikaciawin

        Me.oDataSourceSerializer = New ObneDor.Fw.Data.DataSourceSerializer

    End Sub

    Sub NacitajDataSource(ByVal lFileNameSerial As String)
        If Not String.IsNullOrEmpty(lFileNameSerial) Then
            Me.FileNameSerial = lFileNameSerial
        End If
        ' Example: after NacitajDataSource("a.xml"), a later NacitajDataSource(Nothing) rereads
        ' a.xml; with no name ever given, nothing happens.
        If Not String.IsNullOrEmpty(Me.FileNameSerial) Then
            Me.oDataSourceItem = Nothing
            Me.oDataSourceItem = Me.oDataSourceSerializer.ReadDSItems(Me.FileNameSerial)
            ' Only a successful read replaces the file-loaded entries; on Nothing the current list
            ' stays as it is.
            If Me.oDataSourceItem IsNot Nothing Then
                VycistiZoznamDataSource()
                NaplnZoznamDataSource()
            End If
        End If
    End Sub

    Private Sub NaplnZoznamDataSource()
        ' One unit of work, built from the application's configured type with AplikaciaData as its
        ' constructor argument, is shared by every collection created in the loop.
        Dim oUow As ObneDor.Fw.Data.UnitOfWorkSun = CType(Activator.CreateInstance(Me.oaplikaciawin.AplikaciaData.SpolocneAppData.TypUow, Me.oaplikaciawin.AplikaciaData), ObneDor.Fw.Data.UnitOfWorkSun)
        Dim njmenoa As String = My.Application.Info.AssemblyName
        Dim lNazov As String = ""

        Dim XpClassinfo As DevExpress.Xpo.Metadata.XPClassInfo = Nothing
        Dim xptype As Type

        Dim XpCollS As ObneDor.Fw.Data.XPServerCollectionSourceSun = Nothing

        For Each odsi As ObneDor.Fw.Data.DataSourceItem In oDataSourceItem
            lNazov = odsi.TypeName
            If Not String.IsNullOrEmpty(lNazov) Then
                ' The class is looked up in the running application's assembly by the item's type
                ' name; items with an empty TypeName are skipped.
                XpClassinfo = CType(oUow, DevExpress.Xpo.Session).GetClassInfo(njmenoa, lNazov)
                xptype = XpClassinfo.ClassType
                XpCollS = New ObneDor.Fw.Data.XPServerCollectionSourceSun(CType(oUow, DevExpress.Xpo.Session), xptype)
                If Not String.IsNullOrEmpty(odsi.DSTablefilter) Then
                    XpCollS.FixedFilterCriteria = DevExpress.Data.Filtering.CriteriaOperator.Parse(odsi.DSTablefilter)
                End If
                ' Type 1 marks entries that came from the file, which VycistiZoznamDataSource
                ' later removes.
                Me.AddCollection(odsi.DSTableCaption, XpCollS, 1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Removes only type-1 entries, keeping those added with another type; keys are gathered first
    ''' because a Dictionary cannot be changed while it is enumerated.
    ''' </summary>
    Private Sub VycistiZoznamDataSource()
        Dim foundDataSource As DashboardSunDataSource
        Dim ZoznamFindedSource As New Dictionary(Of String, Integer)
        For Each kvp As KeyValuePair(Of String, DashboardSunDataSource) In ZoznamDataSource
            foundDataSource = ZoznamDataSource.Item(kvp.Key)
            If foundDataSource.typDS = 1 Then ZoznamFindedSource.Add(kvp.Key, 0)
        Next

        If ZoznamFindedSource IsNot Nothing Then
            For Each kvp As KeyValuePair(Of String, Integer) In ZoznamFindedSource
                foundDataSource = ZoznamDataSource.Item(kvp.Key)
                If foundDataSource.typDS = 1 Then ZoznamDataSource.Remove(kvp.Key)
            Next
        End If

    End Sub

    Sub UlozDataSource(ByVal lFileNameSerial As String)
        If Not String.IsNullOrEmpty(lFileNameSerial) Then
            Me.FileNameSerial = lFileNameSerial
        End If
        If Not String.IsNullOrEmpty(Me.FileNameSerial) Then
            Me.oDataSourceSerializer.WriteDSItems(Me.oDataSourceItem, Me.FileNameSerial)
            ' Writes the items first, then the row sort order.
            Me.oDataSourceSerializer.SaveSortOrderRow()
        End If
    End Sub
    Sub ShowEditDataSource()
        Dim frm As New DataSourceList(Me.oaplikaciawin, Me)
        frm.ShowDialog()
        ' Saves to the remembered file whatever the dialog result.
        UlozDataSource(Nothing)
    End Sub

    Public Sub AddCollection(ByVal pNazov As String, ByVal pXpc As ObneDor.Fw.Data.XPCollectionSun, ByVal typDS As Integer)
        If pXpc Is Nothing Then Return
        ' With no name given, a plural table name is sought from the class info; if it is still
        ' empty, the class type name is used.
        If pNazov Is Nothing Then ObneDor.Fw.Data.AplikaciaData.NazovTabulkyXPClassInfo(ObneDor.Fw.Data.eTypSlova.Množné, pXpc.ObjectClassInfo, pNazov)
        If String.IsNullOrEmpty(pNazov) Then pNazov = pXpc.ObjectClassInfo.ClassType.Name.ToString()
        PorCislo += 1
        Dim MyDataSource As New DashboardSunDataSource()
        MyDataSource.DataSource = New DashboardObjectDataSource(pNazov, pXpc)
        MyDataSource.typDS = typDS

        ZoznamDataSource.Add(pNazov, MyDataSource)
    End Sub
    ''' <summary>
    ''' Same as the overload above, for a server-mode collection source.
    ''' </summary>
    Public Sub AddCollection(ByVal pNazov As String, ByVal pXpc As ObneDor.Fw.Data.XPServerCollectionSourceSun, ByVal typDS As Integer)
        If pXpc Is Nothing Then Return
        If pNazov Is Nothing Then ObneDor.Fw.Data.AplikaciaData.NazovTabulkyXPClassInfo(ObneDor.Fw.Data.eTypSlova.Množné, pXpc.ObjectClassInfo, pNazov)
        If String.IsNullOrEmpty(pNazov) Then pNazov = pXpc.ObjectClassInfo.ClassType.Name.ToString()
        PorCislo += 1
        Dim MyDataSource As New DashboardSunDataSource()
        MyDataSource.DataSource = New DashboardObjectDataSource(pNazov, pXpc)
        MyDataSource.typDS = typDS

        ZoznamDataSource.Add(pNazov, MyDataSource)
    End Sub


    ''' <summary>
    ''' Adds only list entries whose name, compared case-sensitively, is not already among the
    ''' dashboard's data sources, so existing ones and their bindings are kept.
    ''' </summary>
    Public Sub DorovnajDSControl(ByVal Dashboard1 As DevExpress.DashboardCommon.Dashboard)

        Dim jeinah As Boolean = False
        ' prejdem vsetky DS v zozname
        For Each kvp As KeyValuePair(Of String, DashboardSunDataSource) In Me.ZoznamDataSource
            ' musim zistit, ci ho uz dashboard nema
            jeinah = False
            For Each dataS As DashboardObjectDataSource In CType(Dashboard1.DataSources, System.Collections.ObjectModel.Collection(Of IDashboardDataSource))
                If dataS.Name.Equals(kvp.Value.DataSource.Name) Then
                    jeinah = True
                End If
            Next
            If Not jeinah Then Dashboard1.DataSources.Add(kvp.Value.DataSource)
        Next

    End Sub
    ''' <summary>
    ''' Unlike DorovnajDSControl, this drops every data source already on the dashboard.
    ''' </summary>
    Public Sub NaplnControl(ByVal Dashboard1 As DevExpress.DashboardCommon.Dashboard)
        ' inicializuje Dashboard1 to s zoznamu DS   ZoznamDataSource (public v tejto triede)
        Dashboard1.DataSources.Clear()

        ' jednoducho - v poradi ako su v kolekcii zaradene uvediem do pouzitia DataSource nazvane ako ich nazov - key kvp 
        For Each kvp As KeyValuePair(Of String, DashboardSunDataSource) In Me.ZoznamDataSource
            Dashboard1.DataSources.Add(kvp.Value.DataSource)
        Next
    End Sub

End Class
