''' <summary>
''' Searches stored records for a piece of text across a comma-separated list of tables, running
''' inside a BackgroundWorker and sending everything back through its progress reports. NajdiText
''' splits the list, loads each table's tZoznamStlpcov column list, resolves the XPO class info and,
''' for types with a LogText property, calls DajDataZTabuly. That method builds an XpViewSun whose
''' filter ORs a LIKE condition over every persistent string column, skipping names VyhodLogString
''' rejects. Status messages go out through Informuj with percentage 10 and each found view through
''' dajNajdene with percentage 20. Cancellation is checked after each table and each column, setting
''' skoncim.
''' </summary>
Public Class FullTextFinder


    Private oAplikaciaData As AplikaciaData
    Public uow As UnitOfWorkSun
    Dim zoznamTabuliek As String = String.Empty
    ''' <summary>
    ''' Comma-separated full type names, in the same form as the list NajdiText accepts and splits.
    ''' </summary>
    Public PovolenTabulky As String = "ObneDor.EcoSun.Data.tOrganizacia,ObneDor.EcoSun.Data.tPrevadzka,ObneDor.EcoSun.Data.tOsoba,ObneDor.EcoSun.Data.tPripad,ObneDor.EcoSun.Data.tUloha,ObneDor.EcoSun.Data.tZariadenie,ObneDor.EcoSun.Data.tPriloha,ObneDor.EcoSun.Data.tAdresa,ObneDor.EcoSun.Data.tKomunikacneCislo,ObneDor.EcoSun.Data.tSprava,ObneDor.EcoSun.Data.tKomoditaBurza"
    Private worker As System.ComponentModel.BackgroundWorker
    Public CoHladam As String = "?"
    ''' <summary>
    ''' Full type name compared with a member's StorageType, so only string columns get a LIKE
    ''' condition.
    ''' </summary>
    Public Const typStlpca As String = "System.String"
    ''' <summary>
    ''' Counts reported results; NajdiText resets it on every call.
    ''' </summary>
    Private pocnajdeni As Integer = 0
    ''' <summary>
    ''' Counts DajDataZTabuly calls for the life of the object and is sent as infoValue; NajdiText
    ''' does not reset it.
    ''' </summary>
    Private pocMy As Integer = 0
    Private skoncim As Boolean = False

    ''' <summary>
    ''' The finder opens its own UnitOfWorkSun. The worker must have WorkerReportsProgress enabled,
    ''' because every status message and result goes out through ReportProgress.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData, lworker As System.ComponentModel.BackgroundWorker)
        MyBase.New()
        Me.oAplikaciaData = lAplikaciaData
        Me.uow = New UnitOfWorkSun(Me.oAplikaciaData)
        Me.worker = lworker
    End Sub

    Public tabulky As String()
    ''' <summary>
    ''' A Nothing argument keeps the previous list. Split does not trim, so "A, B" gives {"A", "
    ''' B"}, and entries are trimmed where they are used.
    ''' </summary>
    Private Sub SetTabulkyArray(lzoznamTabuliek As String)
        If lzoznamTabuliek IsNot Nothing Then
            Me.zoznamTabuliek = lzoznamTabuliek
        End If
        Me.tabulky = Split(Me.zoznamTabuliek, ",")
    End Sub
    Public Function NajdiText(lHladanyText As String, lzoznamTabuliek As String) As String

        ' A null or empty table list returns "??" before the stored list is touched.
        If String.IsNullOrEmpty(lzoznamTabuliek) Then Return "??"
        Me.SetTabulkyArray(lzoznamTabuliek)
        ' An empty search text returns "?", but only after the table list has already been stored.
        If lHladanyText IsNot Nothing Then If String.IsNullOrEmpty(lHladanyText) Then Return "?"
        Me.CoHladam = lHladanyText
        pocnajdeni = 0

        Dim obj As XPObjectObneDor
        Dim pocet As Integer = 0
        Dim tZoznamStlpcov As tZoznamStlpcov = Nothing
        Dim ViewData As DevExpress.Xpo.XPView

        Dim NazovAssembly As String = My.Application.Info.AssemblyName
        Dim pPomenovanieTabulky As String
        Dim NazovTabulky As String
        Dim ClassInfo As DevExpress.Xpo.Metadata.XPClassInfo
        Dim VyslednyTypTabulky As Type
        Dim vysledok As NajdeneFullText = Nothing
        ' The first status carries twice the table count as text and infoValue -1.
        Informuj(My.Resources.Hľadanie_v_tabuľkách, String.Empty, (tabulky.Length * 2).ToString, infoValue:=-1)

        Dim i As Integer = 0

        Dim format As String
            Dim Rola As String = Nothing
            For Each oTab As String In tabulky
                ' Tables that have no matching column list are skipped, but the cancellation check
                ' below still runs for them.
                obj = uow.FindObject(Of tZoznamStlpcov)(DajCriteriaZoznamuStlpcov(oTab.ToString.Trim, Rola, pocet, ""))
                If obj IsNot Nothing Then
                    tZoznamStlpcov = obj
                    NazovTabulky = tZoznamStlpcov.Tabulka
                    ClassInfo = uow.GetClassInfo(NazovAssembly, NazovTabulky)
                    VyslednyTypTabulky = ClassInfo.ClassType
                    pPomenovanieTabulky = ClassInfo.ClassType.Name
                    AplikaciaData.NazovTabulkyXPClassInfo(eTypSlova.Množné, ClassInfo, pPomenovanieTabulky)
                    ' i counts only the tables actually searched, so the third searched table out
                    ' of five listed gives " (3 / 5)" even if it sits later in the list.
                    format = String.Format(" ({1} / {0})", tabulky.Length, i + 1)
                    ' Only types that expose LogText are searched, because the view always
                    ' requests [LogText].
                    If VyslednyTypTabulky.GetProperty("LogText") IsNot Nothing Then
                        ViewData = Me.DajDataZTabuly(tZoznamStlpcov, VyslednyTypTabulky, ClassInfo, format, pPomenovanieTabulky)
                        i += 1
                        If ViewData IsNot Nothing Then
                            ' Each non-null view is reported straight away as one result rather
                            ' than collected.
                            dajNajdene(New NajdeneFullText(ViewData, VyslednyTypTabulky, tZoznamStlpcov, CoHladam, format, pPomenovanieTabulky))
                        End If
                    End If
                End If
                If worker.CancellationPending Then
                    skoncim = True
                    Exit For
                End If
            Next

        ' Always returns an empty string when the loop ends; results reach the caller only through
        ' progress reports.
        Return String.Empty
    End Function
    ''' <summary>
    ''' Follows a dotted path one member at a time. For "Adresa.Mesto" it gets Adresa, switches to
    ''' the class info of its StorageType and returns the Mesto member there. A name without a dot
    ''' returns Nothing, so callers fall back to a direct GetMember. A missing intermediate member
    ''' ends the walk.
    ''' </summary>
    Public Shared Function ParsujMemeber(member As String, myClassInfo As DevExpress.Xpo.Metadata.XPClassInfo, lUow As UnitOfWorkSun) As DevExpress.Xpo.Metadata.XPMemberInfo
        Dim field() As String = member.Split("."c)
        If field.Length <= 1 Then Return Nothing
        Dim OdpovedMemberInfo As DevExpress.Xpo.Metadata.XPMemberInfo = Nothing
        For f As Integer = 0 To field.Length - 1
            Try
                OdpovedMemberInfo = myClassInfo.GetMember(field(f))
            Catch ex As Exception
            End Try
            If f = field.Length - 1 Then Exit For
            If OdpovedMemberInfo IsNot Nothing Then
                myClassInfo = lUow.GetClassInfo(OdpovedMemberInfo.StorageType)
            Else
                Exit For
            End If
        Next
        Return OdpovedMemberInfo
    End Function
    Private Function DajDataZTabuly(lTZoznamStlpcov As tZoznamStlpcov, VyslednyTypTabulky As Type, myClassInfo As DevExpress.Xpo.Metadata.XPClassInfo, lFormat As String, PomenovanieTabulky As String) As DevExpress.Xpo.XPView
        Dim d0, d1 As DevExpress.Data.Filtering.CriteriaOperator
        d0 = Nothing : d1 = Nothing
        Dim uplView As ObneDor.Fw.Data.XpViewSun = Nothing
        Dim PocetPridanychFiltrov As Integer = 0
        pocMy += 1
        Dim uplClassInfoMy As DevExpress.Xpo.Metadata.XPClassInfo = myClassInfo
        Informuj(String.Format("{0} {1}", PomenovanieTabulky, lFormat), String.Empty, String.Empty, infoValue:=pocMy)
        uplView = New ObneDor.Fw.Data.XpViewSun(Me.uow, VyslednyTypTabulky)
        uplView.NoSecurity = True

        ' Oid and LogText are always the first two view columns, under the names OidZaznamu and
        ' LogText, whatever columns match.
        uplView.Properties.Add(New DevExpress.Xpo.ViewProperty("OidZaznamu", DevExpress.Xpo.SortDirection.None, "[Oid]", False, True))
        uplView.Properties.Add(New DevExpress.Xpo.ViewProperty("LogText", DevExpress.Xpo.SortDirection.None, "[LogText]", False, True))

        For Each uplItemStlpec In lTZoznamStlpcov.Stlpce
            If Not VyhodLogString(uplItemStlpec.Stlpec) Then
                ' Columns defined by an expression are skipped, since they cannot be matched as
                ' stored fields.
                If Not String.IsNullOrEmpty(uplItemStlpec.ExpresionVyraz) Then Continue For
                Dim mm As DevExpress.Xpo.Metadata.XPMemberInfo = ParsujMemeber(uplItemStlpec.Stlpec, uplClassInfoMy, Me.uow)

                ' Plain names, for which ParsujMemeber returns Nothing, are looked up directly on
                ' the class.
                If mm Is Nothing Then
                    Try
                        mm = uplClassInfoMy.GetMember(uplItemStlpec.Stlpec)
                    Catch ex As Exception
                        mm = Nothing
                    End Try
                End If
                If mm IsNot Nothing Then
                    If mm.IsPersistent Then
                        If mm.StorageType.FullName.Equals(typStlpca) Then
                            PocetPridanychFiltrov += 1
                            ' Searching "Novak" gives "( Name LIKE ? )" with the parameter
                            ' "%Novak%", a contains match. On the first column d0 is Nothing, and
                            ' CriteriaOperator.Or leaves just d1.
                            d1 = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("( {0} LIKE ? )", uplItemStlpec.Stlpec), "%" & Me.CoHladam.ToString & "%")
                            d0 = DevExpress.Data.Filtering.CriteriaOperator.Or(d0, d1)
                            ' Each matched column is also added to the view under its own path, so
                            ' it can be shown next to the hit.
                            uplView.Properties.Add(New DevExpress.Xpo.ViewProperty(uplItemStlpec.Stlpec, DevExpress.Xpo.SortDirection.None, "[" + uplItemStlpec.Stlpec + "]", False, True))
                        End If
                    End If
                End If
            End If
            If worker.CancellationPending Then
                skoncim = True
                Exit For
            End If
        Next
        ' The combined OR becomes the filter only when at least one string column added a
        ' condition.
        If PocetPridanychFiltrov > 0 Then
            uplView.Filter = d0
            If uplView.Count > 0 Then Return uplView
        End If
        Return uplView

    End Function
    ''' <summary>
    ''' Trimmed, case-insensitive comparison with fixed audit, owner and password column names; "
    ''' heslo " gives True and Nothing gives False.
    ''' </summary>
    Public Shared Function VyhodLogString(lLTStlpecStlpecToUpper As String) As Boolean
        If lLTStlpecStlpecToUpper Is Nothing Then Return False
        lLTStlpecStlpecToUpper = lLTStlpecStlpecToUpper.ToUpper.Trim
        If lLTStlpecStlpecToUpper.Equals("LOGSTRING") _
            Or lLTStlpecStlpecToUpper.Equals("LOGVYTVORILLOGIN") _
            Or lLTStlpecStlpecToUpper.Equals("LOGZMENILLOGIN") _
            Or lLTStlpecStlpecToUpper.Equals("LOGDATUMVYTVORENIA") _
            Or lLTStlpecStlpecToUpper.Equals("VLASTNIKZAZNAMU") _
            Or lLTStlpecStlpecToUpper.Equals("LOGDATUMZMENY") _
            Or lLTStlpecStlpecToUpper.Equals("HESLO") _
            Or lLTStlpecStlpecToUpper.Equals("WEBHESLO") Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Packs four values into an object array with percentage 10, so the ProgressChanged handler
    ''' can tell status messages from results, which use 20.
    ''' </summary>
    Public Sub Informuj(info1 As String, info2 As String, info3 As String, infoValue As Integer)
        If worker.CancellationPending Then skoncim = True
        worker.ReportProgress(10, New Object() {info1, info2, info3, infoValue})
    End Sub
    ''' <summary>
    ''' Holds one table's result view with its type, column list, search text, progress text and
    ''' display name.
    ''' </summary>
    Public Class NajdeneFullText
        Public TabulkaData As DevExpress.Xpo.XPView = Nothing
        Public TypTabulky As Type = Nothing
        Public ZoznamStlpcov As tZoznamStlpcov = Nothing
        Public CoHladam As String
        Public TextInfo As String
        Public PomenovanieTabulky As String

        Public Sub New(odpovedXpView As DevExpress.Xpo.XPView, lVyslednyTypTabulky As Type, lZoznamStlpcov As tZoznamStlpcov, LCoHladam As String, lTextInfo As String, lPomenovanieTabulky As String)
            Me.TabulkaData = odpovedXpView
            Me.TypTabulky = lVyslednyTypTabulky
            Me.ZoznamStlpcov = lZoznamStlpcov
            Me.CoHladam = LCoHladam
            Me.TextInfo = lTextInfo
            Me.PomenovanieTabulky = lPomenovanieTabulky
        End Sub
    End Class

    Public Event NajdenyZoznam As EventHandler

    Private Sub dajNajdene(lNajdeneFullText As NajdeneFullText)
        If worker.CancellationPending Then skoncim = True
        pocnajdeni += 1
        worker.ReportProgress(20, New Object() {lNajdeneFullText})
    End Sub
End Class
