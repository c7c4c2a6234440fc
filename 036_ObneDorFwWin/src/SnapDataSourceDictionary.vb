' Keeps a named set of XPO-backed data sources and report parameters for a Snap document, and
' hands them to a SnapControl. NacitajDataSource reads item definitions through
' DataSourceSerializer into oDataSourceItem. It then rebuilds the entries in ZoznamDataSource that
' carry typDS 1. UlozDataSource and ShowEditDataSource write those definitions back to the same
' remembered file. NaplnControl copies every dictionary entry and parameter into the control's
' document in one batched update.
Imports DevExpress.Snap.Core
Imports DevExpress.Snap.Core.API
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Data
Public Class SnapDataSourceDictionary
    Inherits DataSourceDictionary
    ''' <summary>
    ''' Keyed by display name; each value pairs a DataSourceInfo with a typDS marker, where 1 marks
    ''' entries built from the serialized file.
    ''' </summary>
    Public ZoznamDataSource As New Dictionary(Of String, SNAPDataSource)
    Dim PorCislo As Integer = 0
    Public oDataSourceSerializer As ObneDor.Fw.Data.DataSourceSerializer
    Dim oaplikaciawin As AplikaciaWin
    Dim FileNameSerial As String
    Public Parametre As API.ParameterCollection

    Sub New(laplikaciawin As AplikaciaWin)
        MyBase.New()
        oaplikaciawin = laplikaciawin
        oDataSourceSerializer = New ObneDor.Fw.Data.DataSourceSerializer()
        Parametre = New API.ParameterCollection
    End Sub

    ''' <summary>
    ''' A null or empty argument reuses the file name remembered from the previous load or save. The
    ''' list is rebuilt only when the read returns items, so a failed read leaves the current
    ''' entries untouched.
    ''' </summary>
    Public Sub NacitajDataSource(lFileNameSerial As String)
        If Not String.IsNullOrEmpty(lFileNameSerial) Then
            FileNameSerial = lFileNameSerial
        End If
        If Not String.IsNullOrEmpty(FileNameSerial) Then
            oDataSourceItem = Nothing
            oDataSourceItem = oDataSourceSerializer.ReadDSItems(FileNameSerial)
            If oDataSourceItem IsNot Nothing Then
                VycistiZoznamDataSource()
                NaplnZoznamDataSource()
            End If
        End If
    End Sub

    ''' <summary>
    ''' For each item with a type name, resolves its persistent class through one shared unit of
    ''' work, using this assembly's name. It wraps that class in a server collection source and
    ''' registers it under the item's caption with typDS 1.
    ''' </summary>
    Private Sub NaplnZoznamDataSource()
        Dim oUOW As UnitOfWorkSun = DirectCast(Activator.CreateInstance(oaplikaciawin.AplikaciaData.SpolocneAppData.TypUow, oaplikaciawin.AplikaciaData),
       UnitOfWorkSun)

        Dim Assemb As String = My.Application.Info.AssemblyName
        Dim oTypeName As String = ""
        Dim oXpOClassInfo As XPClassInfo = Nothing
        Dim oType As Type
        Dim oXPServerCollection As XPServerCollectionSourceSun = Nothing

        For Each Polozka As DataSourceItem In oDataSourceItem

            oTypeName = Polozka.TypeName
            If Not String.IsNullOrEmpty(oTypeName) Then
                oXpOClassInfo = oUOW.GetClassInfo(Assemb, oTypeName)
                oType = oXpOClassInfo.ClassType
                oXPServerCollection = New XPServerCollectionSourceSun(oUOW, oType)
                AddCollection(Polozka.DSTableCaption, oXPServerCollection, 1)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Removes only typDS 1 entries, so sources added by callers with another typDS survive a
    ''' reload. Keys are gathered first and deleted in a second pass, because removing from a
    ''' Dictionary while enumerating it throws InvalidOperationException.
    ''' </summary>
    Private Sub VycistiZoznamDataSource()

        Dim Polozka As SNAPDataSource
        Dim ZoznamVymazat As New Dictionary(Of String, Integer)

        For Each itemX As KeyValuePair(Of String, SNAPDataSource) In ZoznamDataSource
            Polozka = CType(ZoznamDataSource(itemX.Key), SNAPDataSource)
            If Polozka.typDS = 1 Then
                ZoznamVymazat.Add(itemX.Key, 0)

            End If
        Next

        If ZoznamVymazat IsNot Nothing Then
            For Each itemY As KeyValuePair(Of String, Integer) In ZoznamVymazat
                Polozka = CType(ZoznamDataSource(itemY.Key), SNAPDataSource)
                If Polozka.typDS = 1 Then
                    ZoznamDataSource.Remove(itemY.Key)
                End If

            Next
        End If

    End Sub

    ''' <summary>
    ''' The value returned is the last entry visited by the loop, or Nothing when ZoznamDataSource
    ''' is empty.
    ''' </summary>
    Public Function GetDefDS() As SNAPDataSource
        Dim SNAPDataSource As SNAPDataSource = Nothing

        For Each itemX As KeyValuePair(Of String, SNAPDataSource) In ZoznamDataSource
            SNAPDataSource = CType(ZoznamDataSource(itemX.Key), SNAPDataSource)
            If SNAPDataSource.typDS = 1 Then
                SNAPDataSource = SNAPDataSource
            End If
        Next
        Return SNAPDataSource
    End Function

    Public Sub UlozDataSource(lFileNameSerial As String)
        If Not String.IsNullOrEmpty(lFileNameSerial) Then
            FileNameSerial = lFileNameSerial
        End If
        If Not String.IsNullOrEmpty(FileNameSerial) Then
            oDataSourceSerializer.WriteDSItems(oDataSourceItem, FileNameSerial)
            ' Runs after the items are written; it uses the same serializer instance that read
            ' them.
            oDataSourceSerializer.SaveSortOrderRow()
        End If
    End Sub

    Public Sub ShowEditDataSource()
        Dim frm As DataSourceList = New DataSourceList(oaplikaciawin, Me)
        frm.ShowDialog()
        ' Saves after the modal dialog closes, using the remembered file name, so edits made in
        ' the list are persisted.
        UlozDataSource(Nothing)
    End Sub

    ''' <summary>
    ''' When pNazov is Nothing, NazovTabulkyXPClassInfo is asked for a singular table name. If that
    ''' still leaves it empty, the class type name is used. A name already present makes
    ''' Dictionary.Add throw ArgumentException.
    ''' </summary>
    Public Overloads Sub AddCollection(pNazov As String, pXpc As XPCollectionSun, typDS As Integer)

        If pXpc IsNot Nothing Then

            If pNazov Is Nothing Then AplikaciaData.NazovTabulkyXPClassInfo(eTypSlova.Jednotne, CType(pXpc, XPCollection).GetObjectClassInfo, pNazov)

            If String.IsNullOrEmpty(pNazov) Then
                pNazov = CType(pXpc, XPCollection).GetObjectClassInfo().ClassType.Name.ToString()
            End If

            PorCislo += 1
            Dim lSNAPDataSource As New SNAPDataSource
            lSNAPDataSource.oDataSource = New DataSourceInfo(pNazov, pXpc)
            lSNAPDataSource.typDS = typDS
            ZoznamDataSource.Add(pNazov, lSNAPDataSource)

        End If
    End Sub


    Public Overloads Sub AddCollection(pNazov As String, pXpc As XPServerCollectionSourceSun, typDS As Integer)
        If pXpc IsNot Nothing Then

            If pNazov Is Nothing Then AplikaciaData.NazovTabulkyXPClassInfo(eTypSlova.Jednotne, pXpc.ObjectClassInfo, pNazov)

            If String.IsNullOrEmpty(pNazov) Then
                pNazov = pXpc.ObjectClassInfo.ClassType.Name.ToString()
            End If

            PorCislo += 1
            Dim lSNAPDataSource As New SNAPDataSource
            lSNAPDataSource.oDataSource = New DataSourceInfo(pNazov, pXpc)
            lSNAPDataSource.typDS = typDS
            ZoznamDataSource.Add(pNazov, lSNAPDataSource)

        End If
    End Sub

    Public Sub NaplnControl(ByVal SnapControl1 As DevExpress.Snap.SnapControl)

        SnapControl1.Document.DataSources.Clear()

        ' BeginUpdate and EndUpdate bracket all changes, so the document is refreshed once rather
        ' than per added source or parameter.
        SnapControl1.Document.BeginUpdate()

        SnapControl1.Options.Fields.UseCurrentCultureDateTimeFormat = True

        ' Sources are added in dictionary enumeration order.
        For Each itemX As KeyValuePair(Of String, SNAPDataSource) In ZoznamDataSource
            SnapControl1.Document.DataSources.Add(itemX.Value.oDataSource)
        Next

        ' Parameters
        SnapControl1.Document.Parameters.Clear()

        For Each item As API.Parameter In Parametre
            SnapControl1.Document.Parameters.Add(item)
        Next

        ' Always appended after the caller's parameters, holding today's date as text in
        ' day.month.year form with two-digit day and month.
        Dim param = New API.Parameter()
        param.Name = "Aktuálny_dátum"
        param.Type = GetType(String)
        param.Value = Today.ToString("dd.MM.yyyy")
        SnapControl1.Document.Parameters.Add(param)

        ' Re-evaluates fields so they pick up the new sources and parameter values before the
        ' update is closed.
        SnapControl1.Document.Fields.Update()
        SnapControl1.Document.EndUpdate()
    End Sub

    Public Overridable Sub SetReportParameter(paramData As String, paramName As String)
        PridajParameter(paramData, paramName)
    End Sub

    ''' <summary>
    ''' Creates a String-typed parameter only when none has this name, then re-reads it from the
    ''' collection. Repeated calls with one name overwrite its value instead of adding duplicates.
    ''' </summary>
    Private Sub PridajParameter(paramData As String, paramName As String)

        Dim newParameter = New API.Parameter()
        Dim param = Parametre(paramName)
        If param Is Nothing Then
            newParameter.Name = paramName
            newParameter.Type = GetType(String)
            Parametre.Add(newParameter)
            param = Parametre(paramName)

        End If
        param.Value = paramData
    End Sub


End Class
