' Builds SQL SELECT text for an XPO persistent type from a list of tStlpec column definitions,
' which are either passed in or taken from the type's default column list. SQLSelect opens a unit
' of work, rewrites the criteria and lets GetXpView turn each usable, permitted column into a view
' property. It then renders the view to SQL, restores the real field names and passes the text
' through PatchZdroj. GetXpView also builds HashString from the chosen columns and deletes the
' column definitions it rejects. SQLSelectZaRoky and DoplnRocnyField take finished SQL and add a
' literal year column, optionally repeating the query per year with UNION ALL.
Imports System.Text.RegularExpressions
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base

Public Class SqlSelectHelper
    Implements IDisposable

    Private AplikaciaData As AplikaciaData = Nothing

    Public Uow As UnitOfWorkSun
    ''' <summary>
    ''' When True, GetNormalizedCaption turns " «" in captions into " &lt;".
    ''' </summary>
    Private ConvertOddelGridCaption As Boolean = True
    Private DatumBezCasu As Boolean = True

    ''' <summary>
    ''' When True, GetXpView strips "&lt;" and "&gt;" from captions and turns spaces into
    ''' underscores.
    ''' </summary>
    Public StlpcePreXML As Boolean = False
    ''' <summary>
    ''' Set by GetXpView once a column named "Pocet" is met; SQLSelect then prepends a constant
    ''' Pocet column instead of selecting that field.
    ''' </summary>
    Private StlpecPocet As Boolean = False
    ''' <summary>
    ''' Chooses where DoplnRocnyField puts the year column: before " from (" when True, first in the
    ''' select list when False.
    ''' </summary>
    Public UmiestniStlpecRokaNaKoniec As Boolean = False
    Private _engine As eSQLEngineType = eSQLEngineType.Other

    Public ReadOnly Property Engine As eSQLEngineType
        Get
            ' Resolved on first use and cached, but only if the result is not Other; an Other
            ' result is looked up again on the next access.
            If _engine = eSQLEngineType.Other Then _engine = SqlDataHelper.GetSQLEngineType(AplikaciaData)
            Return _engine
        End Get
    End Property

    ''' <summary>
    ''' Rebuilt by each GetXpView call as "Stlpec|caption;" for every property added, so it reflects
    ''' the columns and captions actually used.
    ''' </summary>
    Public HashString As String
    Private disposedValue As Boolean

    Sub New(lAplikaciaData As AplikaciaData)
        AplikaciaData = lAplikaciaData
    End Sub

    ''' <summary>
    ''' Returns an empty string when no column list is given and the type has no default list, or
    ''' when the view yields no SQL.
    ''' </summary>
    Public Function SQLSelect(typ As Type, ByVal Optional stlpce As XPCollection(Of tStlpec) = Nothing, ByVal Optional criteria As CriteriaOperator = Nothing, ByVal Optional Fake As Boolean = False, ByVal Optional vypisujSelectStlpce As Boolean = True, ByVal Optional pouziCitatelneNazvyTabuliek As Boolean = True) As String
        Dim result As String
        Using Uow As New UnitOfWorkSun(AplikaciaData)
            Me.Uow = Uow
            If stlpce Is Nothing Then
                ' Looks up the column list whose Tabulka is the type's full name and whose
                ' Prednastaveny is 1.
                Dim tz As tZoznamStlpcov = Uow.FindObject(Of tZoznamStlpcov)(CriteriaOperator.Parse(String.Format("{0} = ? and {1} = ?", "Tabulka", "Prednastaveny"), typ.FullName, 1))
                If tz Is Nothing Then Return String.Empty
                stlpce = tz.Stlpce
            End If

            Dim Expression As String = If(criteria Is Nothing, Nothing, criteria.ToString)

            ' Criteria references such as "[Suma]" are textually replaced by the column's own
            ' expression, so filters on computed columns use the same expression as the select
            ' list.
            For Each stl As tStlpec In stlpce.Where(Function(x) Not x.ExpresionVyraz.IsEmpty)
                If Expression IsNot Nothing Then Expression = Expression.Replace("[" & stl.Stlpec & "]", stl.ExpresionVyraz)
            Next

            criteria = CriteriaOperator.Parse(Expression)

            Dim view = Me.GetXpView(typ, stlpce, criteria, True)
            result = view.ToSQL()

            If result Is Nothing Then Return String.Empty

            ' The counter is 1-based and follows the order of view.Properties, so "__pole3__" gets
            ' the third property's name; "__pole1__" cannot match inside "__pole10__" because the
            ' trailing underscores differ.
            Dim indx As Integer = 0

            ' XpView, ak bol definovaný alias pre polia, poslal na server iba ich alias, ale túto vec potrebujem zmeniť na skutočný názov a teda nie alias.

            For Each pro As ViewProperty In view.Properties
                indx += 1
                result = result.Replace("__pole" & indx.ToString & "__", pro.Name.Trim)
            Next

            ' Substring(7) drops the leading "select " (seven characters) so the constant column
            ' can be put in front of the existing list.
            If StlpecPocet Then result = "select 1 as ""Pocet"", " & result.Substring(7)
            If Fake Then result = "select 1 as ""__"", " & result.Substring(7)
            view.Dispose()
        End Using

        ' Patching runs after the unit of work is disposed because it only works on the SQL text.
        result = PatchZdroj(result, vypisujSelectStlpce, pouziCitatelneNazvyTabuliek)

        Return result
    End Function

    ''' <summary>
    ''' PreSQL True makes captions engine-quoted and lets enum, date and boolean columns use display
    ''' expressions; with False the raw column name is the caption and plain field paths are used.
    ''' </summary>
    Public Function GetXpView(typ As Type, stlpce As IEnumerable(Of tStlpec), criteria As CriteriaOperator, PreSQL As Boolean) As XpViewSun
        If Uow Is Nothing Then Uow = New UnitOfWorkSun(AplikaciaData)
        HashString = String.Empty
        Dim zoZoznamuVylucit As New List(Of tStlpec)
        Dim CaptionPole As String = String.Empty

        Dim ci As XPClassInfo = Uow.Dictionary.GetClassInfo(typ)
        Dim mi As XPMemberInfo = Nothing
        Dim viewFromType As XpViewSun
        viewFromType = New XpViewSun(Uow, typ)
        viewFromType.Criteria = criteria

        For Each col As tStlpec In stlpce
            Dim aliased As Boolean = False
            Dim enumExpression As CriteriaOperator = Nothing
            mi = Nothing

            If col.ExpresionVyraz.IsEmpty Then
                ' PreverStlpce also reports through its ByRef arguments whether the member is
                ' aliased and which member it is.
                If Not GlobalData.PreverStlpce(ci, col.Stlpec, True, aliased, mi) Then
                    zoZoznamuVylucit.Add(col)
                    Continue For
                End If

                ' Read-only members are kept only when aliased, and non-persistent members are
                ' always rejected, since neither kind can be selected as a plain field.
                If mi IsNot Nothing AndAlso ((mi.IsReadOnly AndAlso Not mi.IsAliased) Or mi.HasAttribute(GetType(NonPersistentAttribute))) Then
                    zoZoznamuVylucit.Add(col)
                    Continue For
                End If


                If aliased Then enumExpression = DajEnumExpression(mi, col.Stlpec)

                ' A date column formatted "dd.MM.yyyy" gets a date-only expression, which replaces
                ' any enum expression set just before.
                If mi.MemberType Is GetType(Date) Then
                    If col.FormatPola = "dd.MM.yyyy" Then
                        enumExpression = DajDatumExpression(mi, col.Stlpec)
                    End If
                End If

                ' Checked last, so a boolean member always ends up with the Áno/Nie expression.
                If mi.MemberType Is GetType(Boolean) Then enumExpression = DajBoolExpression(mi, col.Stlpec)

            End If

            ' StlpecSQL keeps the unquoted, diacritic-free caption even for columns that are
            ' excluded later.
            col.StlpecSQL = GetNormalizedCaption(col.Nazov)

            CaptionPole = GetCaption(col.Nazov)
            If PreSQL = False Then CaptionPole = col.Nazov
            If StlpcePreXML Then
                If Not CaptionPole.IsEmpty Then
                    CaptionPole = CaptionPole.Replace("<", String.Empty)
                    CaptionPole = CaptionPole.Replace(">", String.Empty)
                    CaptionPole = CaptionPole.Replace(" ", "_")
                End If
            End If

            ' A "Pocet" column never goes into the SQL view; it only sets StlpecPocet, and it is
            ' added as a normal field only when PreSQL is False.
            If Not col.Stlpec = "Pocet" Then
                If Not Me.MaOpravnenieNa(col) Then
                    zoZoznamuVylucit.Add(col)
                Else
                    If col.ExpresionVyraz.IsEmpty Then
                        If enumExpression IsNot Nothing And PreSQL Then
                            viewFromType.Properties.Add(VratViewProperty(enumExpression, CaptionPole, col))
                        Else
                            viewFromType.Properties.Add(VratViewProperty(col.Stlpec, CaptionPole, col))
                        End If

                    Else
                        viewFromType.Properties.Add(VratViewProperty(CriteriaOperator.Parse(col.ExpresionVyraz), CaptionPole, col))
                    End If
                End If
            Else
                StlpecPocet = True
                If PreSQL = False Then viewFromType.Properties.Add(VratViewProperty(col.Stlpec, CaptionPole, col))
            End If
        Next

        ' Deleting is deferred until after the loop so that the column sequence is not changed
        ' while it is being enumerated.
        For Each stl As tStlpec In zoZoznamuVylucit
            stl.Delete()
        Next
        zoZoznamuVylucit.Clear()

        Return viewFromType
    End Function

    Private Function MaOpravnenieNa(stlpec As tStlpec) As Boolean
        ' metoda vracia true ak stĺpec splňuje atribút uživateľa
        If Not GlobalData.OpravnenieZAtributu(stlpec) Then Return False
        If Not stlpec.Opravnenia.IsEmpty Then
            If Not (stlpec.Opravnenia.Contains(AplikaciaData.AktualnyUzivatel.Id) Or stlpec.Opravnenia.Contains(AplikaciaData.AktualnyUzivatel.Skupina.Id)) Then Return False
        End If
        Return True
    End Function

    Private Sub UrobHashString(stlpec As tStlpec, Nazov As String)
        HashString &= stlpec.Stlpec & "|" & Nazov & ";"
    End Sub

    ''' <summary>
    ''' The current application year is the base: the first result is the command with that year's
    ''' column. For Roky = "X, Y", table suffixes "_" plus the current year become "_X" and "_Y",
    ''' and the two selects are joined as "selX UNION ALL selY", with the current year left out
    ''' unless it is listed.
    ''' </summary>
    Public Function SQLSelectZaRoky(SqlCommand As String, Roky As String) As String
        Dim akyRok As String = AplikaciaData.ROT.AppRok.Rok

        SQLSelectZaRoky = DoplnRocnyField(SqlCommand, akyRok)

        If Roky.IsEmpty Then Exit Function

        Dim Rok() As String = Roky.Split(","c)
        Dim sqlRok As String = String.Empty
        Dim i As Integer = 1
        For Each r As String In Rok
            r = r.Trim
            sqlRok = DoplnRocnyField(SqlCommand.Replace("_" & akyRok, "_" & r.Trim), r)
            If i = 1 Then
                SQLSelectZaRoky = sqlRok
            Else
                SQLSelectZaRoky = $"{SQLSelectZaRoky} UNION ALL {sqlRok}"
            End If

            i += 1
        Next

    End Function

    Private Function DajEnumExpression(mi As XPMemberInfo, field As String) As CriteriaOperator
        Dim expression As CriteriaOperator = Nothing
        ' Builds a nested iif from the inside out, starting from '' for unmatched values. For
        ' entries 1:"Nový" then 2:"Starý" the result is iif([f]=2,'Starý (2)',iif([f]=1,'Nový
        ' (1)','')). Apostrophes become backticks so they cannot end the string literal.
        Dim list = EnumHelper.GetListFromEnumQuick(mi.MemberType)
        Dim ex As String = "''"
        For Each enums In list
            ex = String.Format("iif([{0}]={1},'{2} ({1})',{3})", field, CInt([Enum].Parse(enums.Key.GetType(), enums.Key.ToString)).ToString, enums.Value.ToString.Replace("'", "`"), ex)
        Next

        expression = CriteriaOperator.Parse(ex)
        Return expression
    End Function

    Private Function DajDatumExpression(mi As XPMemberInfo, field As String) As CriteriaOperator
        Dim Expression As CriteriaOperator = Nothing
        ' GetDate is the XPO criteria function that keeps only the date part of the value.
        Dim tx As String = String.Format("GetDate({0})", field)
        Expression = CriteriaOperator.Parse(tx)
        Return Expression
    End Function

    Private Function DajBoolExpression(mi As XPMemberInfo, field As String) As CriteriaOperator
        Dim Expression As CriteriaOperator = Nothing
        Dim tx As String = String.Format("Iif({0}=true,'Áno','Nie')", field)
        Expression = CriteriaOperator.Parse(tx)
        Return Expression
    End Function

    ''' <summary>
    ''' With the year column at the end, the command must contain " from ("; otherwise IndexOf
    ''' returns -1 and Insert throws. At the front, Substring(7) removes the leading "select ".
    ''' </summary>
    Public Function DoplnRocnyField(lSqlCommand As String, akyRok As String) As String
        DoplnRocnyField = lSqlCommand
        Dim roky As String = GetFieldRoku(akyRok) & " as " & GetCaption("Rok")

        If UmiestniStlpecRokaNaKoniec Then
            DoplnRocnyField = DoplnRocnyField.Insert(DoplnRocnyField.IndexOf(" from ("), $", {roky}")
        Else
            DoplnRocnyField = "select " & roky & ", " & DoplnRocnyField.Substring(7)
        End If

    End Function

    Private Function GetFieldRoku(caption As String) As String
        ' Doubling apostrophes keeps the year text a valid SQL string literal; every engine branch
        ' currently produces the same single-quoted form.
        Dim rsult As String = caption.RemoveDiacritics().Replace("'", "''")

        Select Case Engine
            Case eSQLEngineType.Firebird
                rsult = $"'{rsult}'"
            Case eSQLEngineType.MySQL, eSQLEngineType.SQLite
                rsult = $"'{rsult}'"
            Case eSQLEngineType.MSSQL
                rsult = $"'{rsult}'"
            Case Else
                rsult = $"'{rsult}'"
        End Select

        GetFieldRoku = rsult
    End Function

    Private Function PatchZdroj(sqlZdroj As String, vypisujSelectStlpce As Boolean, pouziCitatelneNazvyTabuliek As Boolean) As String
        ' Text-level adjustments to the generated SQL: the "m" decimal suffix is dropped, "#"
        ' delimiters become apostrophes, and varchar(10921) is shortened to varchar(50).
        sqlZdroj = sqlZdroj.Replace("0.0m", "0.0")
        sqlZdroj = sqlZdroj.Replace("#", "'")
        sqlZdroj = sqlZdroj.Replace("varchar(10921)", "varchar(50)") ' konverziu robim priamo v sql stave (xp udáva max dĺžku)

        If Not vypisujSelectStlpce Then sqlZdroj = NahradStlpceHviezdickou(sqlZdroj)
        If pouziCitatelneNazvyTabuliek Then sqlZdroj = NahradAliasyTabuliek(sqlZdroj)

        Return sqlZdroj
    End Function


    Private Function NahradStlpceHviezdickou(sqlZdroj As String) As String
        Const zacSlovo As String = " from "
        ' Keeps everything from the last " from " (case-insensitive) onward; if it is not found,
        ' or is at position 0, the SQL is returned unchanged.
        Dim poz As Integer = sqlZdroj.LastIndexOf(zacSlovo, StringComparison.OrdinalIgnoreCase)
        If poz > 0 Then sqlZdroj = "select *" & sqlZdroj.Substring(poz)
        Return sqlZdroj
    End Function

    Private Function NahradAliasyTabuliek(sqlZdroj As String) As String
        ' Matches a quoted, backticked or bracketed table name followed by an N-number alias, e.g.
        ' "Faktura" N0; only the first table seen for each alias is kept.
        Dim vzor As String = "[\""``\[]([\w\.]+)[\""``\]]\s+(N\d+)"
        Dim fromCasti As New Dictionary(Of String, String)

        For Each zhoda As Match In Regex.Matches(sqlZdroj, vzor)
            Dim tabulkaNazov As String = zhoda.Groups(1).Value
            Dim tabulkaAlias As String = zhoda.Groups(2).Value
            If Not fromCasti.ContainsKey(tabulkaAlias) Then fromCasti(tabulkaAlias) = tabulkaNazov
        Next

        ' Each whole-word alias gets the table name in front, so both "Faktura" N0 and N0."Suma"
        ' become FakturaN0; longest aliases are handled first, and \b keeps N1 from matching
        ' inside N10.
        For Each kvp As KeyValuePair(Of String, String) In fromCasti.OrderByDescending(Function(x) x.Key.Length)
            sqlZdroj = Regex.Replace(sqlZdroj, $"\b{kvp.Key}\b", $"{kvp.Value}{kvp.Key}")
        Next

        Return sqlZdroj

    End Function

    Private Function GetNormalizedCaption(caption As String) As String
        Dim result = caption.RemoveDiacritics

        If ConvertOddelGridCaption Then result = result.Replace(" «", " <")

        Return result.Trim
    End Function

    ''' <summary>
    ''' MySQL and SQLite identifiers are quoted with backticks; every other engine uses double
    ''' quotes.
    ''' </summary>
    Private Function GetCaption(caption As String) As String
        Dim result = GetNormalizedCaption(caption)

        Select Case Engine
            Case eSQLEngineType.Firebird
                result = $"""{result}"""
            Case eSQLEngineType.MySQL, eSQLEngineType.SQLite
                result = $"`{result}`"
            Case eSQLEngineType.MSSQL
                result = $"""{result}"""
            Case Else
                result = $"""{result}"""
        End Select

        Return result
    End Function

    Private Function VratViewProperty(Field As String, Name As String, stlpec As tStlpec) As ViewProperty
        UrobHashString(stlpec, Name)
        ' A string field is wrapped in brackets so it is read as a property path; both overloads
        ' record the column in HashString first.
        VratViewProperty = New ViewProperty(Name, SortDirection.None, $"[{Field}]", False, True)
    End Function

    Private Function VratViewProperty(Field As CriteriaOperator, Name As String, stlpec As tStlpec) As ViewProperty
        UrobHashString(stlpec, Name)
        VratViewProperty = New ViewProperty(Name, SortDirection.None, Field, False, True)
    End Function

    ''' <summary>
    ''' Only drops the references; the unit of work held in Uow is not disposed here.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                Uow = Nothing
                AplikaciaData = Nothing
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
    End Sub

    Private Structure SqlStlpec
        Public Caption As String
        Public Field As String
    End Structure
End Class
