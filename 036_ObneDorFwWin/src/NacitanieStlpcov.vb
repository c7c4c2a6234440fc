' Builds saved column layouts and applies them to DevExpress grids, banded grids, tree lists and
' pivot grids. A layout is a persisted tZoznamStlpcov that holds the tStlpec rows for one object
' type and one column-set postfix. SetGridColumns and SetTreeColumns look for a layout first in
' the shared AplikaciaData.KolekciaStlpcov cache and then in the unit of work;
' SetPivotTableColumns looks only in the unit of work. When nothing is stored, a layout is
' restored from the default database or generated. Each row is checked against XPO class metadata
' or its own expression and becomes a column, band or pivot field, with PridajStlpceDoView
' applying type formats, captions and summaries. GetObjectGridColumns reads XPO member metadata
' and attributes into XPOColumn descriptions, and DefinovanieStlpcovForm runs the column editor
' dialog and then removes the cached layout so the next load reads the stored one.
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.XtraPivotGrid
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Per-instance state serves only the column editor dialog. Every other member is shared and works
''' through the AplikaciaData it receives, whose KolekciaStlpcov dictionary caches loaded column
''' lists so later views of the same type and postfix skip the database query.
''' </summary>
Public Class NacitanieStlpcov
    Private prechod As Integer
    ''' <summary>
    ''' Shared depth limit checked first in the recursive private DoplnPrednastavene: a call returns
    ''' at once when its running depth equals this value. With the value 1 and a start depth of 0, a
    ''' reference column raises the depth to 1 and the nested call returns immediately, so only the
    ''' root type's own non-reference columns are stored.
    ''' </summary>
    Public Shared HlbkaVnorenia As Integer = 1
    ''' <summary>
    ''' Set by DefinovanieStlpcovForm to the type whose column list the dialog edits.
    ''' </summary>
    Public TypObjektu As Type
    Public oAplikaciaData As AplikaciaData
    ''' <summary>
    ''' When True, DefinovanieStlpcovForm moves the PivotT and SumaryPivot columns of the dialog
    ''' tree to visible positions 1 and 2 before showing it, so it must be set before that call.
    ''' </summary>
    Public JePivot As Boolean = False
    Private Shared repositoryItemHyperLinkEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit = Nothing
    Public Sub New(lAplikaciaData As AplikaciaData)
        oAplikaciaData = lAplikaciaData
    End Sub
    ''' <summary>
    ''' Prepares the DefinovanieStlpcov dialog for lTypNacitavanehoObjektu, shows it modally and
    ''' returns its DialogResult. The column tree is built first and, when nacitaj is True, filled
    ''' from stored data; KohoNajst, if given, chooses the node that gets focus. Whatever the
    ''' result, the cached column list for the type and the panel's postfix is removed afterwards.
    ''' The next SetGridColumns call for that view then misses the cache and reads the list again
    ''' from the unit of work.
    ''' </summary>
    Public Function DefinovanieStlpcovForm(ByVal lTypNacitavanehoObjektu As System.Type, nacitaj As Boolean, KohoNajst As String, lAplikaciaWin As Fw.Win.AplikaciaWin, lGridView1 As Object, lpanel As IPanelStlpce) As System.Windows.Forms.DialogResult
        TypObjektu = lTypNacitavanehoObjektu
        With New DefinovanieStlpcov(lAplikaciaWin, lGridView1, lTypNacitavanehoObjektu, lpanel)
            .UPanelTreeStlpce1.TypNacitavanehoObjektu = lTypNacitavanehoObjektu
            ' Turns on the auto filter row with Smart filtering and a recently used filter list,
            ' so columns can be found by typing in the dialog tree.
            .UPanelTreeStlpce1.BTreeList1.OptionsBehavior.EnableFiltering = True
            .UPanelTreeStlpce1.BTreeList1.OptionsView.ShowAutoFilterRow = True
            .UPanelTreeStlpce1.BTreeList1.OptionsFilter.FilterMode = DevExpress.XtraTreeList.FilterMode.Smart
            .UPanelTreeStlpce1.BTreeList1.OptionsFilter.AllowMRUFilterList = True

            ' The tree is built before it is optionally filled from stored data. The steps below
            ' index Nodes(0), so building must yield at least one root node.
            .UPanelTreeStlpce1.VyrobTreeView()
            If nacitaj Then
                .UPanelTreeStlpce1.NacitajTreeZData()
            End If
            ' Everything is collapsed and then only the first root node is opened, giving a
            ' one-level view to start from.
            .UPanelTreeStlpce1.BTreeList1.CollapseAll()
            .UPanelTreeStlpce1.BTreeList1.Nodes(0).Expanded = True
            ' A non-empty KohoNajst is passed to NastavFocusTreeList to focus a matching node;
            ' otherwise focus goes to the first root node.
            If Not String.IsNullOrEmpty(KohoNajst) Then
                .UPanelTreeStlpce1.NastavFocusTreeList(KohoNajst)
            Else
                .UPanelTreeStlpce1.BTreeList1.FocusedNode = .UPanelTreeStlpce1.BTreeList1.Nodes(0)
            End If
            'pri nastaveni pivot objektu defaultne nastavim ze chcem zobrazit v stlpcoch sumaru a pivot sumaru
            If JePivot Then
                Dim colX As DevExpress.XtraTreeList.Columns.TreeListColumn = Nothing
                ' ColumnByFieldName returns Nothing when the tree has no such column, so each move
                ' is guarded.
                colX = .UPanelTreeStlpce1.BTreeList1.Columns.ColumnByFieldName("PivotT")
                If colX IsNot Nothing Then
                    colX.VisibleIndex = 1
                End If

                colX = .UPanelTreeStlpce1.BTreeList1.Columns.ColumnByFieldName("SumaryPivot")
                If colX IsNot Nothing Then
                    colX.VisibleIndex = 2
                End If

            End If

            ' ShowDialog blocks until the dialog closes, and only then is the cache entry dropped,
            ' so changes made in the dialog are picked up on the next load.
            .ShowDialog()
            ' The key is the type's full name followed by the panel postfix;
            ' ZmazvZoznamDictionaryStlpcov lowercases it before removing.
            ZmazvZoznamDictionaryStlpcov(lTypNacitavanehoObjektu.ToString() & lpanel.StlpcePostFix, lAplikaciaWin.AplikaciaData)
            Return .DialogResult
        End With
    End Function

    ''' <summary>
    ''' Looks up XPO class metadata for objectType in DictionarySun and delegates to the metadata
    ''' overload. A type unknown to the dictionary yields an empty Collection rather than Nothing.
    ''' </summary>
    Public Shared Function GetObjectGridColumns(objectType As Type, ObjectXpo As XPOColumn, oAplikaciaData As AplikaciaData, NedavajDotNetPolia As Boolean) As Collection
        Dim obj As DevExpress.Xpo.Metadata.XPClassInfo = oAplikaciaData.DictionarySun.GetClassInfo(objectType)
        If obj IsNot Nothing Then
            Return GetObjectGridColumns(obj, New Collection(), objectType, ObjectXpo, oAplikaciaData, NedavajDotNetPolia)
        Else
            Return New Collection
        End If
    End Function


    ''' <summary>
    ''' Turns each public, non-service, non-collection member of the XPO class into an XPOColumn.
    ''' Field name, caption, visibility, grouping and form name come from the member and its
    ''' attributes, and results keep member order. Left out are members hidden by ShowInGrid,
    ''' read-only non-aliased members when NedavajDotNetPolia is True, and items whose Visible ends
    ''' as InGrid.YesIfBased.
    ''' </summary>
    Public Shared Function GetObjectGridColumns(xpoInfo As DevExpress.Xpo.Metadata.XPClassInfo, processed As Collection, objectType As Type, ObjectXpo As XPOColumn, oAplikaciaData As AplikaciaData, NedavajDotNetPolia As Boolean) As Collection
        Dim result As New Collection
        ' Set once any persistent or aliased member has been visited and never reset inside the
        ' loop, so the ShowInGrid check below depends on member order. A non-persistent attributed
        ' member visited before any persistent one is dropped, while the same member visited later
        ' is kept.
        Dim IsDcxPersist As Boolean = False
        For Each member As DevExpress.Xpo.Metadata.XPMemberInfo In xpoInfo.Members

            ' Members typed as XPCollectionSun, or whose type's grandparent class is
            ' XPBaseCollection, take the empty branch and produce no column.
            If member.MemberType.Equals(GetType(XPCollectionSun)) Or
               (member.MemberType.BaseType IsNot Nothing AndAlso
               member.MemberType.BaseType.BaseType IsNot Nothing AndAlso
               member.MemberType.BaseType.BaseType.Equals(GetType(DevExpress.Xpo.XPBaseCollection)))
            Else
                ' Any other member that XPO reports as a collection is skipped as well.
                If member.IsCollection Then
                    Continue For
                End If
                'zistujem ci je persistent tabulka
                If member.IsPersistent Or member.IsAliased Then
                    IsDcxPersist = True
                End If

                ' XPO service fields are excluded, and only public members become columns.
                If Not TypeOf member Is DevExpress.Xpo.Metadata.Helpers.ServiceField Then
                    If member.IsPublic Then
                        Dim item As XPOColumn = New XPOColumn
                        'nastavenie FieldName nech je z Dictionary
                        item.Caption = member.DisplayName
                        ' FieldName starts as the mapped database column. When a mapping exists
                        ' and differs from the property name, the property name wins, so with any
                        ' mapping set the field name ends up as member.Name; for example, property
                        ' Nazov mapped to NAZOV_X gives Nazov. When MappingField is Nothing,
                        ' FieldName stays Nothing unless a later step fills it.
                        item.FieldName = member.MappingField
                        If member.MappingField IsNot Nothing And member.MappingField <> member.Name Then
                            item.FieldName = member.Name
                        End If
                        If member.IsPublic Then
                            'zistenie viditelnosti z InGrid atribut
                            If member.HasAttribute(GetType(ShowInGridAttribute)) Then
                                Dim showAttr As ShowInGridAttribute = member.GetAttributeInfo(GetType(ShowInGridAttribute))
                                item.Visible = showAttr.Visible
                                If String.IsNullOrEmpty(item.FieldName) Then
                                    item.FieldName = member.Name
                                End If
                                ' An attributed member survives only with Yes or YesIfPersistent
                                ' and only once a persistent or aliased member has been seen.
                                ' Members without the attribute keep the XPOColumn's default
                                ' Visible and go on.
                                If IsDcxPersist And (showAttr.Visible = InGrid.Yes Or showAttr.Visible = InGrid.YesIfPersistent) Then
                                Else
                                    item = Nothing
                                    Continue For
                                End If
                            End If

                            ' An item counts as persistent when the member is stored or aliased,
                            ' which is the same test that sets IsDcxPersist.
                            item.IsPersistent = member.IsPersistent Or member.IsAliased

                            ' A GroupField attribute supplies the group field name and marks the
                            ' item as enumTypDat.Ciselnik.
                            If member.HasAttribute(GetType(GroupFieldAttribute)) Then
                                Dim showAttr As GroupFieldAttribute = member.GetAttributeInfo(GetType(GroupFieldAttribute))
                                item.GroupFieldName = showAttr.GroupFieldName
                                item.IsGroup = enumTypDat.Ciselnik
                            End If

                            If member.HasAttribute(GetType(DisplayNameFormAttribute)) Then
                                Dim showAttr As DisplayNameFormAttribute = member.GetAttributeInfo(GetType(DisplayNameFormAttribute))
                                item.FormNazov = showAttr.FormNazov
                            End If
                            'tu som dal nahradu propery namu im
                            If member.IsAliased Then
                                ' Aliased members always use the property name, overriding any
                                ' field name set above.
                                item.FieldName = member.Name
                            End If
                            ' The caption falls back to the field name when the member has no
                            ' display name.
                            If String.IsNullOrEmpty(item.Caption) Then
                                item.Caption = item.FieldName
                            End If
                            ' With NedavajDotNetPolia True, read-only members are skipped unless
                            ' they are aliased, so non-aliased read-only properties produce no
                            ' column.
                            If NedavajDotNetPolia AndAlso (member IsNot Nothing AndAlso (member.IsReadOnly AndAlso Not member.IsAliased)) Then
                                Continue For
                            End If

                            ' At least one of the three texts must be non-empty. NastavCaptions,
                            ' NastavReferencie and PoskladajCaption then run in that order, the
                            ' last one with the parent column ObjectXpo.
                            If Not String.IsNullOrEmpty(item.FormNazov) _
                                Or Not String.IsNullOrEmpty(item.Caption) _
                                Or Not String.IsNullOrEmpty(item.FieldName) Then
                                item.NastavCaptions(oAplikaciaData, member)
                                item.NastavReferencie(member)
                                item.PoskladajCaption(ObjectXpo)
                                ' Items whose visibility ends as InGrid.YesIfBased are prepared
                                ' but not returned.
                                If item.Visible <> InGrid.YesIfBased Then
                                    result.Add(item)
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next
        Return result
    End Function
    ''' <summary>
    ''' Ensures a stored column list exists for the type, the postfix and the preset number
    ''' LPrednastaveny. When none is found, a new default list is created, receives its starting
    ''' column and is committed; an existing list is left unchanged.
    ''' </summary>
    Public Shared Sub DoplnPrednastavene(uow As UnitOfWorkSun, ltypObje As Type, lStlpcePostFix As String, lDisplayableProperties As String, LPrednastaveny As Integer)

        'ak je už nahodou vytvorený zoznam s nejakými stĺpcami
        Dim ZoznamStlpcov As tZoznamStlpcov
        ' The criteria come from GlobalData.DajCriteriaZoznamuStlpcov with the type's full name,
        ' the postfix, the preset number and an empty last argument. The callers shown pass 0 and
        ' 1 as preset numbers.
        ZoznamStlpcov = uow.FindObject(Of tZoznamStlpcov)(GlobalData.DajCriteriaZoznamuStlpcov(ltypObje.ToString, lStlpcePostFix, LPrednastaveny, ""))
        If ZoznamStlpcov Is Nothing Then
            ZoznamStlpcov = New tZoznamStlpcov(uow)
            ' For example, "Oid;Nazov;" splits into Oid, Nazov and an empty last element.
            Dim poleDispProp As String() = lDisplayableProperties.Split(";")
            ZoznamStlpcov.Tabulka = ltypObje.ToString
            ZoznamStlpcov.Defaultny = True
            ZoznamStlpcov.StlpcePostFix = lStlpcePostFix
            ZoznamStlpcov.Prednastaveny = LPrednastaveny
            ' Whatever lDisplayableProperties holds, the new list receives the single Oid column
            ' from DoplnPrednastaveneJeden.
            DoplnPrednastaveneExtracted(uow, ltypObje, ZoznamStlpcov, poleDispProp)
        End If

    End Sub


    ''' <summary>
    ''' Adds the Oid column to the list and commits the whole unit of work. The commit also saves a
    ''' new list the caller created in the same unit.
    ''' </summary>
    Private Shared Sub DoplnPrednastaveneExtracted(uow As UnitOfWorkSun, ltypObje As Type, ByVal ZoznamStlpcov As tZoznamStlpcov, poleDispProp As String())
        Dim HlbkaVnorenia As Integer = 0
        DoplnPrednastaveneJeden(uow, ltypObje, ZoznamStlpcov)
        uow.CommitChanges()
    End Sub

    ''' <summary>
    ''' Builds one visible Oid column with the same caption in both languages, typed System.String
    ''' and marked EnumWebVisible.NenajdeStlpec. It appends the column to the list's Stlpce without
    ''' committing.
    ''' </summary>
    Private Shared Sub DoplnPrednastaveneJeden(uow As UnitOfWorkSun, ltypObje As Type, ByRef lZoznamStlpcov As tZoznamStlpcov)
        Dim lTStlpec As tStlpec = New tStlpec(uow)
        lTStlpec.GridCaptionSK = "Oid"
        lTStlpec.GridCaptionEN = "Oid"
        lTStlpec.Stlpec = "Oid"
        lTStlpec.TypPola = "System.String"
        lTStlpec.GridWebVisible = EnumWebVisible.NenajdeStlpec
        lTStlpec.GridVisible = True
        lZoznamStlpcov.Stlpce.Add(lTStlpec)
    End Sub


    ''' <summary>
    ''' Recursively walks the XPOColumns of ltypObje and stores a tStlpec for each plain field,
    ''' descending into reference columns until the shared depth limit is reached. lHlbkaVnorenia is
    ''' ByRef and is raised before and lowered after each nested call, so it is back at its entry
    ''' value once a reference column is done.
    ''' </summary>
    Private Shared Sub DoplnPrednastavene(uow As UnitOfWorkSun, ltypObje As Type, ByRef lZoznamStlpcov As tZoznamStlpcov, ByRef lHlbkaVnorenia As Integer, lpoleDispProp As String(), lPomZoznam As PomZoznam)
        ' Stops descending once the running depth reaches the shared limit HlbkaVnorenia.
        If lHlbkaVnorenia = HlbkaVnorenia Then Exit Sub
        Dim NazovVnorenia As String = ""
        Dim NazovVnoreniaC As String = ""
        ' Metadata columns are read with no parent column and with read-only properties included.
        Dim lColl As Collection = Fw.Win.NacitanieStlpcov.GetObjectGridColumns(ltypObje, Nothing, uow.AplikaciaData, False)
        For Each ObjectXpoColumn As XPOColumn In lColl
            Dim lTStlpec As tStlpec
            Dim member As Type = ObjectXpoColumn.ReferenceType
            ' A column without a ReferenceType is stored as a field; one with a ReferenceType
            ' points to another type and is expanded through recursion.
            If member Is Nothing Then
                If ObjectXpoColumn.FieldName Is Nothing Then
                    Continue For
                End If
                lTStlpec = New tStlpec(uow)
                lTStlpec.GridCaptionSK = ObjectXpoColumn.Header_SK
                ' Empty Slovak or English headers fall back to the field name, so every stored row
                ' has both captions.
                If String.IsNullOrEmpty(lTStlpec.GridCaptionSK) Then
                    lTStlpec.GridCaptionSK = ObjectXpoColumn.FieldName
                End If
                lTStlpec.GridCaptionEN = ObjectXpoColumn.Header_EN
                If String.IsNullOrEmpty(lTStlpec.GridCaptionEN) Then
                    lTStlpec.GridCaptionEN = ObjectXpoColumn.FieldName
                End If
                lTStlpec.Stlpec = ObjectXpoColumn.FieldName
                lTStlpec.TypPola = ObjectXpoColumn.StorageType.ToString
                lTStlpec.GridWebVisible = EnumWebVisible.NenajdeStlpec
                ' Inside a nested call the field name is prefixed with the path collected so far
                ' in lPomZoznam.NazVnor.
                If Not String.IsNullOrEmpty(lPomZoznam.NazVnor) Then
                    lTStlpec.Stlpec = lPomZoznam.NazVnor & NazovVnorenia & lTStlpec.Stlpec
                End If
                ' A row is visible when its full path appears in the displayable property list,
                ' compared case-insensitively by DisplayablePropertyExists; other rows are stored
                ' hidden.
                If DisplayablePropertyExists(lTStlpec.Stlpec, lpoleDispProp) Or lpoleDispProp.Length = 0 Then
                    lTStlpec.GridVisible = True
                Else
                    lTStlpec.GridVisible = False
                End If
                ' Rows for which StlpceHelper.VyhodLogString returns True are neither saved nor
                ' added.
                If Not StlpceHelper.VyhodLogString(lTStlpec.Stlpec) Then
                    lTStlpec.Save()
                    lZoznamStlpcov.Stlpce.Add(lTStlpec)
                End If
            Else
                'dalsi vnoreny stlpec
                lHlbkaVnorenia = lHlbkaVnorenia + 1
                ' The child context carries the field path in NazVnor and the composed captions in
                ' NazVnorC, NazVnorSK and NazVnorEN, each built from this column's names and the
                ' parent's values.
                Dim lNovyPomZoznam As PomZoznam = New PomZoznam
                lNovyPomZoznam.NazVnor = lPomZoznam.NazVnor.Trim & NazovVnorenia & ObjectXpoColumn.FieldName.ToString.Trim
                Dim JeVnorenyStlpec As Boolean = True
                lNovyPomZoznam.NazVnorC = ObjectXpoColumn.Caption.ToString.Trim & NazovVnoreniaC & lPomZoznam.NazVnorC.Trim
                lNovyPomZoznam.NazVnorSK = ObjectXpoColumn.Caption.ToString.Trim & NazovVnoreniaC & lPomZoznam.NazVnorSK.Trim
                lNovyPomZoznam.NazVnorEN = ObjectXpoColumn.Caption.ToString.Trim & NazovVnoreniaC & lPomZoznam.NazVnorEN.Trim
                ' Each nested call works in the same unit of work and appends to the same
                ' lZoznamStlpcov.
                DoplnPrednastavene(uow, member, lZoznamStlpcov, lHlbkaVnorenia, lpoleDispProp, lNovyPomZoznam)
                'dolupoceital pocet rekurzii
                lHlbkaVnorenia = lHlbkaVnorenia - 1
            End If
            Dim lPrveKolo As Boolean = True
            NazovVnoreniaC = " «"
            NazovVnorenia = "."
        Next
    End Sub


    ''' <summary>
    ''' Handler for the informuj event of SpravaDefaultDatabazy. Only the three texts are passed to
    ''' Info.Vystraha; the progress value and the two flags are ignored.
    ''' </summary>
    Private Shared Sub Informuj(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)
        Info.Vystraha(info1, info2, info3)
    End Sub


    ''' <summary>
    ''' Registers a column list in the shared KolekciaStlpcov cache and returns the cached instance.
    ''' The key is Tabulka in lower case followed by StlpcePostFix as stored; for example, Tabulka
    ''' "A.Typ" with postfix "_p" gives "a.typ_p". If the key is already present, the earlier entry
    ''' is kept and returned instead of the argument.
    ''' </summary>
    Public Shared Function PridajZoznamDictionaryStlpcov(pZoznamStlpcov As tZoznamStlpcov, lAplikaciaData As AplikaciaData) As tZoznamStlpcov
        Dim lNazov As String = pZoznamStlpcov.Tabulka.ToLower
        ' Lists marked JeVolnyZoznam are never cached and come back unchanged.
        If pZoznamStlpcov.JeVolnyZoznam = False Then
            If lAplikaciaData.KolekciaStlpcov.ContainsKey(lNazov & pZoznamStlpcov.StlpcePostFix) = False Then
                lAplikaciaData.KolekciaStlpcov.Add(lNazov & pZoznamStlpcov.StlpcePostFix, pZoznamStlpcov)
            End If
            Return lAplikaciaData.KolekciaStlpcov.Item(lNazov & pZoznamStlpcov.StlpcePostFix)
        Else
            Return pZoznamStlpcov
        End If
    End Function
    'zmaze zo slovnika zoznam stlpcov pre danu tabulku
    Public Shared Function ZmazvZoznamDictionaryStlpcov(lNazov As String, lAplikaciaData As AplikaciaData) As Boolean
        ' Removes the list cached under the lowercased name and reports whether an entry was
        ' there; a missing key is not an error.
        Dim lNzv As String = lNazov.ToLower
        If lAplikaciaData.KolekciaStlpcov.ContainsKey(lNzv) Then
            lAplikaciaData.KolekciaStlpcov.Remove(lNzv)
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' V DictionaryStlpcov sa hlada zoznam stlpcov pre danu tabulku lNazov
    ''' </summary>
    Public Shared Function NajdiZoznamDictionaryStlpcov(lNazov As String, lAplikaciaData As AplikaciaData) As tZoznamStlpcov
        ' The whole name, postfix included, is lowercased before the lookup; Nothing means the
        ' list is not cached.
        Dim lNzv As String = lNazov.ToLower
        If lAplikaciaData.KolekciaStlpcov.ContainsKey(lNzv) Then
            Return lAplikaciaData.KolekciaStlpcov.Item(lNzv)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Fills View with columns from the stored column list of the source's object type. The list is
    ''' taken from the cache, then from UowStlpce, and otherwise created by
    ''' DoplnPrednastavenAkNieSu; a list not taken from the cache is then cached. Each row that has
    ''' an expression or passes GlobalData.PreverStlpce becomes a column of a banded or plain grid
    ''' view. Summaries switch on the footer, and a LINQ instant feedback source has its select list
    ''' narrowed to the added columns.
    ''' </summary>
    Public Shared Sub SetGridColumns(ByRef View As Object, ViewXPcol As Object, lAplikaciaData As AplikaciaData, ByVal lpanel As IPanelStlpce)
        Dim IsLinqQuery As Boolean = False
        Dim linqSelects As Generic.List(Of String) = Nothing
        ' With a LINQ data source, the names of added plain-grid columns are collected in
        ' linqSelects and later handed to the query as its select list.
        If lpanel IsNot Nothing Then
            If lpanel.IsLinqDatasource Then
                linqSelects = New Generic.List(Of String)
                IsLinqQuery = True
            End If
        End If

        Dim ocl As XPClassInfo = Nothing
        ' The object type comes from the data source; when it cannot be read there, the panel's
        ' DataTypeCollection is used.
        Dim TypNacitavanehoObjektu As Type = GlobalData.GetCollectionObjectType(ViewXPcol)
        If TypNacitavanehoObjektu Is Nothing Then
            If lpanel IsNot Nothing Then
                TypNacitavanehoObjektu = lpanel.DataTypeCollection
            End If
        End If
        If TypNacitavanehoObjektu IsNot Nothing Then
            Dim vsetkyStlpceString As New System.Text.StringBuilder

            'start vytvorenia zoznamu ExprerionColumn
            Dim jeAutoPopulate As Boolean
            Dim jeSumary As Boolean = False
            Dim lZoznamStlpcov As tZoznamStlpcov
            Dim NazovPrvejSkupiny As String = ""
            Dim MaSumary As Boolean = False
            Dim _uow = lAplikaciaData.UowStlpce
            Dim _nenasieldictionary As Boolean = False
            ' lpanel is read here without a Nothing check, so a panel must be supplied whenever a
            ' type is found.
            lZoznamStlpcov = NajdiZoznamDictionaryStlpcov(TypNacitavanehoObjektu.ToString() & lpanel.StlpcePostFix, lAplikaciaData)

            If lZoznamStlpcov Is Nothing Then
                ' With InTransaction, FindObject also considers objects created or changed in
                ' UowStlpce but not yet committed. Only the list with preset number 0 is looked
                ' up.
                lZoznamStlpcov = _uow.FindObject(Of tZoznamStlpcov)(PersistentCriteriaEvaluationBehavior.InTransaction, GlobalData.DajCriteriaZoznamuStlpcov(TypNacitavanehoObjektu.ToString, lpanel.StlpcePostFix, 0, ""))
                _nenasieldictionary = True
            End If
            If lZoznamStlpcov Is Nothing Then
                ' DoplnPrednastavenAkNieSu returns the list ByRef and sets _nenasieldictionary, so
                ' the caching step below also runs for a newly obtained list.
                DoplnPrednastavenAkNieSu(ViewXPcol, lAplikaciaData, IsLinqQuery, TypNacitavanehoObjektu, lZoznamStlpcov, _uow, _nenasieldictionary, lpanel)
            End If
            If lZoznamStlpcov IsNot Nothing Then
                If _nenasieldictionary Then
                    ' Only lists that did not come from the cache are registered, so a cached
                    ' entry is never replaced here.
                    PridajZoznamDictionaryStlpcov(lZoznamStlpcov, lAplikaciaData)
                End If
                'tu sa aplikuj prednastavene nie je ziadne stplce taj doplni ale iba v nedef databaze
                If lZoznamStlpcov.Stlpce.Count = 0 Then
                    ' An empty stored list first receives the Oid column, committed at once, so
                    ' the loop below has a row to apply.
                    Dim _polehodnot As String = "Oid;"
                    Dim poleDispProp As String() = _polehodnot.Split(";")
                    DoplnPrednastaveneExtracted(_uow, TypNacitavanehoObjektu, lZoznamStlpcov, poleDispProp)

                End If
                If lZoznamStlpcov.Stlpce.Count <> 0 Then


                    Dim myXPClassInfo As XPClassInfo
                    ' Class metadata from the same unit of work is used to check each row's path
                    ' and to look up band attributes.
                    myXPClassInfo = _uow.GetClassInfo(TypNacitavanehoObjektu)
                    Dim IsAfterStavebnyDenik As Boolean = False
                    Dim IsAfterPolozka As Boolean = False

                    'dalasie premenne su pre ratanie prerazdelenia poli na hlavne a next periody - zatial vypnute
                    Dim jeHlavny As Boolean = False
                    Dim jepredHlavny As Boolean = False
                    Dim lClassInfoMembre As XPMemberInfo = Nothing
                    For Each lTStlpec As tStlpec In lZoznamStlpcov.Stlpce
                        ' A row without Stlpec only records that empty rows exist. It is not
                        ' skipped and still goes through the checks below.
                        If lTStlpec.Stlpec Is Nothing Then
                            IsAfterStavebnyDenik = True
                        Else
                            ' No column is made for rows where StlpceHelper.VyhodLogString returns
                            ' True for the upper-cased, trimmed name.
                            If StlpceHelper.VyhodLogString(lTStlpec.Stlpec.ToUpper.Trim) Then
                                Continue For
                            End If
                        End If
                        vsetkyStlpceString.AppendFormat(";{0}", lTStlpec.Stlpec)
                        ' These flags are declared outside the loop, so they are reset for each
                        ' row.
                        jeAutoPopulate = False
                        jepredHlavny = jeHlavny
                        jeHlavny = False
                        jeSumary = False
                        Dim typcomboKey As String = Nothing
                        Dim typcombo As String = Nothing
                        Dim jeEnumTyp As Boolean = False
                        lClassInfoMembre = Nothing

                        ' A row is shown when it has an expression, which makes it an unbound
                        ' column, or when GlobalData.PreverStlpce accepts its path against the
                        ' class metadata. PreverStlpce also receives jeEnumTyp and
                        ' lClassInfoMembre, which the add methods read next.
                        If lTStlpec.ExpresionVyraz IsNot Nothing And Not String.IsNullOrEmpty(lTStlpec.ExpresionVyraz) Then
                            jeAutoPopulate = True
                        ElseIf GlobalData.PreverStlpce(myXPClassInfo, lTStlpec.Stlpec, jeEnumTyp, typcomboKey, lClassInfoMembre) Then
                            jeAutoPopulate = True
                        End If

                        'vojedinelych view sa stlpce pridavaju ineak
                        If TypeOf View Is DevExpress.XtraGrid.Views.BandedGrid.BandedGridView Then
                            ' Banded views also get band placement; the banded branch adds nothing
                            ' to linqSelects.
                            If jeAutoPopulate Then
                                AddColumnBanded(View, lTStlpec, MaSumary, myXPClassInfo, False, jeEnumTyp, lClassInfoMembre, lpanel)
                            End If
                        Else
                            If jeAutoPopulate Then
                                AddColumn(View, lTStlpec, MaSumary, False, jeEnumTyp, IsLinqQuery, lClassInfoMembre, lpanel)
                                If IsLinqQuery Then
                                    ' The name is collected as stored, with dots; AddColumn turns
                                    ' dots into underscores only in the grid column's FieldName.
                                    linqSelects.Add(lTStlpec.Stlpec)
                                End If
                            End If
                        End If
                    Next
                    'otestuj ci posledny riadok nema iba Stlpec=null
                    If IsAfterStavebnyDenik Then
                        'ak prisiel posledny riadok prazdny
                        If _nenasieldictionary Then
                            Dim lUnitdelete As DevExpress.Xpo.XPCollection(Of tStlpec)
                            ' When empty rows were met in a list not served from the cache, every
                            ' tStlpec in UowStlpce with both Stlpec and TypPola null is deleted
                            ' and the unit is committed. The criteria is not limited to this list.
                            lUnitdelete = New DevExpress.Xpo.XPCollection(Of tStlpec)(_uow, CriteriaOperator.Parse("isnull(Stlpec) and isnull(TypPola)"))
                            _uow.Delete(lUnitdelete)
                            _uow.CommitChanges()
                        End If
                    End If
                    ' MaSumary is set ByRef by PridajStlpceDoView for any row with a summary. The
                    ' footer is then always shown, with its height set to the row height. The cast
                    ' also covers banded views, since BandedGridView derives from GridView.
                    If MaSumary Then
                        lpanel.MaSumary = True
                        CType(View, DevExpress.XtraGrid.Views.Grid.GridView).OptionsView.GroupFooterShowMode = DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleAlways
                        CType(View, DevExpress.XtraGrid.Views.Grid.GridView).FooterPanelHeight = (CType(View, DevExpress.XtraGrid.Views.Grid.GridView)).RowHeight
                        CType(View, DevExpress.XtraGrid.Views.Grid.GridView).OptionsView.ShowFooter = True
                    End If
                End If
            End If
            'tento select sa robi iba pri prvom nacitani. Treba tahat iba potrebne stlpce
            'inak sa mozu vyskytnut dotazy s množstvami stĺpcov až 4000, co je zbytočne nákladné
            If ViewXPcol IsNot Nothing Then
                ' The exact type is compared, so a subclass of LinqInstantFeedbackSourceSun does
                ' not get the select list.
                If ViewXPcol.GetType Is GetType(LinqInstantFeedbackSourceSun) Then
                    If IsLinqQuery Then
                        CType(ViewXPcol, LinqInstantFeedbackSourceSun).QueryHelper.SetSelect(linqSelects)
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Obtains a column list when none is stored. It first tries to restore the type's list from
    ''' the default database through SpravaDefaultDatabazy, and otherwise generates lists with
    ''' preset numbers 0 and 1. It then reads preset 0 back into ZoznamStlpcov and sets
    ''' _nenasielvDictionary so the caller caches it. ViewXPcol is accessed late-bound, so it must
    ''' expose DisplayableProperties and DisplayablePropertiesSun.
    ''' </summary>
    Private Shared Sub DoplnPrednastavenAkNieSu(ViewXPcol As Object, lAplikaciaData As AplikaciaData, IsLinqQuery As Boolean, TypNacitavanehoObjektu As Type, ByRef ZoznamStlpcov As tZoznamStlpcov, uow As UnitOfWorkSun, ByRef _nenasielvDictionary As Boolean, lpanel As IPanelStlpce)
        Dim DefaultDatabase As Boolean = False
        ' For non-LINQ sources the displayable properties are reset to Oid before anything is
        ' restored or generated.
        If IsLinqQuery = False Then
            ViewXPcol.DisplayableProperties = "Oid"
        End If
        Dim sprDef As SpravaDefaultDatabazy = New SpravaDefaultDatabazy(lAplikaciaData)
        AddHandler sprDef.informuj, AddressOf Informuj
        ' ObnovZDef receives the type name, the postfix, True and the panel's Oid; a True result
        ' means the list was restored, so nothing is generated.
        If sprDef.ObnovZDef(TypNacitavanehoObjektu.ToString, lpanel.StlpcePostFix, True, lpanel.Oid) Then
            DefaultDatabase = True
        Else
            'ak sa to neda normalne na prvykrat loadnut tak volam pre 0 defaultne a potom pre 1 defaultne
            DoplnPrednastavene(uow, TypNacitavanehoObjektu, lpanel.StlpcePostFix, ViewXPcol.DisplayablePropertiesSun.ToString, 0)
            DoplnPrednastavene(uow, TypNacitavanehoObjektu, lpanel.StlpcePostFix, ViewXPcol.DisplayablePropertiesSun.ToString, 1)
            ' In debug mode the generated lists are also written with UlozDoSDF, using the same
            ' type, postfix and panel Oid.
            If Systemove.IsDebugMode Then
                sprDef.UlozDoSDF(TypNacitavanehoObjektu.ToString, lpanel.StlpcePostFix, lpanel.Oid)
            End If
        End If

        ' The connection is closed and the handler removed on both branches, so the handler does
        ' not stay attached across calls.
        sprDef.UkoncSpojenie()
        RemoveHandler sprDef.informuj, AddressOf Informuj
        ' Reads preset 0 back from the unit of work; the ByRef flag is set whether or not a list
        ' is found.
        ZoznamStlpcov = uow.FindObject(Of tZoznamStlpcov)(GlobalData.DajCriteriaZoznamuStlpcov(TypNacitavanehoObjektu.ToString, lpanel.StlpcePostFix, 0, ""))
        _nenasielvDictionary = True
        If ZoznamStlpcov Is Nothing Then
            ' As a last step, an empty DisplayableProperties becomes Oid and a preset 0 list is
            ' generated again.
            If String.IsNullOrEmpty(ViewXPcol.DisplayableProperties) Then
                ViewXPcol.DisplayableProperties = "Oid"
            End If
            DoplnPrednastavene(uow, TypNacitavanehoObjektu, lpanel.StlpcePostFix, ViewXPcol.DisplayablePropertiesSun.ToString, 0)
        End If
    End Sub

    ''' <summary>
    ''' Tree list counterpart of SetGridColumns. It resolves the column list the same way and adds a
    ''' tree column, named only by field, for each row that has an expression or passes
    ''' GlobalData.PreverStlpce. Captions, formats and summaries are not applied here.
    ''' </summary>
    Public Shared Sub SetTreeColumns(ByRef lTreeList As bTreeList, ViewXPcol As Object, lAplikaciaData As AplikaciaData)
        Dim ocl As XPClassInfo = Nothing
        Dim TypNacitavanehoObjektu As Type = GlobalData.GetCollectionObjectType(ViewXPcol)

        If TypNacitavanehoObjektu IsNot Nothing Then
            Dim vsetkyStlpceString As New System.Text.StringBuilder

            'start vytvorenia zoznamu ExprerionColumn
            Dim NazovPrvejSkupiny As String = ""
            Dim _uow = lAplikaciaData.UowStlpce
            Dim _nenasielvDitionary As Boolean = False

            ' The cache is queried with the type name alone, while the unit of work query below
            ' adds the tree list's StlpcePostFix.
            Dim ZoznamStlpcov As tZoznamStlpcov = NajdiZoznamDictionaryStlpcov(TypNacitavanehoObjektu.ToString, lAplikaciaData)

            If ZoznamStlpcov Is Nothing Then
                ZoznamStlpcov = _uow.FindObject(Of tZoznamStlpcov)(PersistentCriteriaEvaluationBehavior.InTransaction, GlobalData.DajCriteriaZoznamuStlpcov(TypNacitavanehoObjektu.ToString, lTreeList.StlpcePostFix, 0, ""))
                _nenasielvDitionary = True
            End If
            ' The restore-or-generate sequence matches DoplnPrednastavenAkNieSu, except that the
            ' source's properties become Oid only when empty and an empty Oid is passed to
            ' ObnovZDef and UlozDoSDF.
            If ZoznamStlpcov Is Nothing Then
                If String.IsNullOrEmpty(ViewXPcol.DisplayableProperties) Then
                    ViewXPcol.DisplayableProperties = "Oid"
                End If
                Dim sprDef As SpravaDefaultDatabazy = New SpravaDefaultDatabazy(lAplikaciaData)
                AddHandler sprDef.informuj, AddressOf Informuj
                ' A successful restore needs no further step, so that branch is empty.
                If sprDef.ObnovZDef(TypNacitavanehoObjektu.ToString, lTreeList.StlpcePostFix, True, "") Then
                Else
                    'ak sa to neda normalne na prvykrat loadnut tak volam pre 0 defaultne a potom pre 1 defaultne
                    DoplnPrednastavene(_uow, TypNacitavanehoObjektu, lTreeList.StlpcePostFix, ViewXPcol.DisplayablePropertiesSun.ToString, 0)
                    DoplnPrednastavene(_uow, TypNacitavanehoObjektu, lTreeList.StlpcePostFix, ViewXPcol.DisplayablePropertiesSun.ToString, 1)
                    If Systemove.IsDebugMode Then
                        sprDef.UlozDoSDF(TypNacitavanehoObjektu.ToString, lTreeList.StlpcePostFix, "")
                    End If
                End If

                sprDef.UkoncSpojenie()
                RemoveHandler sprDef.informuj, AddressOf Informuj

                ' Reads preset 0 back after restoring or generating and marks the list for
                ' caching.
                ZoznamStlpcov = _uow.FindObject(Of tZoznamStlpcov)(GlobalData.DajCriteriaZoznamuStlpcov(TypNacitavanehoObjektu.ToString, lTreeList.StlpcePostFix, 0, ""))
                _nenasielvDitionary = True
            End If
            If ZoznamStlpcov Is Nothing Then
                If String.IsNullOrEmpty(ViewXPcol.DisplayableProperties) Then
                    ViewXPcol.DisplayableProperties = "Oid"
                End If
                DoplnPrednastavene(_uow, TypNacitavanehoObjektu, lTreeList.StlpcePostFix, ViewXPcol.DisplayablePropertiesSun.ToString, 0)
            End If
            If ZoznamStlpcov IsNot Nothing Then
                'pridanie zoznamu stlpcov do dictionary
                If _nenasielvDitionary Then
                    ' Registers the list under its Tabulka plus postfix.
                    PridajZoznamDictionaryStlpcov(ZoznamStlpcov, lAplikaciaData)
                End If
                'tu sa aplikuj prednastavene nie je ziadne stplce taj doplni ale iba v nedef databaze
                If ZoznamStlpcov.Stlpce.Count = 0 Then
                    Dim _polehodnot As String = "Oid;"
                    Dim poleDispProp As String() = _polehodnot.Split(";")
                    DoplnPrednastaveneExtracted(_uow, TypNacitavanehoObjektu, ZoznamStlpcov, poleDispProp)

                End If
                If ZoznamStlpcov.Stlpce.Count <> 0 Then
                    ocl = _uow.GetClassInfo(TypNacitavanehoObjektu)
                    Dim IsAfterStavebnyDenik As Boolean = False
                    Dim IsAfterPolozka As Boolean = False
                    ' Rows are processed as in SetGridColumns: rows without Stlpec mark cleanup,
                    ' VyhodLogString rows are skipped, and the rest are checked for an expression
                    ' or a valid path.
                    For Each lTStlpec As tStlpec In ZoznamStlpcov.Stlpce

                        If lTStlpec.Stlpec Is Nothing Then
                            IsAfterStavebnyDenik = True
                        Else
                            If StlpceHelper.VyhodLogString(lTStlpec.Stlpec.ToUpper.Trim) Then
                                Continue For
                            End If
                        End If
                        vsetkyStlpceString.AppendFormat(";{0}", lTStlpec.Stlpec)
                        Dim jeAutoPopulate As Boolean = False

                        Dim typcomboKey As String = Nothing
                        Dim typcombo As String = Nothing
                        Dim jeEnumTyp As Boolean = False
                        Dim lClassInfoMembre As XPMemberInfo = Nothing
                        'predpoklad
                        '1) ak nie je PreverStlpce, tak neni zobrazovany v grid

                        If lTStlpec.ExpresionVyraz IsNot Nothing And Not String.IsNullOrEmpty(lTStlpec.ExpresionVyraz) Then
                            jeAutoPopulate = True
                        ElseIf GlobalData.PreverStlpce(ocl, lTStlpec.Stlpec, jeEnumTyp, typcomboKey, lClassInfoMembre) Then
                            jeAutoPopulate = True
                        End If

                        If jeAutoPopulate Then
                            AddTreeColumn(lTreeList, lTStlpec.Stlpec)
                        End If

                    Next
                    'otestuj ci posledny riadok nema iba Stlpec=null
                    If IsAfterStavebnyDenik Then
                        'ak prisiel posledny riadok prazdny
                        If _nenasielvDitionary = True Then
                            Dim lUnitdelete As DevExpress.Xpo.XPCollection(Of tStlpec)
                            ' Runs the same cleanup of rows with null Stlpec and TypPola as
                            ' SetGridColumns, and only for lists not taken from the cache.
                            lUnitdelete = New DevExpress.Xpo.XPCollection(Of tStlpec)(_uow, CriteriaOperator.Parse("isnull(Stlpec) and isnull(TypPola)"))
                            _uow.Delete(lUnitdelete)
                            _uow.CommitChanges()
                        End If
                    End If
                End If
            End If
        End If


    End Sub


    ''' <summary>
    ''' Appends a tree list column with only FieldName set; caption and visibility are left to the
    ''' tree list's defaults.
    ''' </summary>
    Public Shared Sub AddTreeColumn(treeList As bTreeList, treeColumnFileName As String)
        Dim newCol As DevExpress.XtraTreeList.Columns.TreeListColumn = New DevExpress.XtraTreeList.Columns.TreeListColumn
        newCol.FieldName = treeColumnFileName
        treeList.Columns.Add(newCol)
    End Sub


    ''' <summary>
    ''' Adds pivot fields for the rows of the stored list marked PivotTable, using a private unit of
    ''' work that is disposed at the end. The list is not taken from the cache; when none is stored
    ''' one is generated, and a Pocet row is added if missing. The Stlpec of every added field is
    ''' then appended to the source's DisplayableProperties.
    ''' </summary>
    Public Shared Sub SetPivotTableColumns(ByRef View As bPivotGridControl, ViewXPcol As Object, lAplikaciaData As AplikaciaData, ByVal lpanel As IPanelStlpce)
        Dim TypNacitavanehoObjektu As Type = GlobalData.GetCollectionObjectType(ViewXPcol)
        If TypNacitavanehoObjektu IsNot Nothing Then

            Dim vsetkyStlpceString As New System.Text.StringBuilder

            Dim ZoznamStlpcov As tZoznamStlpcov
            Dim NazovPrvejSkupiny As String = ""

            Dim MaSumary As Boolean = False
            ' A separate UnitOfWorkSun keeps the commits made here apart from UowStlpce. The
            ' Finally block disposes it even when building fields fails.
            Dim _uow As New UnitOfWorkSun(lAplikaciaData)
            Try
                ZoznamStlpcov = _uow.FindObject(Of tZoznamStlpcov)(GlobalData.DajCriteriaZoznamuStlpcov(TypNacitavanehoObjektu.ToString, lpanel.StlpcePostFix, 0, ""))
                Dim IsLinqQuery As Boolean = False
                If lpanel IsNot Nothing Then
                    If lpanel.IsLinqDatasource Then
                        IsLinqQuery = True
                    End If
                End If
                Dim _nenasielvDictionary As Boolean
                If ZoznamStlpcov Is Nothing Then
                    ' The generating helper receives this private unit of work;
                    ' _nenasielvDictionary is set, but the list is not cached in this method.
                    DoplnPrednastavenAkNieSu(ViewXPcol, lAplikaciaData, IsLinqQuery, TypNacitavanehoObjektu, ZoznamStlpcov, _uow, _nenasielvDictionary, lpanel)
                End If
                ' Makes sure a Pocet row exists, committing it when added, before fields are
                ' built.
                pridajStlpecPocet(_uow, ZoznamStlpcov)

                If ZoznamStlpcov IsNot Nothing Then
                    If ZoznamStlpcov.Stlpce.Count <> 0 Then
                        'prvotny ssort na zaklade pivottable
                        ZoznamStlpcov.Stlpce.Load()
                        Dim s As New SortingCollection(CType(Nothing, SortProperty()))
                        s.Add(New SortProperty("PivotTable", DevExpress.Xpo.DB.SortingDirection.Descending))
                        ZoznamStlpcov.Stlpce.Sorting = s

                        For Each StlpecRow As tStlpec In ZoznamStlpcov.Stlpce
                            If StlpecRow.PivotTable Then
                                vsetkyStlpceString.AppendFormat(";{0}", StlpecRow.Stlpec)
                                PridajPivotField(View, StlpecRow, MaSumary, lpanel, TypNacitavanehoObjektu, lAplikaciaData)
                            Else
                                Exit For
                            End If
                        Next
                    End If
                End If
            Finally
                If _uow IsNot Nothing Then _uow.Dispose()
            End Try

            If Not TypeOf ViewXPcol Is LinqServerModeSourceSun Then
                ' Each added field's Stlpec is appended with a leading semicolon, so "Oid"
                ' becomes, for example, "Oid;Datum;Suma". LinqServerModeSourceSun sources are left
                ' unchanged.
                ViewXPcol.DisplayableProperties = CStr(ViewXPcol.DisplayableProperties) & vsetkyStlpceString.ToString
            End If

        End If
    End Sub

    ''' <summary>
    ''' Performs a case-insensitive exact match of a field path against the split displayable
    ''' properties. A Nothing field name never matches, so the result is False.
    ''' </summary>
    Private Shared Function DisplayablePropertyExists(lFieldName As String, pole As String()) As Boolean

        For Each element As String In pole
            If Not lFieldName Is Nothing Then
                If element.ToLower = lFieldName.ToLower Then
                    Return True
                End If
            End If
        Next

        Return False

    End Function

    ''' <summary>
    ''' Returns the BandAttribute of the first path segment of lstlpec, so "A.B" checks member A.
    ''' The result is Nothing when the class info is missing, the segment names no member, or the
    ''' member has no band attribute. The returned attribute keeps the original Nazov in Id and
    ''' holds the text from BandAttribute.GetLocalizedBandAttribute in Nazov.
    ''' </summary>
    Public Shared Function GetNazovBandu(myXPClassInfo As XPClassInfo, lstlpec As String) As BandAttribute
        Dim dotsplt As String()
        dotsplt = Split(lstlpec, ".")
        Dim BandAttribute1 As BandAttribute = Nothing
        If myXPClassInfo IsNot Nothing Then
            Dim lMember As XPMemberInfo = myXPClassInfo.FindMember(dotsplt(0))
            If lMember IsNot Nothing Then
                If lMember.HasAttribute(GetType(BandAttribute)) Then
                    BandAttribute1 = lMember.GetAttributeInfo(GetType(BandAttribute))
                    BandAttribute1.Id = BandAttribute1.Nazov
                    BandAttribute1.Nazov = BandAttribute.GetLocalizedBandAttribute(BandAttribute1.Nazov)
                End If
            End If
        End If
        Return BandAttribute1
    End Function


    ''' <summary>
    ''' Adds or updates one column of a banded grid view for the row. An existing column with the
    ''' same field name, compared case-insensitively, is reused; otherwise a new one is created.
    ''' PridajStlpceDoView sets its formats, caption and summary. The column is then placed in the
    ''' band from the member's BandAttribute or in the main band, and enum members get an image
    ''' combo editor listing the enum values.
    ''' </summary>
    Public Shared Sub AddColumnBanded(ByVal View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, alTStlpec As tStlpec,
                                ByRef lMaSumary As Boolean, lXPClassInfo As XPClassInfo, zvonka As Boolean, JeEnum As Boolean,
                                ByRef lClassInfoMembre As XPMemberInfo, lpanel As IPanelStlpce)
        Dim CoumnAlreadyExist As Boolean = False
        Dim col As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn = Nothing

        ' With a Nothing Stlpec no match is searched, so a new column is always created.
        For Each _col As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn In View.Columns
            If alTStlpec.Stlpec Is Nothing Then
                Exit For
            End If
            If _col.FieldName.ToUpper.Equals(alTStlpec.Stlpec.ToUpper) Then
                col = _col
                CoumnAlreadyExist = True
                Exit For
            End If
        Next
        If Not CoumnAlreadyExist Then
            col = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
        End If
        If zvonka Then
            col.Visible = True
        End If
        ' Enum cells are aligned right (Far) in banded views, unlike the left alignment AddColumn
        ' uses.
        If JeEnum Then
            col.AppearanceCell.TextOptions.Reset()
            col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        End If
        PridajStlpceDoView(alTStlpec, lMaSumary, CoumnAlreadyExist, col, View, lClassInfoMembre, lpanel)
        ' The band lookup uses the column's field name, which for a new column PridajStlpceDoView
        ' has just set to Stlpec.
        Dim lBandAttribute As BandAttribute = NacitanieStlpcov.GetNazovBandu(lXPClassInfo, col.FieldName)
        If lBandAttribute IsNot Nothing Then
            ' The band is identified by the attribute's Id, falling back to its localized Nazov
            ' when Id is empty.
            Dim lBandId As String = IIf(String.IsNullOrEmpty(lBandAttribute.Id), lBandAttribute.Nazov, lBandAttribute.Id).ToString
            NacitanieStlpcov.AddColumnBanded(CoumnAlreadyExist, View, col, lBandAttribute.Nazov, lBandId, False)
        Else
            ' Columns without a band attribute go to the band named "hlavne", captioned from
            ' resources, with its caption hidden.
            NacitanieStlpcov.AddColumnBanded(CoumnAlreadyExist, View, col, My.Resources.Hlavné, "hlavne", True)
        End If


        If JeEnum Then
            If lClassInfoMembre IsNot Nothing Then
                Dim bIcb As bRepositoryItemImageComboBox = New bRepositoryItemImageComboBox()
                ' Each enum column registers its own repository item, named from the field with
                ' dots replaced by underscores, in the grid control's RepositoryItems.
                bIcb.Name = "bRIICB_" & col.FieldName.Replace(".", "_")
                bIcb.Items.AddEnum(lClassInfoMembre.MemberType)
                View.GridControl.RepositoryItems.Add(bIcb)
                col.ColumnEdit = bIcb
            End If
        End If
        col.Tag = Nothing
    End Sub
    ''' <summary>
    ''' Finds the band by name in the view, or creates and adds it, and always overwrites its name
    ''' and caption. A column that already existed moves into the band only when it has no owner
    ''' band yet; a new column is added to the band's columns.
    ''' </summary>
    Private Shared Sub AddColumnBanded(ByVal lMaStlpec As Boolean, ByVal View As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView, ByVal col As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn, ByVal lnazov As String, ByVal lBandID As String, ByVal jeHlavny As Boolean)

        Dim aBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand = View.Bands(lBandID)
        Dim lNBand As Boolean = False
        If aBand Is Nothing Then
            aBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand
            lNBand = True
        End If
        aBand.Name = lBandID
        aBand.Caption = lnazov
        ' Only the main band hides its caption, and ShowCaption is never switched back on here.
        If jeHlavny Then
            aBand.OptionsBand.ShowCaption = False
        End If
        If lNBand Then
            View.Bands.Add(aBand)
        End If
        If lMaStlpec Then
            If col.OwnerBand Is Nothing Then
                col.OwnerBand = aBand
            End If
        Else
            aBand.Columns.Add(col)
        End If
    End Sub

    ''' <summary>
    ''' Adds or updates one column of a plain grid view for the row. A column is reused when the
    ''' view already has it (compared case-insensitively, with dots turned into underscores for LINQ
    ''' sources) or when the panel's ChangeColumnsDict holds one for Stlpec; otherwise a new column
    ''' is created and added. The column is then formatted by PridajStlpceDoView, renamed through
    ''' ChangeColumnsDict when listed there, and given an image combo editor for enum members.
    ''' </summary>
    Public Shared Sub AddColumn(ByVal View As DevExpress.XtraGrid.Views.Grid.GridView, alTStlpec As tStlpec, ByRef lMaSumary As Boolean, zvonka As Boolean, JeEnum As Boolean, IsLinqQuery As Boolean, ByRef lClassInfoMembre As XPMemberInfo, lpanel As IPanelStlpce)
        Dim lExistujeCol As Boolean = False
        Dim col As DevExpress.XtraGrid.Columns.GridColumn = Nothing
        If alTStlpec.Stlpec Is Nothing Then Exit Sub
        For Each _col As DevExpress.XtraGrid.Columns.GridColumn In View.Columns
            If alTStlpec.Stlpec Is Nothing Then Exit Sub
            Dim lFieldName As String = _col.FieldName
            Dim lStlpec As String = alTStlpec.Stlpec
            If IsLinqQuery Then
                ' LINQ sources use underscores for nested paths, so "A.B" matches an existing
                ' column "A_B".
                lStlpec = lStlpec.Replace(".", "_")
            End If

            If lFieldName.ToUpper.Equals(lStlpec.ToUpper) Then

                col = _col
                lExistujeCol = True
                Exit For
            End If
        Next
        If Not lExistujeCol Then
            'Provisional changes in DataTypeColumns
            If lpanel?.ChangeColumnsDict IsNot Nothing Then
                ' A column remembered in ChangeColumnsDict under the row's Stlpec is reused even
                ' though the view has no column by that name.
                If lpanel.ChangeColumnsDict.ContainsKey(alTStlpec.Stlpec) Then
                    Dim _col As DevExpress.XtraGrid.Columns.GridColumn = lpanel.ChangeColumnsDict(alTStlpec.Stlpec).Column
                    If _col IsNot Nothing Then
                        lExistujeCol = True
                        col = _col
                    End If
                End If
            End If
            If col Is Nothing Then
                col = New DevExpress.XtraGrid.Columns.GridColumn
            End If

        End If
        ' PridajStlpceDoView sets FieldName only for a new column, so this call must come before
        ' the LINQ rename and the insertion into the view below.
        PridajStlpceDoView(alTStlpec, lMaSumary, lExistujeCol, col, View, lClassInfoMembre, lpanel)
        If zvonka Then col.Visible = True
        ' Enum cell and header text is aligned left in plain views.
        If JeEnum Then
            col.AppearanceCell.TextOptions.Reset()
            col.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        End If
        If Not lExistujeCol Then
            If IsLinqQuery Then
                ' The rename happens after PridajStlpceDoView set the dotted Stlpec; for example,
                ' A.B becomes A_B.
                col.FieldName = col.FieldName.Replace(".", "_")
            End If
            View.Columns.Add(col)
        End If
        'Provisional changes in DataTypeColumns
        If lpanel?.ChangeColumnsDict IsNot Nothing Then
            ' The lookup uses the final field name. A listed column is stored in the entry and
            ' gets the entry's NewFieldName, so a later call for the same key can reuse it through
            ' the lookup above.
            If lpanel.ChangeColumnsDict.ContainsKey(col.FieldName) Then
                lpanel.ChangeColumnsDict(col.FieldName).Column = col
                col.FieldName = lpanel.ChangeColumnsDict(col.FieldName).NewFieldName
            End If
        End If
        If JeEnum Then
            If lClassInfoMembre IsNot Nothing Then
                Dim lricb As bRepositoryItemImageComboBox = New bRepositoryItemImageComboBox()
                ' Unlike the banded variant, the repository item name here starts with RIICB_.
                lricb.Name = "RIICB_" & col.FieldName.Replace(".", "_")
                lricb.Items.AddEnum(lClassInfoMembre.MemberType)
                View.GridControl.RepositoryItems.Add(lricb)
                col.ColumnEdit = lricb
            End If
        End If
        col.Tag = Nothing
    End Sub

    ''' <summary>
    ''' Returns the display format for a member carrying FormatFieldAttribute, taken from
    ''' SpolocneAppData.FormatDict by the attribute's eFormatField, and records it in the panel's
    ''' FormatColumnsDict under lStlpec. A format is returned only while lStlpec is not yet
    ''' recorded. A repeat call for the same column, a member without the attribute, a Nothing panel
    ''' or an unknown format key gives Nothing. With a panel, lClassInfoMembre must not be Nothing.
    ''' </summary>
    Public Shared Function DajUniversalFormat(lClassInfoMembre As XPMemberInfo, lpanel As IPanelStlpce, lStlpec As String) As String
        Dim ok As String = Nothing
        If Not lpanel Is Nothing Then

            'explicitne formatovanie pomocou atributu
            If lClassInfoMembre.HasAttribute(GetType(FormatFieldAttribute)) Then
                ' The per-panel dictionary is created on first use.
                If lpanel.FormatColumnsDict Is Nothing Then
                    lpanel.FormatColumnsDict = New Generic.Dictionary(Of String, String)
                End If
                Dim attr As FormatFieldAttribute = lClassInfoMembre.GetAttributeInfo(GetType(FormatFieldAttribute))
                Dim FormatField As eFormatField = attr.FormatFieldName

                If Not lpanel.FormatColumnsDict.ContainsKey(lStlpec) Then
                    If lpanel.Aplikaciadata.SpolocneAppData.FormatDict.ContainsKey(FormatField) Then
                        ok = lpanel.Aplikaciadata.SpolocneAppData.FormatDict.Item(FormatField)
                        lpanel.FormatColumnsDict.Add(lStlpec, ok)
                    End If
                End If
            End If
        End If
        Return ok
    End Function


    ''' <summary>
    ''' Applies one row's settings to a grid column: an optional hyperlink editor, a type-based
    ''' display format and header alignment, the caption, the field name for new columns, an unbound
    ''' expression and a footer summary. Editing is always disabled. lMaSumary is only ever set to
    ''' True here, never cleared, so callers can collect it over many rows.
    ''' </summary>
    Private Shared Sub PridajStlpceDoView(StlpecRow As tStlpec, ByRef lMaSumary As Boolean,
                                          MaStlpec As Boolean, col As DevExpress.XtraGrid.Columns.GridColumn,
                                          View As DevExpress.XtraGrid.Views.Grid.GridView, ByRef ci As XPMemberInfo, lpanel As IPanelStlpce)
        ' StorageType matters only when the row has an expression; types without their own case
        ' leave it at the enum's default value.
        Dim StorageType As DevExpress.Data.UnboundColumnType
        If StlpecRow.GridLink Then
            If StlpecRow.Stlpec Is Nothing Then Exit Sub


            ' The hyperlink editor's Tag holds the parent path of Stlpec: "A.B.C" gives "A.B",
            ' while a single segment "A" gives "[PARENT]".
            Dim a As String() = StlpecRow.Stlpec.Split(CChar("."))
            If a.Length >= 1 Then

                Dim repositoryItemHyperLinkEdit2 As New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
                repositoryItemHyperLinkEdit2.Name = "RIHLE" & StlpecRow.Stlpec.Replace(".", "_")
                Dim ltag As String = ""
                If a.Length > 1 Then
                    For i As Int32 = 0 To a.Length - 2
                        ltag += IIf(String.IsNullOrEmpty(ltag), "", ".").ToString & a(i)
                    Next
                Else
                    ltag = "[PARENT]"
                End If
                repositoryItemHyperLinkEdit2.Tag = ltag
                View.GridControl.RepositoryItems.Add(repositoryItemHyperLinkEdit2)
                col.ColumnEdit = repositoryItemHyperLinkEdit2
            End If
        End If
        Select Case StlpecRow.TypPola
            Case "System.Boolean"
                col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                col.AppearanceHeader.Options.UseTextOptions = True
            Case "System.TimeSpan"
                ' TimeSpan values are shown with a DateTime format, HH:mm unless the row defines
                ' its own.
                StorageType = DevExpress.Data.UnboundColumnType.DateTime
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                If String.IsNullOrEmpty(StlpecRow.FormatPola) Then
                    col.DisplayFormat.FormatString = "HH:mm"
                Else
                    col.DisplayFormat.FormatString = StlpecRow.FormatPola
                End If
                col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
                col.AppearanceHeader.Options.UseTextOptions = True
            Case "System.Decimal"
                StorageType = DevExpress.Data.UnboundColumnType.Decimal
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                If String.IsNullOrEmpty(StlpecRow.FormatPola) Then
                    ' Decimals default to two decimal places. A row without an expression may
                    ' instead get a format from the member's FormatFieldAttribute through
                    ' DajUniversalFormat, while an explicit FormatPola always wins.
                    col.DisplayFormat.FormatString = SpolFun.NastavFormatCisla(2)
                    If StlpecRow.ExpresionVyraz.IsEmpty Then
                        Dim ltustr As String = DajUniversalFormat(ci, lpanel, StlpecRow.Stlpec)
                        If ltustr IsNot Nothing Then
                            col.DisplayFormat.FormatString = ltustr
                        End If
                    End If
                Else
                    col.DisplayFormat.FormatString = StlpecRow.FormatPola
                End If
                col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                col.AppearanceHeader.Options.UseTextOptions = True
            Case "System.Int64"
                col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                col.AppearanceHeader.Options.UseTextOptions = True
            Case "System.Int32"
                StorageType = DevExpress.Data.UnboundColumnType.Decimal
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                col.AppearanceHeader.Options.UseTextOptions = True
            Case "System.Double"
                StorageType = DevExpress.Data.UnboundColumnType.Decimal
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                If String.IsNullOrEmpty(StlpecRow.FormatPola) Then
                    col.DisplayFormat.FormatString = SpolFun.NastavFormatCisla(2)
                Else
                    col.DisplayFormat.FormatString = StlpecRow.FormatPola
                End If
                col.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
                col.AppearanceHeader.Options.UseTextOptions = True
            Case "System.DateTime"
                StorageType = DevExpress.Data.UnboundColumnType.DateTime
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
                col.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.Excel
                If String.IsNullOrEmpty(StlpecRow.FormatPola) Then
                    col.DisplayFormat.FormatString = "dd.MM.yyyy"
                Else
                    col.DisplayFormat.FormatString = StlpecRow.FormatPola
                End If
            Case "System.String"
                StorageType = DevExpress.Data.UnboundColumnType.String
                col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
                ' Strings get a Custom format with the row's FormatPola, which may be empty.
                col.DisplayFormat.FormatString = StlpecRow.FormatPola
                col.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.Excel
            Case Else
                If Not String.IsNullOrEmpty(StlpecRow.FormatPola) Then
                    col.DisplayFormat.FormatString = StlpecRow.FormatPola
                End If
                col.OptionsFilter.FilterPopupMode = DevExpress.XtraGrid.Columns.FilterPopupMode.Excel
        End Select
        col.Caption = DajNadpisStlpca(StlpecRow)
        ' Reused columns keep their field name, which may differ from Stlpec after a LINQ or
        ' ChangeColumnsDict rename.
        If Not MaStlpec Then
            col.FieldName = StlpecRow.Stlpec
        End If
        ' A non-empty expression makes the column unbound, typed by StorageType, with the
        ' expression editor available from its menu.
        If Not StlpecRow.ExpresionVyraz Is Nothing And Not String.IsNullOrEmpty(StlpecRow.ExpresionVyraz) Then
            col.UnboundType = StorageType
            col.UnboundExpression = StlpecRow.ExpresionVyraz
            col.ShowUnboundExpressionMenu = True
        End If

        'tu je sumary items
        If StlpecRow.SumaryPola <> EnumSumary.Bez_sumary Then
            Select Case StlpecRow.SumaryPola
                Case EnumSumary.Sucet
                    col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                    col.SummaryItem.DisplayFormat = "{0:n2}"
                Case EnumSumary.Priemer
                    col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Average
                    col.SummaryItem.DisplayFormat = My.Resources.Priem_0_n2
                Case EnumSumary.Pocet
                    col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count
                    col.SummaryItem.DisplayFormat = My.Resources.Poč_0
                Case EnumSumary.Max
                    col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Max
                    col.SummaryItem.DisplayFormat = "Max: {0}"
                Case EnumSumary.Min
                    col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Min
                    col.SummaryItem.DisplayFormat = "Min: {0}"
            End Select
            ' Any summary type reports back through lMaSumary, so the caller turns on the footer.
            lMaSumary = True
        Else
            ' A reused column that had a summary loses it when the row has none.
            If col.SummaryItem.SummaryType <> DevExpress.Data.SummaryItemType.None Then
                col.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                col.SummaryItem.DisplayFormat = ""
            End If
        End If
        col.OptionsColumn.AllowEdit = False

    End Sub
    ''' <summary>
    ''' Makes sure the list has a Pocet row, a decimal pivot field summed in the pivot grid, and
    ''' commits it when created. The collection filter narrows Stlpce to that row only for the count
    ''' and is cleared at the end so later loops see every row.
    ''' </summary>
    Private Shared Sub pridajStlpecPocet(ByVal uow As UnitOfWorkSun, ByVal lZoznamStlpcov As tZoznamStlpcov)
        lZoznamStlpcov.Stlpce.Filter = CriteriaOperator.Parse("Stlpec=?", "Pocet")
        If lZoznamStlpcov.Stlpce.Count = 0 Then
            Dim lTStlpec As New tStlpec(uow)
            lTStlpec.Stlpec = "Pocet"
            lTStlpec.GridCaptionSK = "Počet"
            lTStlpec.GridCaptionEN = "Numbers"
            lTStlpec.TypPola = "System.Decimal"
            lTStlpec.PivotTable = True
            lTStlpec.SumaryPolaPivot = EnumSumaryPivot.Sucet
            lZoznamStlpcov.Stlpce.Add(lTStlpec)
            lZoznamStlpcov.Save()
            uow.CommitChanges()
        End If
        lZoznamStlpcov.Stlpce.Filter = Nothing
    End Sub
    ''' <summary>
    ''' Chooses the header text: GridCaptionVL when set, otherwise the Slovak or English caption for
    ''' the application language. When that caption is empty, or the language is neither, the Stlpec
    ''' name is used. The row must belong to a UnitOfWorkSun session, since the language is read
    ''' from its AplikaciaData.
    ''' </summary>
    Public Shared Function DajNadpisStlpca(StlpecRow As tStlpec) As String
        Dim lappdata As AplikaciaData
        lappdata = CType(StlpecRow.Session, UnitOfWorkSun).AplikaciaData
        Dim lCaption As String = ""
        If Not String.IsNullOrEmpty(StlpecRow.GridCaptionVL) Then
            lCaption = StlpecRow.GridCaptionVL
        Else
            If lappdata.SpolocneAppBase.SkratkaJazyka = eTypJazyka.SK Then
                lCaption = StlpecRow.GridCaptionSK
            ElseIf lappdata.SpolocneAppBase.SkratkaJazyka = eTypJazyka.EN Then
                lCaption = StlpecRow.GridCaptionEN
            End If
        End If
        If String.IsNullOrEmpty(lCaption) Then
            lCaption = StlpecRow.Stlpec
        End If
        Return lCaption
    End Function
    ''' <summary>
    ''' Creates or updates the pivot field for one row. Fields are matched by caption, so a reused
    ''' field keeps its original field name and area, while a new one is created in the filter area
    ''' bound to Stlpec. Link path, format, unbound expression and summary type come from the row,
    ''' and date columns get four extra grouped fields.
    ''' </summary>
    Public Shared Sub PridajPivotField(lView As bPivotGridControl, StlpecRow As tStlpec,
                                       ByRef lMaSumary As Boolean, lpanel As IPanelStlpce,
                                       TypNacitavanehoObjektu As Type, lAplikaciaData As AplikaciaData)
        Dim StorageType As DevExpress.Data.UnboundColumnType
        Dim typUFT As DevExpress.Utils.FormatType
        Dim JeNovyPivotField As Boolean = False

        Dim lCaption As String = DajNadpisStlpca(StlpecRow)


        Dim lClassInfoMembre As XPMemberInfo
        If StlpecRow.ExpresionVyraz.IsEmpty Then
            lClassInfoMembre = DataSpolFun.GetMember(StlpecRow.Stlpec, TypNacitavanehoObjektu, lAplikaciaData)
            Dim ltustr As String = DajUniversalFormat(lClassInfoMembre, lpanel, StlpecRow.Stlpec)
        End If

        ' Matching by caption means two rows with the same caption share one field.
        Dim PivotField As PivotGridField = FindField(lView, lCaption)
        If PivotField Is Nothing Then
            PivotField = New PivotGridField(StlpecRow.Stlpec, PivotArea.FilterArea)
            JeNovyPivotField = True
        End If
        If StlpecRow.GridLink Then
            If StlpecRow.Stlpec Is Nothing Then Exit Sub


            Dim a As String() = StlpecRow.Stlpec.Split(CChar("."))
            If a.Length >= 1 Then

                Dim ltag As String = ""
                If a.Length > 1 Then
                    For i As Int32 = 0 To a.Length - 2
                        ltag += IIf(String.IsNullOrEmpty(ltag), "", ".").ToString & a(i)
                    Next
                Else
                    ltag = "[PARENT]"
                End If
                ' Link rows register the parent path, computed as in PridajStlpceDoView, in the
                ' control's ZoznamLinkov under the field name; the first entry for a field name is
                ' kept.
                If Not lView.ZoznamLinkov.ContainsKey(PivotField.FieldName) Then
                    lView.ZoznamLinkov.Add(PivotField.FieldName, ltag)
                End If
            End If
        End If
        PivotField.Caption = lCaption
        PivotField.Index = 1
        Dim FormatString As String = String.Empty
        ' Only decimal, date and string types get a storage type and format type. For other types
        ' typUFT stays at its default and FormatString stays empty unless the row has FormatPola.
        Select Case StlpecRow.TypPola
            Case "System.Decimal"
                StorageType = DevExpress.Data.UnboundColumnType.Decimal
                typUFT = DevExpress.Utils.FormatType.Numeric
                FormatString = SpolFun.NastavFormatCisla(2)
            Case "System.DateTime"
                StorageType = DevExpress.Data.UnboundColumnType.DateTime
                typUFT = DevExpress.Utils.FormatType.DateTime
                FormatString = "dd.MM.yyyy"
            Case "System.String"
                StorageType = DevExpress.Data.UnboundColumnType.String
                typUFT = DevExpress.Utils.FormatType.Custom
        End Select
        If Not StlpecRow.ExpresionVyraz Is Nothing And Not String.IsNullOrEmpty(StlpecRow.ExpresionVyraz) Then
            PivotField.Caption = lCaption
            PivotField.UnboundType = StorageType
            PivotField.UnboundExpression = StlpecRow.ExpresionVyraz
        End If

        ' The name joins field name and caption, for example Suma and Total give SumaTotal, and
        ' the date interval fields extend it further.
        PivotField.Name = PivotField.FieldName & PivotField.Caption
        PivotField.CellFormat.FormatType = typUFT
        If String.IsNullOrEmpty(StlpecRow.FormatPola) Then
            PivotField.CellFormat.FormatString = FormatString
        Else
            PivotField.CellFormat.FormatString = StlpecRow.FormatPola
        End If

        If StlpecRow.SumaryPolaPivot <> EnumSumaryPivot.Bez_sumary Then
            Select Case StlpecRow.SumaryPolaPivot
                Case EnumSumaryPivot.Sucet
                    PivotField.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Sum
                Case EnumSumaryPivot.Priemer
                    PivotField.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Average
                Case EnumSumaryPivot.Max
                    PivotField.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Max
                Case EnumSumaryPivot.Min
                    PivotField.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Min
                ' The distinct count option maps to a Custom summary, which the pivot grid leaves
                ' to a custom summary handler.
                Case EnumSumaryPivot.Ciselne_pocty_distinct
                    PivotField.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Custom
                Case EnumSumaryPivot.Pocet
                    PivotField.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Count
                Case EnumSumaryPivot.Odchylka
                    PivotField.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.StdDev
                Case EnumSumaryPivot.Odchylka_n
                    PivotField.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.StdDevp
                Case EnumSumaryPivot.Variance
                    PivotField.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Var
                Case EnumSumaryPivot.Variance_n
                    PivotField.SummaryType = DevExpress.Data.PivotGrid.PivotSummaryType.Varp
            End Select

            lMaSumary = True
        End If
        If JeNovyPivotField Then

            lView.Fields.Add(PivotField)
            ' New fields for rows marked GridVisible are added hidden. The Tag records whether the
            ' field was created or reused.
            If StlpecRow.GridVisible Then PivotField.Visible = False
            PivotField.Tag = "New"
        Else
            PivotField.Tag = "Found"
        End If
        ' Date columns get year, quarter, month and week-of-year fields bound to the same Stlpec.
        If StlpecRow.TypPola = "System.DateTime" Then
            PridajPivotDateInterval(lView, StlpecRow, PivotField, typUFT, My.Resources.Rok, PivotGroupInterval.DateYear)
            PridajPivotDateInterval(lView, StlpecRow, PivotField, typUFT, My.Resources.Kvartál, PivotGroupInterval.DateQuarter)
            PridajPivotDateInterval(lView, StlpecRow, PivotField, typUFT, My.Resources.Mesiac, PivotGroupInterval.DateMonth)
            PridajPivotDateInterval(lView, StlpecRow, PivotField, typUFT, My.Resources.Týždeň, PivotGroupInterval.DateWeekOfYear)
        End If

    End Sub
    ''' <summary>
    ''' Adds one date grouping field for a date row unless a field with the composed caption exists;
    ''' for example, caption Datum with interval text Rok gives "Rok (Datum)". A new field goes to
    ''' the filter area with GroupInterval set and is hidden for GridVisible rows like its parent.
    ''' An existing field is only tagged Found.
    ''' </summary>
    Private Shared Sub PridajPivotDateInterval(lView As bPivotGridControl, StlpecRow As tStlpec, PivotField As PivotGridField, typUFT As DevExpress.Utils.FormatType, NazovIntervalu As String, GroupInterval As DevExpress.XtraPivotGrid.PivotGroupInterval)
        Dim lPivotField As PivotGridField
        Dim lCaption As String = String.Format("{1} ({0})", DajNadpisStlpca(StlpecRow), NazovIntervalu)
        lPivotField = FindField(lView, lCaption)
        If lPivotField Is Nothing Then
            lPivotField = New PivotGridField(StlpecRow.Stlpec, PivotArea.FilterArea)
            lPivotField.Index = 1
            lPivotField.GroupInterval = GroupInterval
            ' The name extends the parent field's name with the interval text, keeping names
            ' distinct per interval.
            lPivotField.Name = PivotField.FieldName & PivotField.Caption & NazovIntervalu
            lPivotField.Caption = lCaption
            lPivotField.CellFormat.FormatType = typUFT
            lPivotField.Tag = "New"
            lView.Fields.Add(lPivotField)
            If StlpecRow.GridVisible Then lPivotField.Visible = False
        Else
            lPivotField.Tag = "Found"
        End If
    End Sub
    ''' <summary>
    ''' Returns the first field whose caption equals Caption, or Nothing when none does.
    ''' </summary>
    Public Shared Function FindField(lPivotGridControl As bPivotGridControl, Caption As String) As PivotGridField
        For Each lField As PivotGridField In lPivotGridControl.Fields
            If lField.Caption = Caption Then
                Return lField
            End If
        Next

        Return Nothing
    End Function


End Class
