' Shows warehouses (tSklad) from a unit of work as a checked list sorted by a display property,
' and remembers which ones were checked. Inicializacia must run first: it stores the unit of work,
' an optional helper object and a folder, reads the remembered Oid list from a file in that
' folder, and only then fills the list, so the remembered entries come up checked. GetZoznam turns
' the checked items back into a semicolon-separated Oid string, which ZoznamVybranychSkladov
' returns and UlozZoznam writes over the same file.
Imports System.Data
Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
    Public Class CheckedListBoxSklady
        Inherits CheckedListBoxControl

        ''' <summary>
        ''' Stays Nothing unless Inicializacia gets an actual PomocnyObjektKarty. When it is set,
        ''' its VybraneOidSklad warehouse is left out of the list.
        ''' </summary>
        Private olPomocnyObjekt As PomocnyObjektKarty
        Private EditUnitOfWork As UnitOfWorkEcoSun
        Private cestaNaulozenie As String = ""
        ''' <summary>
        ''' Holds the Oid strings read from the remembered file. It stays Nothing when the file is
        ''' missing or empty, and then every item starts unchecked.
        ''' </summary>
        Private ZoznamOdlozenychSkladov() As String

        ''' <summary>
        ''' Replaced by a new collection on each fill; its objects feed the DataTable bound to the
        ''' list.
        ''' </summary>
        Public xpcSklady As XPCollectionSun

        Public Sub Inicializacia(
                                 lEditUnitOfWork As UnitOfWorkEcoSun,
                                 lPomocnyObjekt As PomocnyObjektKarty,
                                 lcestaNaulozenie As String
                                 )

            If TypeOf lPomocnyObjekt Is PomocnyObjektKarty Then
                olPomocnyObjekt = lPomocnyObjekt

            End If
            EditUnitOfWork = lEditUnitOfWork
            cestaNaulozenie = lcestaNaulozenie

            ' Reading comes before filling because NaplnListBox marks rows as checked by comparing
            ' them with ZoznamOdlozenychSkladov.
            NacitajZoznam
            NaplnListBox( GetType( tSklad ), "CisloNazov" )

        End Sub
        
        ''' <summary>
        '''   Nacitame zoznam pameteného nastavenia.
        ''' </summary>
        Private Sub NacitajZoznam()
            Dim pathX = GetLPathParamPametane()
            If File.Exists( pathX ) Then

                Dim sr As String = My.Computer.FileSystem.ReadAllText( pathX )

                If Not String.IsNullOrEmpty( sr ) Then
                    ' The content is treated as plain text, not parsed as XML. Empty pieces from
                    ' doubled or edge separators are skipped later when matching.
                    ZoznamOdlozenychSkladov = sr.Split( ";"c )
                End If

            End If
        End Sub

        ''' <summary>
        '''   Cesta k súboru so zapamätaným zoznamom Skladov.
        ''' </summary>
        Private Function GetLPathParamPametane() As String
            Return Path.Combine( cestaNaulozenie, "SkladyVyber.xml" )
        End Function

        Public ReadOnly Property ZoznamVybranychSkladov() As String
            Get
                Return GetZoznam()
            End Get
        End Property

        ''' <summary>
        '''   Uloží zoznam vybraných Skladov.
        ''' </summary>
        Public Sub UlozZoznam()

            Dim lPathParamPametane As String = ""
            Dim txtZoznamDoulozenia As String = GetZoznam()
            lPathParamPametane = GetLPathParamPametane()
            ' Append is False, so the file is overwritten with the current selection each time.
            My.Computer.FileSystem.WriteAllText( lPathParamPametane, txtZoznamDoulozenia, False )

        End Sub

        Private Function GetZoznam() As String
            Dim Zoznam As String = ""
            Dim lList As String = ""
            Dim indexX As Integer = 0
            Dim itemX As Object = Nothing
            ' Walks items by index until GetItem returns Nothing, which marks the end of the list,
            ' and takes each item's value member, the Oid string.
            Do
                itemX = Me.GetItem( indexX )
                If itemX IsNot Nothing Then
                    lList = Me.GetItemValue( indexX ).ToString
                    ' The separator depends on the item's position, not on whether something was
                    ' already added. For example, with items A, B and C where A and C are checked,
                    ' the result is A;C.
                    If Me.GetItemChecked( indexX ) Then Zoznam += IIf( indexX > 0, ";", "" ) & lList
                Else
                    Exit Do
                End If
                indexX += 1
            Loop
            Return Zoznam

        End Function

        ''' <summary>
        '''   Toto naplni ListBox prvkami.
        ''' </summary>
        Private Sub NaplnListBox(
                                 Typclasu As Type,
                                 Zobraovacistlpec As String
                                 )

            Dim dt As New DataTable
            dt.Columns.Add( New DataColumn( "id", Type.GetType( "System.String" ) ) )
            dt.Columns.Add( New DataColumn( "name", Type.GetType( "System.String" ) ) )
            dt.Columns.Add( New DataColumn( "selected", Type.GetType( "System.String" ) ) )

            ' Typclasu must be tSklad or a subclass, since each loaded object is cast to tSklad
            ' below.
            xpcSklady = New XPCollectionSun( EditUnitOfWork, Typclasu )
            Dim scXPC As New SortingCollection
            scXPC.Add( New SortProperty( Zobraovacistlpec, DevExpress.Xpo.DB.SortingDirection.Ascending ) )
            xpcSklady.Sorting.Add( scXPC )
            Dim JeVzacky As Boolean = True
            Dim ToSkladProFilteringKarty As tSklad = Nothing

            For Each item As XPObjectObneDor In xpcSklady

                ToSkladProFilteringKarty = CType( item, tSklad )

                ' Reset for each warehouse so a match on an earlier one does not carry over.
                JeVzacky = False

                ' Oids are compared as strings, both here and against the remembered list, so the
                ' stored text must match Oid.ToString exactly.
                If olPomocnyObjekt IsNot Nothing AndAlso ToSkladProFilteringKarty.Oid.ToString().Equals(olPomocnyObjekt.VybraneOidSklad.ToString()) Then
                    '' Vylúčime default položku Objektu pre istotu.
                Else
                    If ZoznamOdlozenychSkladov IsNot Nothing Then
                        For Each Odmietanie As String In ZoznamOdlozenychSkladov
                            If Not String.IsNullOrEmpty( Odmietanie ) Then
                                If ToSkladProFilteringKarty.Oid.ToString().Equals( Odmietanie ) Then JeVzacky = True
                            End If

                        Next
                    End If
                
                    Dim zobrazenyNazov As String = item.GetMemberValue( Zobraovacistlpec ).ToString()
                
                    ' The third column carries X for remembered warehouses. It is the only thing
                    ' the check-state loop below reads.
                    dt.Rows.Add( item.Oid, zobrazenyNazov, IIf( JeVzacky, "X", "" ).ToString() )
                End If

            Next item

            Me.HotTrackSelectMode = DevExpress.XtraEditors.HotTrackSelectMode.SelectItemOnHotTrackEx
            Me.MultiColumn = True
            Me.SelectionMode = SelectionMode.MultiExtended
            Me.DisplayMember = "name"
            Me.ValueMember = "id"
            Me.DataSource = dt
            
            If Me.DataSource Is Nothing Then Exit Sub

            Dim row As DataRowView
            Dim idx As Integer = 0
            Do
                row = CType( Me.GetItem( idx ), DataRowView )
                ' GetItem returns Nothing past the last row, which ends the loop.
                If row Is Nothing Then Exit Sub
                If Not row.Row.ItemArray( 2 ).ToString().Equals( "X" ) Then
                    Me.SetItemCheckState( idx, CheckState.Unchecked )
                Else
                    Me.SetItemCheckState( idx, CheckState.Checked )
                End If
                idx += 1
            Loop
        End Sub

    End Class
End Namespace
