' Connects a grid panel to filter dialogs and saved filters, and picks the filter target from
' Odkial: 1 works on the grid view's ActiveFilterCriteria, and 2 works on the fixed criteria
' GlobalData keeps for the panel's DataSource. The public window methods build a MyDSObjectList
' that holds the current criteria and pass it, along with this instance, to SpravaFiltrov or
' EditFilterSun. On DialogResult.OK they push the list's criteria back through the matching
' ZapniFilter method. The lookup helpers query tFiltre and tZoznamFiltrov records in a given
' UnitOfWorkSun by table string and filter name, so callers can check names, get a free default
' name and add new filter records.
Imports ObneDor.Fw.Base

Imports ObneDor.Fw.Data


Public Class SpravujFiltre
    ''' <summary>
    ''' The branches that depend on Odkial do nothing for values other than 1 or 2, and
    ''' CreateMyDSObjectList then returns Nothing.
    ''' </summary>
    Dim Odkial As Integer = 0
    Dim oUpanelGrid As IPanelRozlozenia
    Dim oaplikaciawin As AplikaciaWin

    ''' <summary>
    ''' Leaves oUpanelGrid Nothing and Odkial 0, so the panel-based methods have no target and apply
    ''' nothing.
    ''' </summary>
    Sub New()

    End Sub

    Sub New(lUpanelGrid As IPanelRozlozenia, laplikaciawin As AplikaciaWin, lOdkial As Integer)
        oUpanelGrid = lUpanelGrid
        Odkial = lOdkial
        oaplikaciawin = laplikaciawin

    End Sub
    ''' <summary>
    ''' Reads the criteria from the oUpanelGrid field, which must be a uPanelGrid because each
    ''' branch casts it.
    ''' </summary>
    Private Function CreateMyDSObjectList(lUpanelGrid As IPanelRozlozenia) As MyDSObjectList
        Dim pomMyDSObjectList As MyDSObjectList = Nothing

        If Odkial = 1 Then
            'Sun filtre na gridview
            pomMyDSObjectList = CreateDataSourceItem("Nazov", CType(oUpanelGrid, uPanelGrid).GridView.ActiveFilterCriteria, CType(oUpanelGrid, uPanelGrid).ObjectType.FullName)

        ElseIf Odkial = 2 Then
            pomMyDSObjectList = CreateDataSourceItem("Nazov", GlobalData.GetCollectionPrehladFixCriteria(CType(oUpanelGrid, uPanelGrid).DataSource), CType(oUpanelGrid, uPanelGrid).ObjectType.FullName)
        End If
        Return pomMyDSObjectList
    End Function


    ''' <summary>
    ''' Returns True when no tFiltre exists for this table string with this name, meaning the name
    ''' is still free, and False when one is found; the callers below depend on this sense.
    ''' </summary>
    Function NajdiFilter(lpomnazovfiltra As String, myNamespaceStr As String, lLuowFiltre As UnitOfWorkSun) As Boolean
        Dim ltFiltre As tFiltre = CType(lLuowFiltre.FindObject(GetType(tFiltre),
                        DevExpress.Data.Filtering.CriteriaOperator.Parse(
                        "[ZoznamFiltrov.Tabulka]= ? and [Nazov] = ?  ",
                        myNamespaceStr, lpomnazovfiltra)), tFiltre)
        If ltFiltre IsNot Nothing Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Starts past the list's current count: with 3 filters it tries "Filter 4", then "Filter 5" if
    ''' that name is taken, and so on until NajdiFilter reports a free name. The loop has no upper
    ''' bound.
    ''' </summary>
    Function NajdiVolnyNazovFilter(ByVal lZoznamFiltrov As tZoznamFiltrov, myNamespaceStr As String, ByVal lLuowFiltre As UnitOfWorkSun) As String
        Dim fltNazov As String = ""
        Dim pom As Integer = lZoznamFiltrov.Filtre.Count + 1
        While True
            fltNazov = "Filter " & pom.ToString
            If Not NajdiFilter(fltNazov, myNamespaceStr, lLuowFiltre) Then
                pom += 1
            Else
                Exit While
            End If
        End While

        Return fltNazov
    End Function

    ''' <summary>
    ''' Prompts until the user enters a free name or gives an empty one, which is also what InputBox
    ''' returns on cancel. An empty result returns False and leaves lnazovfiltra unchanged. A taken
    ''' name shows a warning and prompts again with the typed text as the default. A free name is
    ''' written back through ByRef and returns True.
    ''' </summary>
    Function GetNazovFiltra(ByRef lnazovfiltra As String, myNamespaceStr As String, lLuowFiltre As UnitOfWorkSun) As Boolean
        Dim AktualnyMyNazov As String = lnazovfiltra
        While True
            AktualnyMyNazov = InputBox(My.Resources.Zadajte_názov_filtra, My.Resources.Uloženie_filtra_do_zonamu, AktualnyMyNazov)
            If Not String.IsNullOrEmpty(AktualnyMyNazov) Then
                If NajdiFilter(AktualnyMyNazov, myNamespaceStr, lLuowFiltre) = False Then
                    Info.Vystraha(My.Resources.Názov_filtra_už_existuje)
                Else
                    lnazovfiltra = AktualnyMyNazov
                    Return True
                End If
            Else
                Return False
            End If
        End While
        Return False
    End Function

    ''' <summary>
    ''' Returns Nothing when no tZoznamFiltrov exists yet for the table string.
    ''' </summary>
    Function GetZaznamTabulky(myNamespaceStr As String, lLuowFiltre As UnitOfWorkSun) As tZoznamFiltrov
        Return CType(lLuowFiltre.FindObject(GetType(tZoznamFiltrov), DevExpress.Data.Filtering.CriteriaOperator.Parse(
                         "[Tabulka] = ?  ", myNamespaceStr)), tZoznamFiltrov)
    End Function
    Function NovyZoznamFiltrov(myNamespaceStr As String, luowFiltre As UnitOfWorkSun) As tZoznamFiltrov
        Dim lzoznamFiltrov As tZoznamFiltrov = Nothing

        ' Nothing here checks for an existing list with the same Tabulka, so GetZaznamTabulky is
        ' the lookup to call first.
        lzoznamFiltrov = New tZoznamFiltrov(luowFiltre)
        lzoznamFiltrov.Tabulka = myNamespaceStr
        Return lzoznamFiltrov
    End Function

    ''' <summary>
    ''' Creates a filter record named lnazovFiltra and adds it to the list's Filtre. The expression
    ''' is copied only when ulozatualny is True; otherwise ExpresionVyraz keeps its default. The new
    ''' record is also handed back through ByRef, and the return value is whatever Filtre.Add
    ''' returns.
    ''' </summary>
    Function SetNovejPolozky(ByRef lAktualnyZaznamFiltra As ObneDor.Fw.Data.tFiltre, ulozatualny As Boolean, ByVal lLuowFiltre As UnitOfWorkSun, zoznamFiltrov As tZoznamFiltrov, aktualnyZaznamFiltra_ExpresionVyraz As String, lnazovFiltra As String) As Integer
        lAktualnyZaznamFiltra = New ObneDor.Fw.Data.tFiltre(lLuowFiltre)
        lAktualnyZaznamFiltra.Nazov = lnazovFiltra
        If ulozatualny Then
            lAktualnyZaznamFiltra.ExpresionVyraz = aktualnyZaznamFiltra_ExpresionVyraz
        End If
        Dim nov As Integer = zoznamFiltrov.Filtre.Add(lAktualnyZaznamFiltra)
        Return nov
    End Function

    ''' <summary>
    ''' Builds a new list and item from an existing list's criteria and type name, so the dialog
    ''' works on a different object than the caller's.
    ''' </summary>
    Private Function CreateMyDSObjectList(lMyDSObjectList As MyDSObjectList) As MyDSObjectList
        Return CreateDataSourceItem("Nazov", lMyDSObjectList.Data.DSFiltercriteria, lMyDSObjectList.Data.TypeName)
    End Function

    Private Function CreateDataSourceItem(ByRef Nazov As String, ByVal lActiveFilterCriteria As DevExpress.Data.Filtering.CriteriaOperator, ByVal lTypename As String) As MyDSObjectList
        Dim pomMyDSObjectList As New MyDSObjectList
        Dim pomDataSourceItem As New DataSourceItem
        pomDataSourceItem.DSTableCaption = Nazov
        pomDataSourceItem.TypeName = lTypename

        ' When lActiveFilterCriteria is Nothing, DSFiltercriteria keeps the value DataSourceItem
        ' starts with.
        If lActiveFilterCriteria IsNot Nothing Then
            pomDataSourceItem.DSFiltercriteria = lActiveFilterCriteria
        End If
        pomMyDSObjectList.Data = pomDataSourceItem
        Return pomMyDSObjectList
    End Function

    Public Sub OknoSpravyFiltrov()
        Dim pomMyDSObjectList As MyDSObjectList = CreateMyDSObjectList(oUpanelGrid)
        ' Opens the dialog in mode 0. On OK, the criteria held in pomMyDSObjectList after the
        ' dialog closes are applied to the target that Odkial selects.
        Dim ford As New SpravaFiltrov(oaplikaciawin, pomMyDSObjectList, Me, Odkial, 0)
        If ford.ShowDialog() = DialogResult.OK Then
            If Odkial = 1 Then
                ZapniFilterNaGridview(pomMyDSObjectList)
            ElseIf Odkial = 2 Then
                ZapniFilterNaPrehlade(pomMyDSObjectList)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Unlike the other overload, this touches no panel. It runs the dialog in mode 1 on a separate
    ''' list and copies the criteria into the caller's list only on OK, so Cancel leaves the
    ''' caller's criteria unchanged.
    ''' </summary>
    Public Function OknoSpravyFiltrov(ByRef pomMyDSObjectList As MyDSObjectList) As DialogResult
        Dim pomDSObjectList As MyDSObjectList = CreateMyDSObjectList(pomMyDSObjectList)
        Dim ford As New SpravaFiltrov(oaplikaciawin, pomDSObjectList, Me, Odkial, 1)
        Dim pomDialogResult As DialogResult = ford.ShowDialog()

        If pomDialogResult = Windows.Forms.DialogResult.OK Then
            pomMyDSObjectList.Data.DSFiltercriteria = pomDSObjectList.Data.DSFiltercriteria
        End If
        Return pomDialogResult
    End Function
    Public Sub EdituFiltreOkno()
        Dim pomDSObjectList As MyDSObjectList = CreateMyDSObjectList(oUpanelGrid)
        Dim ford As New EditFilterSun(oaplikaciawin, pomDSObjectList, Me, Odkial)
        If ford.ShowDialog() = DialogResult.OK Then
            ' Disposing the form here does not lose the result, because the criteria are read from
            ' pomDSObjectList, not from the form.
            ford.Dispose()
            If Odkial = 1 Then
                ZapniFilterNaGridview(pomDSObjectList)
            ElseIf Odkial = 2 Then
                ZapniFilterNaPrehlade(pomDSObjectList)
            End If
        End If
    End Sub

    Private Sub ZapniFilterNaPrehlade(lMyDSObjectList As MyDSObjectList)
        If oUpanelGrid IsNot Nothing Then
            ZapniFilterNaPrehlade(lMyDSObjectList.Data.DSFiltercriteria)
        End If
    End Sub
    Private Sub ZapniFilterNaGridview(lMyDSObjectList As MyDSObjectList)
        If oUpanelGrid IsNot Nothing Then
            ZapniFilterNaGridview(lMyDSObjectList.Data.DSFiltercriteria)
        End If
    End Sub
    ''' <summary>
    ''' Sets the fixed criteria GlobalData keeps for the panel's DataSource and mirrors them as text
    ''' in ActiveFixFilterPrehlad. Passing Nothing sets the criteria to Nothing and the text to an
    ''' empty string.
    ''' </summary>
    Private Sub ZapniFilterNaPrehlade(lCriteriaOperator As DevExpress.Data.Filtering.CriteriaOperator)
        If oUpanelGrid IsNot Nothing Then
            GlobalData.SetCollectionPrehladFixCriteria(CType(oUpanelGrid, uPanelGrid).DataSource, lCriteriaOperator)
            If lCriteriaOperator IsNot Nothing Then
                CType(oUpanelGrid, uPanelGrid).ActiveFixFilterPrehlad = lCriteriaOperator.ToString
            Else
                CType(oUpanelGrid, uPanelGrid).ActiveFixFilterPrehlad = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Assigning Nothing removes the grid view's active filter.
    ''' </summary>
    Private Sub ZapniFilterNaGridview(lCriteriaOperator As DevExpress.Data.Filtering.CriteriaOperator)
        If oUpanelGrid IsNot Nothing Then
            CType(oUpanelGrid, uPanelGrid).GridView.ActiveFilterCriteria = lCriteriaOperator
        End If
    End Sub

    ''' <summary>
    ''' Routes criteria supplied from outside to the target that Odkial selects; any other Odkial
    ''' value does nothing.
    ''' </summary>
    Public Sub NastavCriteriaNauPanelGrid(lCriteriaOperator As DevExpress.Data.Filtering.CriteriaOperator)
        If Odkial = 1 Then
            'Sun filtre na gridview
            ZapniFilterNaGridview(lCriteriaOperator)
        ElseIf Odkial = 2 Then
            'filtre z prehladov
            ZapniFilterNaPrehlade(lCriteriaOperator)
        End If
    End Sub
End Class
