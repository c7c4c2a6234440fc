' Shared, process-wide settings and helpers that build and inspect DevExpress XPO criteria for the
' framework's data collections. The central path is SetSecurityCriteria, which calls
' GetSecurityCriteria to merge a collection's current and fixed criteria with row-level read
' filters. Those filters come from the current user's agenda permission, the PravaRead column,
' record ownership and the organisational-structure lists. The public shared flags and exclusion
' strings are read on every such call, so a change to them affects every collection whose criteria
' are set afterwards. The other functions read or write criteria on the various collection kinds,
' pull property-value pairs out of a criteria tree, build filters for column-list records, and
' check column paths and column permissions against XPO class metadata.
Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Resources
Imports System.Windows
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Helpers
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base

''' <summary>
''' Holds only Shared members, so each setting below is one value for the whole application domain
''' rather than per session or per user.
''' </summary>
Public Class GlobalData

    'tato hodnota urcuje, ci sa pri dopyte do db zapise do nej aj dopyt aj dat z dopytu
    Public Shared WriteLogGlobal As Boolean = True
    Public Shared ForceAggregatesReload As Boolean = True
    ''' <summary>
    ''' The aliases share the two underlying values, so a comparison with CollectionSecurity.On is
    ''' also true for Own and FixFilter, and Off equals None and Nic. ToString on such a value may
    ''' return any of the names that share it.
    ''' </summary>
    Public Enum CollectionSecurity
        Off
        [On]
        ' Names other files use: off (none), or on (own records, a fixed filter).
        None = [Off]
        Own = [On]
        Nic = [Off]
        FixFilter = [On]
    End Enum

    ''' <summary>
    ''' GetSecurityCriteria checks this for On in two places. Users without own or group rights then
    ''' get the "PravaRead list or PravaRead null" filter. Owners get the ownership-only filter when
    ''' PravaRead rules do not apply to the type.
    ''' </summary>
    Public Shared GlobalCollectionSecurity As CollectionSecurity = CollectionSecurity.Off

    ''' <summary>
    ''' Pri filtrovani ukazuje tak dlho pokym nenajde v SecureCriteria podmienku ktora by na zaciatku stringu obsahovala
    ''' podmienku pre vnutornu collection. Potom uz nebudeme robit dalsie filtrovanie
    ''' </summary>
    Public Shared GlobalFilterUcastniciUlohy As Boolean = False

    ''' <summary>
    ''' Ak je nastavena na true, tak sa aplikuje ina funkcnost v RLSecurity
    ''' </summary>
    Public Shared GlobalPravaOrganStrukt As Boolean = False

    ''' <summary>
    ''' When True, GetSecurityCriteria also grants records whose PravaRead mentions any of the
    ''' user's superior groups or superiors, skipping names found in OkremIDNadriad.
    ''' </summary>
    Public Shared GlobalPravaOrganStruktNadriad As Boolean = False

    ''' <summary>
    ''' Spomedzi nadriadenych stavebnych sporitelni sa vymedzi neaka stavebna sporitelnia ktore nema byt propagovana
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared OkremIDNadriad As String = String.Empty

    ''' <summary>
    ''' Spomedzi podriadenych stavebnych sporitelni sa vymedzi neaka stavebna sporitelnia ktore nema byt propagovana
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared OkremIDPodriad As String = String.Empty

    ''' <summary>
    ''' Sluzi na ziskanie typu zaznamov zo zaindexovaneho Criteria z ParentCollection
    ''' </summary>
    ''' <param name="ParentCollection"></param>
    ''' <returns></returns>
    Public Shared Function DajTypZCriteria(ByVal ParentCollection As Object) As Object
        ' Returns Nothing unless ParentCollection is an XpoServerModeCore whose FixedCriteria
        ' yields a "Typ" pair with a value of zero or more. For "Typ = 2 And Nazov = 'x'" the
        ' pairs are (Typ,2) and (Nazov,'x'), so 2 is returned. If several Typ pairs qualify, the
        ' last one wins, and Typ = -1 is ignored. Every Typ value must convert to Integer.
        Dim typ As Object = Nothing
        Dim lCollection As Helpers.XpoServerModeCore
        If ParentCollection IsNot Nothing Then
            If TypeOf ParentCollection Is Helpers.XpoServerModeCore Then
                lCollection = CType(ParentCollection, Helpers.XpoServerModeCore)
                Dim lCriteria As CriteriaOperator = lCollection.FixedCriteria
                Dim misc As List(Of Tuple(Of String, Object)) = ExtractFromCriteriaOperator(lCriteria)
                For Each item As Tuple(Of String, Object) In misc
                    If item.Item1 = "Typ" AndAlso CType(item.Item2, Integer) >= 0 Then
                        typ = item.Item2
                    End If
                Next
            End If
        End If
        Return typ
    End Function

    ''' <summary>
    ''' Flattens only one level: a lone binary operator, or the direct operands of a group. Nested
    ''' groups, functions and other operators add nothing. Because ExtractOne ignores the comparison
    ''' kind, "Typ &gt; 2" yields (Typ,2) just as "Typ = 2" does. A Nothing operator gives an empty
    ''' list.
    ''' </summary>
    Public Shared Function ExtractFromCriteriaOperator(op As CriteriaOperator) As List(Of Tuple(Of String, Object))
        Dim result = New List(Of Tuple(Of String, Object))()
        Dim clause = TryCast(op, GroupOperator)

        If ReferenceEquals(clause, Nothing) Then
            ExtractOne(result, op)
            Return result
        End If


        ' And and Or groups are flattened the same way, so pairs from an Or group are returned as
        ' if all of them held.
        If clause.OperatorType = GroupOperatorType.And Or clause.OperatorType = GroupOperatorType.Or Then
            For Each crit As CriteriaOperator In clause.Operands
                ExtractOne(result, crit)
            Next
        End If


        Return result
    End Function

    ''' <summary>
    ''' Adds a pair only for the shape "property op value", with the property on the left and a
    ''' constant on the right. "5 = Typ" or a comparison between two properties is skipped silently.
    ''' </summary>
    Private Shared Sub ExtractOne(dict As List(Of Tuple(Of String, Object)), op As CriteriaOperator)
        Dim binop = TryCast(op, BinaryOperator)

        If ReferenceEquals(binop, Nothing) Then
            Return
        End If

        Dim prop = TryCast(binop.LeftOperand, OperandProperty)
        Dim val = TryCast(binop.RightOperand, OperandValue)

        If ReferenceEquals(prop, Nothing) OrElse ReferenceEquals(val, Nothing) Then
            Return
        End If

        ' Duplicates are kept in order, which is why DajTypZCriteria ends up with the last
        ' matching Typ.
        dict.Add(Tuple.Create(prop.PropertyName, val.Value))
    End Sub

    ''' <summary>
    ''' Builds a filter for column-list records by table name, column postfix and preset flag. For
    ''' ("tFaktura", Nothing, 1) it parses to Tabulka = 'tFaktura' And IsNull(StlpcePostFix) And
    ''' Prednastaveny = 1. A Nothing postfix matches only null columns, whereas an empty string
    ''' matches only empty-string values.
    ''' </summary>
    Public Shared Function DajCriteriaZoznamuStlpcov(ByVal lTyp As String, ByVal lStlpcePostFix As String, ByVal lPrednastaveny As Integer, Optional ByVal Oid As String = "") As CriteriaOperator
        Dim Zoznam As CriteriaOperator = Nothing
        If lStlpcePostFix Is Nothing Then
            Zoznam = CriteriaOperator.Parse(String.Format("{0} = ? and isnull({1}) and {2} = ?", "Tabulka", "StlpcePostFix", "Prednastaveny"), lTyp, lPrednastaveny)
        Else
            Zoznam = CriteriaOperator.Parse(String.Format("{0} = ? and {1} = ? and {2} = ?", "Tabulka", "StlpcePostFix", "Prednastaveny"), lTyp, lStlpcePostFix, lPrednastaveny)
        End If
        ' A specific record Oid is added only for non-preset lists, that is when lPrednastaveny is
        ' 0 and Oid is not empty according to the IsEmpty extension.
        If Not Oid.IsEmpty() And lPrednastaveny = "0" Then
            Dim ZoznamOid As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0} = ?", "Oid"), Oid)
            Zoznam = CriteriaOperator.And(Zoznam, ZoznamOid)
        End If
        Return Zoznam
    End Function
    ''' <summary>
    ''' Unlike the overload above, this one does not filter on Prednastaveny, so it matches preset
    ''' and non-preset lists alike.
    ''' </summary>
    Public Shared Function DajCriteriaZoznamuStlpcov(ByVal lTyp As String, ByVal lStlpcePostFix As String) As CriteriaOperator
        If lStlpcePostFix Is Nothing Then
            Return CriteriaOperator.Parse(String.Format("{0} = ? and isnull({1}) ", "Tabulka", "StlpcePostFix"), lTyp)
        Else
            Return CriteriaOperator.Parse(String.Format("{0} = ? and {1} = ? ", "Tabulka", "StlpcePostFix"), lTyp, lStlpcePostFix)
        End If
    End Function

    ''' <summary>
    ''' Walks the dotted column path segment by segment and returns False at the first permission
    ''' the current user lacks. It returns True when every member checked is allowed, when a segment
    ''' is not found, and for columns that have an expression.
    ''' </summary>
    Public Shared Function OpravnenieZAtributu(ByVal lTStlpec As tStlpec) As Boolean
        Dim uow = lTStlpec.Uow
        ' The class is looked up by the running application's assembly name and the table name
        ' stored on the column list, so the table must be a persistent class in that assembly.
        Dim objektClassInfo As XPClassInfo = uow.GetClassInfo(My.Application.Info.AssemblyName, lTStlpec.ZoznamStlpcov.Tabulka)
        Dim pristupStlpca As String
        Dim pole As String() = Split(lTStlpec.Stlpec, ".")
        For i = 0 To pole.Length - 1
            ' Columns defined by an expression leave the loop on the first pass, so their
            ' permissions are never checked.
            If Not lTStlpec.ExpresionVyraz.IsEmpty Then
                Exit For
            End If
            pristupStlpca = pole(i)
            Dim clientInfoMembre As XPMemberInfo = objektClassInfo.FindMember(pristupStlpca)
            ' An unknown segment ends the walk, and the path then counts as permitted.
            If clientInfoMembre Is Nothing Then
                Exit For
            Else
                If clientInfoMembre.HasAttribute("OpravnenieStlpcaAttribute") Then
                    For Each lAttribute As Attribute In clientInfoMembre.Attributes
                        If TypeOf lAttribute Is OpravnenieStlpcaAttribute Then
                            ' Any occurrence of the substring "AND" splits the permission text, so
                            ' single permission names must not contain it.
                            If DirectCast(lAttribute, OpravnenieStlpcaAttribute).Opravnenie.Contains("AND") Then
                                ' Each part must be allowed. The parts are passed to Pristup
                                ' untrimmed, so "A AND B" gives "A " and " B".
                                Dim opravnenia As String() = Split(DirectCast(lAttribute, OpravnenieStlpcaAttribute).Opravnenie, "AND")
                                For Each opravnenie As String In opravnenia
                                    If uow.AplikaciaData.AktualnyUzivatel.Pristup(opravnenie) <> ePristup.Povolené Then
                                        Return False
                                    End If
                                Next
                            Else
                                If uow.AplikaciaData.AktualnyUzivatel.Pristup(DirectCast(lAttribute, OpravnenieStlpcaAttribute).Opravnenie) <> ePristup.Povolené Then
                                    Return False
                                End If
                            End If
                        End If
                    Next
                End If
                ' The path descends only through XPObjectObneDor references. Otherwise the next
                ' segment is looked up on the same class.
                If clientInfoMembre.MemberType.IsSubclassOf(GetType(XPObjectObneDor)) Then
                    objektClassInfo = uow.GetClassInfo(clientInfoMembre.MemberType)
                End If
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Vrati instanciu memberInfo, kde sa ma objekt susc
    ''' </summary>
    ''' <param name="classInfo"></param>
    ''' <param name="alTStlpec"></param>
    ''' <param name="JeString"></param>
    ''' <param name="jeEnum"></param>
    ''' <returns></returns>
    Public Shared Function PreverStlpce(ByVal classInfo As XPClassInfo, ByVal alTStlpec As String, ByRef JeString As Boolean, ByRef jeEnum As Boolean, ByRef lClassInfoMembre As XPMemberInfo) As Boolean
        ' Stays False when the member is not found, so an unknown path reports failure and the
        ' ByRef outputs keep what they held before.
        Dim jeOk As Boolean = False
        If classInfo Is Nothing Then
            Return False
        Else
            Dim param As String = alTStlpec
            Dim values As String() = param.Split("."c)
            Dim lMemberInfs As XPMemberInfo = Nothing
            ' A single-segment path ends the recursion. JeString describes this last member, and
            ' lClassInfoMembre ends up pointing to it.
            If values.Length = 1 Then
                lMemberInfs = classInfo.FindMember(param)
                If lMemberInfs IsNot Nothing Then
                    lClassInfoMembre = lMemberInfs
                    ' Enum types have System.Enum as their base type. A Nullable enum has
                    ' ValueType as its base, so it is not reported as an enum.
                    If lMemberInfs.MemberType.BaseType IsNot Nothing Then
                        If lMemberInfs.MemberType.BaseType.Name = "Enum" Then
                            ' jeEnum is only ever set to True, never reset. The caller must pass
                            ' False, and after the call it means that some segment along the path
                            ' is an enum.
                            jeEnum = True
                        End If
                    End If
                    jeOk = True
                    If lMemberInfs.MemberType.Equals(GetType(String)) Then
                        JeString = True
                    Else
                        JeString = False
                    End If
                End If
            Else
                ' For "Zakaznik.Meno", the member Zakaznik is found here, and the rest, "Meno", is
                ' checked recursively on its referenced class.
                lMemberInfs = classInfo.FindMember(values(0))
                If lMemberInfs IsNot Nothing Then
                    lClassInfoMembre = lMemberInfs
                    If lMemberInfs.MemberType.BaseType.Name = "Enum" Then
                        jeEnum = True
                    End If
                    ' ReferenceType is Nothing for a non-reference member, and the recursive call
                    ' then returns False at its null check.
                    Dim xx As XPClassInfo = lMemberInfs.ReferenceType
                    Try
                        ' The remainder starts after the first segment and its dot, so "A.B.C"
                        ' recurses with "B.C".
                        jeOk = PreverStlpce(xx, param.Substring(values(0).Length + 1), JeString, jeEnum, lClassInfoMembre)
                    Catch ex As Exception
                        ' Any failure inside the deeper lookup is reported only as False, with the
                        ' ByRef outputs left in whatever state they reached.
                        jeOk = False
                    End Try
                End If
            End If
            Return jeOk
        End If
    End Function

    ''' <summary>
    ''' Nastavi fix crit pre spravcu prehladu ako iPrehladFixCriteria, ktory bude obmedzeny na urcyt uzivatelsky prihlaseny datacollection.idatafilter=nothing (napr. niektore collections v formulari)
    ''' </summary>
    ''' <param name="DataCollection"></param>
    ''' <param name="cop"></param>
    ''' <remarks></remarks>
    Public Shared Sub SetCollectionPrehladFixCriteria(ByVal DataCollection As Object, ByVal cop As CriteriaOperator)
        ' Nothing and unsupported collection kinds are ignored without error.
        If DataCollection Is Nothing Then
        Else
            If TypeOf DataCollection Is XPCollectionSun OrElse TypeOf DataCollection Is XPCollection OrElse TypeOf DataCollection Is XPBaseCollection Then
                ' Late-bound, so the runtime object must expose a settable iPrehladFixCriteria
                ' property or CallByName throws.
                CallByName(DataCollection, "iPrehladFixCriteria", CallType.Set, cop)
            Else
                If TypeOf DataCollection Is XPServerCollectionSource Then
                    ' The test is on the base XPServerCollectionSource, but the instance must
                    ' really be an XPServerCollectionSourceSun for this cast to succeed.
                    DirectCast(DataCollection, XPServerCollectionSourceSun).iPrehladFixCriteria = cop
                End If
            End If
        End If
    End Sub

    Public Shared Function GetCollectionPrehladFixCriteria(ByVal DataCollection As Object) As CriteriaOperator
        Dim cop As CriteriaOperator = Nothing
        If DataCollection Is Nothing Then
            Return Nothing
        Else
            If TypeOf DataCollection Is XPCollectionSun OrElse TypeOf DataCollection Is XPCollection OrElse TypeOf DataCollection Is XPBaseCollection Then
                ' The mirror of SetCollectionPrehladFixCriteria: a late-bound read for the
                ' XPCollection family, a typed read for the server source, and Nothing for
                ' anything else.
                cop = CallByName(DataCollection, "iPrehladFixCriteria", CallType.Get)
            Else
                If TypeOf DataCollection Is XPServerCollectionSource Then
                    cop = DirectCast(DataCollection, XPServerCollectionSourceSun).iPrehladFixCriteria
                End If
            End If
            Return cop
        End If
    End Function

    ''' <summary>The class of the objects a data source (collection, server-mode source, view, list) holds; Nothing when unknown.</summary>
    Public Shared Function GetCollectionObjectType(ByVal DataCollection As Object) As Type
        ' The checks run in order. XPO collections, server sources and views report their class
        ' directly, before the generic list inspection further down.
        If DataCollection Is Nothing Then Return Nothing
        If TypeOf DataCollection Is XPBaseCollection Then Return DirectCast(DataCollection, XPBaseCollection).ObjectType
        If TypeOf DataCollection Is XPServerCollectionSource Then Return DirectCast(DataCollection, XPServerCollectionSource).ObjectType
        If TypeOf DataCollection Is XPView Then Return DirectCast(DataCollection, XPView).ObjectClassInfo?.ClassType
        ' A list source that is not itself a list, such as a DataTable, is unwrapped and examined
        ' again. A DataTable unwraps to a DataView and so gives Nothing.
        If TypeOf DataCollection Is System.ComponentModel.IListSource AndAlso Not TypeOf DataCollection Is System.Collections.IList Then
            Return GetCollectionObjectType(DirectCast(DataCollection, System.ComponentModel.IListSource).GetList())
        End If
        ' The rows of a table (a BI overview's DataTable) are of no object class.
        If TypeOf DataCollection Is System.Data.DataView Then Return Nothing
        ' When the binding helper can only report Object, the runtime type of the first non-null
        ' element is used instead. For a List(Of Object) holding invoices, that gives the invoice
        ' class, and for an empty list it gives Nothing.
        Dim typ As Type = System.Windows.Forms.ListBindingHelper.GetListItemType(DataCollection)
        If typ Is Nothing OrElse typ Is GetType(Object) Then
            For Each o In TryCast(DataCollection, System.Collections.IEnumerable)
                If o IsNot Nothing Then Return o.GetType()
            Next
        End If
        ' Object itself is never returned, because it says nothing about the record class.
        Return If(typ Is GetType(Object), Nothing, typ)
    End Function

    Public Shared Function GetCollectionCriteria(ByVal DataCollection As Object) As CriteriaOperator
        If DataCollection Is Nothing Then
            Return Nothing
        Else
            Dim selectCriteria As CriteriaOperator = Nothing
            ' Each XPO collection kind keeps its filter in a different property, so the branch
            ' decides which criteria is "the" criteria of a collection.
            If TypeOf DataCollection Is XPCollectionSun OrElse TypeOf DataCollection Is XPCollection OrElse TypeOf DataCollection Is XPBaseCollection Then
                selectCriteria = DirectCast(DataCollection, XPBaseCollection).Criteria
            Else
                If TypeOf DataCollection Is XPServerCollectionSource Then
                    selectCriteria = DirectCast(DataCollection, XPServerCollectionSource).FixedFilterCriteria
                Else
                    ' Exact type comparisons: subclasses of these two types are not matched, and
                    ' they fall through to a Nothing result.
                    If DataCollection.GetType Is GetType(XpoServerModeCore) Then
                        selectCriteria = DirectCast(DataCollection, XpoServerModeCore).FixedCriteria
                    Else
                        If DataCollection.GetType Is GetType(XpoServerCollectionFlagger) Then
                            ' Flagger collections are rejected with an exception that carries the
                            ' resource message, instead of returning Nothing.
                            Throw New Exception(My.Resources.XpoServerCollectionFlagger_nem)
                        End If
                    End If
                End If
            End If
            Return selectCriteria
        End If
    End Function

    ''' <summary>
    ''' Vrati security pre xc popripade pre dXPServerModeFlagger a vlozi ho do scAktualne. scAktualne sa upravy pre potreby security a vrati.
    ''' </summary>
    ''' <param name="xc"></param>
    ''' <param name="scAktualne"></param>
    ''' <returns></returns>
    Public Shared Function GetSecurityCriteria(ByVal xc As IXpoCollectionSun, ByVal scAktualne As CriteriaOperator) As CriteriaOperator
        ' Set before every early return, so a collection passed through here is marked as secured
        ' even when no filter is added.
        xc.iSecurityOn = True
        ' Only the exact base Session type is exempt. Every other session is treated as
        ' UnitOfWorkSun from here on.
        If xc.iSession.GetType Is GetType(Session) Then
            Return scAktualne
        End If
        Dim uow As UnitOfWorkSun = xc.iSession
        ' The checks below switch security off step by step: unit-of-work flag, no application
        ' data, global no-security switch, no user, no agenda rights, and the collection's own
        ' opt-out.
        If uow.NerobCriteria Then Return scAktualne
        Dim ad As AplikaciaData = uow.AplikaciaData
        If ad Is Nothing Then Return scAktualne
        If ad.SpolocneAppData?.NoSecurityCriteria OrElse ad.AktualnyUzivatel Is Nothing Then Return scAktualne
        If ad.AktualnyUzivatel?.AktualneOpravneniaAgendy Is Nothing Then
            Return scAktualne
        End If
        If xc.iNoSecurity Then Return scAktualne
        Dim scLogin As CriteriaOperator = Nothing
        Dim scFieldMeno As CriteriaOperator = Nothing
        Dim scSkupina As CriteriaOperator = Nothing
        Dim scReadCriteria As CriteriaOperator = Nothing
        ' Stays Všetky when the collection has no class info, because the agenda reading
        ' permission is asked only for a known class.
        Dim opravnenie As eOpravnenieAgendaUzivatel = eOpravnenieAgendaUzivatel.Všetky

        ' Matches records with no read list. It is used only for users without own or group rights
        ' when GlobalCollectionSecurity is On.
        Dim scVlastnikZaznamu As CriteriaOperator = CriteriaOperator.Parse("isnull(PravaRead)")
        If xc.iObjectClassInfo IsNot Nothing Then
            opravnenie = CType(xc.iSession, UnitOfWorkSun).DajOpravnenieAgenda(Nothing, xc.iObjectClassInfo.ClassType, eOpravnenieAgendaCo.Čítanie, scAktualne, xc)
        End If
        ' Base ownership filter: records owned by the current user. It is widened below only for
        ' whole-group permission.
        Dim scVlastnikZaznamuSkupinaPodriadeni As CriteriaOperator = CriteriaOperator.Parse("VlastnikZaznamu = ?", ad.AktualnyUzivatel.Oid)

        If opravnenie = eOpravnenieAgendaUzivatel.CelejSkupiny Then
            ' The free join looks for a tUzivatel whose Oid equals the outer record's
            ' VlastnikZaznamu and whose group is the user's, so records owned by anyone in the
            ' same group also match.
            scVlastnikZaznamuSkupinaPodriadeni = CriteriaOperator.Parse("VlastnikZaznamu = ? Or [<tUzivatel>][[^.VlastnikZaznamu]=Oid and Skupina=?]", ad.AktualnyUzivatel.Oid, ad.AktualnyUzivatel.Skupina.Oid)
            If GlobalPravaOrganStrukt Then
                Dim lPrPouzivatela As PristupovePrava = ad.SpolocneAppData.PristupovePravaPouzivatela
                If lPrPouzivatela IsNot Nothing Then
                    ' With the organisational structure enabled, records owned by each subordinate
                    ' user are ORed in, and then a "same owner or owner in that group" term for
                    ' each subordinate group.
                    For Each lOid As Guid In lPrPouzivatela.PodriadeniOid
                        scVlastnikZaznamuSkupinaPodriadeni = CriteriaOperator.Or(scVlastnikZaznamuSkupinaPodriadeni, CriteriaOperator.Parse("VlastnikZaznamu = ?", lOid))
                    Next
                    For Each lOidSkup As Guid In lPrPouzivatela.PodriadeneSkupinyOid
                        scVlastnikZaznamuSkupinaPodriadeni = CriteriaOperator.Or(scVlastnikZaznamuSkupinaPodriadeni, CriteriaOperator.Parse("VlastnikZaznamu = ? Or [<tUzivatel>][[^.VlastnikZaznamu]=Oid and Skupina=?]", ad.AktualnyUzivatel.Oid, lOidSkup))
                    Next
                End If
            End If
        End If

        ' Nič returns before iTypZobrazenejAgendy is set, so the collection keeps its previous
        ' display type.
        If opravnenie = eOpravnenieAgendaUzivatel.Nič Then
            Return scAktualne
        End If
        xc.iTypZobrazenejAgendy = opravnenie.ToString
        If opravnenie = eOpravnenieAgendaUzivatel.Žiadne Then
            ' Žiadne restricts the result to records whose owner is the empty Guid.
            scFieldMeno = CriteriaOperator.Parse("VlastnikZaznamu=?", Guid.Empty)
        Else
            ' PravaRead filtering applies only to classes that the application data marks for it.
            ' Otherwise the Else branch at the end uses ownership alone.
            If ad.UplatnitPravaRead(xc.iObjectClassInfo.ClassType) Then
                Dim hodnota = ad.AktualnyUzivatel.Id
                If Not String.IsNullOrEmpty(hodnota) Then
                    ' The read list is matched as a substring. A user Id "U12" gives PravaRead
                    ' like '%U12%', so a record lists a user or group simply by containing its Id.
                    hodnota = "%" & hodnota & "%"
                    scLogin = CriteriaOperator.Parse("PravaRead like ? ", hodnota)
                End If
                Dim hodnotaSkupina = ad.AktualnyUzivatel.Skupina.Id
                If Not String.IsNullOrEmpty(hodnotaSkupina) Then
                    hodnotaSkupina = "%" & hodnotaSkupina & "%"
                    scSkupina = CriteriaOperator.Parse("PravaRead like ? ", hodnotaSkupina)
                End If
                ' scReadCriteria is built only when both user and group terms exist. Otherwise it
                ' stays Nothing and adds nothing to the combinations below.
                If scSkupina IsNot Nothing And scLogin IsNot Nothing Then
                    scReadCriteria = GroupOperator.Combine(GroupOperatorType.Or, scLogin, scSkupina)
                End If
                If opravnenie = eOpravnenieAgendaUzivatel.Vlastné Or opravnenie = eOpravnenieAgendaUzivatel.CelejSkupiny Then
                    ' GroupOperator.Combine drops Nothing operands. With no read list, an owner
                    ' therefore sees only the ownership records, and with one, sees records listed
                    ' in PravaRead as well.
                    scFieldMeno = GroupOperator.Combine(GroupOperatorType.Or, scReadCriteria, scVlastnikZaznamuSkupinaPodriadeni)
                Else
                    ' For users with broader rights this filter exists only when collection
                    ' security is On. Otherwise scFieldMeno stays Nothing here.
                    If GlobalCollectionSecurity = CollectionSecurity.On Then
                        scFieldMeno = GroupOperator.Combine(GroupOperatorType.Or, scReadCriteria, scVlastnikZaznamu)
                    End If
                End If
                If GlobalPravaOrganStrukt Then
                    If ad.SpolocneAppData.PristupovePravaPouzivatela Is Nothing Then
                        ' Access rights are created once and cached on the shared application
                        ' data, so later calls reuse the same subordinate and superior lists.
                        ad.SpolocneAppData.PristupovePravaPouzivatela = New PristupovePrava(ad)
                    End If
                    Dim lPodriadeneSkup = ad.SpolocneAppData.PristupovePravaPouzivatela.PodriadeneSkupiny
                    Dim lPodriadeni = ad.SpolocneAppData.PristupovePravaPouzivatela.Podriadeni

                    Dim lpole As String()
                    Dim lscaskodriad As CriteriaOperator = Nothing
                    If Not String.IsNullOrEmpty(lPodriadeneSkup) Then
                        ' The lists are semicolon-separated, so "G1; G2;" gives G1 and G2 after
                        ' trimming, and the trailing empty entry is skipped.
                        lpole = lPodriadeneSkup.Split(";"c)
                        For Each lmeno In lpole
                            lmeno = lmeno.Trim()
                            If String.IsNullOrEmpty(lmeno) Then
                                Continue For
                            End If
                            If String.IsNullOrEmpty(OkremIDPodriad) = False Then
                                ' Exclusion is a substring test on OkremIDPodriad, so any name
                                ' contained anywhere in that string is skipped.
                                If OkremIDPodriad.Contains(lmeno) Then
                                    Continue For
                                End If
                            End If
                            lscaskodriad = CriteriaOperator.Parse("(PravaRead like ?)", "%" & lmeno & "%")
                            ' Each accepted name widens the filter with another OR. If scFieldMeno
                            ' was Nothing, these terms alone become the restriction.
                            scFieldMeno = GroupOperator.Combine(GroupOperatorType.Or, scFieldMeno, lscaskodriad)
                        Next
                    End If
                    If Not String.IsNullOrEmpty(lPodriadeni) Then
                        lpole = lPodriadeni.Split(";"c)
                        For Each lmeno In lpole
                            lmeno = lmeno.Trim()
                            If String.IsNullOrEmpty(lmeno) Then
                                Continue For
                            End If
                            ' Subordinate users are excluded by the same OkremIDPodriad string as
                            ' subordinate groups.
                            If String.IsNullOrEmpty(OkremIDPodriad) = False Then
                                If OkremIDPodriad.Contains(lmeno) Then
                                    Continue For
                                End If
                            End If
                            lscaskodriad = CriteriaOperator.Parse("(PravaRead like ?)", "%" & lmeno & "%")
                            scFieldMeno = GroupOperator.Combine(GroupOperatorType.Or, scFieldMeno, lscaskodriad)
                        Next
                    End If
                End If
                If GlobalPravaOrganStruktNadriad Then
                    If ad.SpolocneAppData.PristupovePravaPouzivatela Is Nothing Then
                        ad.SpolocneAppData.PristupovePravaPouzivatela = New PristupovePrava(ad)
                    End If
                    Dim lNadriadeneSkup = ad.SpolocneAppData.PristupovePravaPouzivatela.NadriadeneSkupiny
                    Dim lNadriadeni = ad.SpolocneAppData.PristupovePravaPouzivatela.Nadriadeni

                    Dim lpole As String()
                    Dim lscaskodriad As CriteriaOperator = Nothing
                    Dim lAdminSuperAdmin As Boolean = False
                    If Not String.IsNullOrEmpty(lNadriadeneSkup) Then
                        lpole = lNadriadeneSkup.Split(";"c)
                        For Each lmeno In lpole
                            lmeno = lmeno.Trim()
                            If String.IsNullOrEmpty(lmeno) Then
                                Continue For
                            End If
                            If String.IsNullOrEmpty(OkremIDNadriad) = False Then
                                If OkremIDNadriad.Contains(lmeno) Then
                                    ' An excluded superior group is still granted when the user's
                                    ' group has one fixed login name.
                                    If ad.AktualnyUzivatel.Skupina IsNot Nothing Then
                                        If ad.AktualnyUzivatel.Skupina.LoginMeno = "RennolorReaders" Then
                                            lAdminSuperAdmin = True
                                        End If
                                    End If
                                    If Not lAdminSuperAdmin Then
                                        Continue For
                                    End If
                                    ' The flag is reset after each name, so the group check is
                                    ' repeated for every excluded entry.
                                    lAdminSuperAdmin = False
                                End If
                            End If
                            lscaskodriad = CriteriaOperator.Parse("(PravaRead like ?)", "%" & lmeno & "%")
                            scFieldMeno = GroupOperator.Combine(GroupOperatorType.Or, scFieldMeno, lscaskodriad)
                        Next
                    End If
                    If Not String.IsNullOrEmpty(lNadriadeni) Then
                        lpole = lNadriadeni.Split(";"c)
                        For Each lmeno In lpole
                            lmeno = lmeno.Trim()
                            If String.IsNullOrEmpty(lmeno) Then
                                Continue For
                            End If
                            ' Excluded superior users are always skipped, with no exception for
                            ' the group checked above.
                            If String.IsNullOrEmpty(OkremIDNadriad) = False Then
                                If OkremIDNadriad.Contains(lmeno) Then
                                    Continue For
                                End If
                            End If
                            lscaskodriad = CriteriaOperator.Parse("(PravaRead like ?)", "%" & lmeno & "%")
                            scFieldMeno = GroupOperator.Combine(GroupOperatorType.Or, scFieldMeno, lscaskodriad)
                        Next
                    End If
                End If
            Else
                If GlobalCollectionSecurity = CollectionSecurity.On Then
                    If opravnenie = eOpravnenieAgendaUzivatel.Vlastné Or opravnenie = eOpravnenieAgendaUzivatel.CelejSkupiny Then
                        ' Without PravaRead rules, owners with collection security On see only the
                        ' ownership records. In every other case this branch leaves scFieldMeno
                        ' Nothing.
                        scFieldMeno = scVlastnikZaznamuSkupinaPodriadeni
                    End If
                End If
            End If
        End If
        If xc.iFixCriteria IsNot Nothing Then
            If scAktualne Is Nothing Then
                scAktualne = xc.iFixCriteria
            Else
                ' The string-containment test stops the fixed criteria from being ANDed in twice
                ' when the incoming criteria already hold it, for example on a repeated call.
                If scAktualne.ToString.Contains(xc.iFixCriteria.ToString) Then

                Else
                    scAktualne = GroupOperator.Combine(GroupOperatorType.And, scAktualne, xc.iFixCriteria)
                End If
            End If
            xc.iSecurityOn = True
        End If
        If GlobalFilterUcastniciUlohy Then
            Dim scUcastUlohy As CriteriaOperator = Nothing
            ' Records where the user is a task participant are ORed into the user filter, widening
            ' what the security rules allow.
            scUcastUlohy = DirectCast(xc.iSession, UnitOfWorkSun).DajCriteriaUlohyUcastnici(xc.iObjectClassInfo.ClassType, ad.AktualnyUzivatel)
            If scUcastUlohy IsNot Nothing Then
                scFieldMeno = GroupOperator.Combine(GroupOperatorType.Or, scFieldMeno, scUcastUlohy)
            End If
        End If

        'V tomto bode viem uz vytvorit criteria na daneho usera, v datacollection sa potom budu tieto criteria vyhodnocovat spolu
        Dim totalCriteria As CriteriaOperator = scAktualne
        ' The type-specific hook gets the final user filter and the permission, and its result
        ' replaces the filter that is applied.
        scFieldMeno = CType(xc.iSession, UnitOfWorkSun).DajCriteriaPreTyp(xc.iObjectClassInfo.ClassType, scFieldMeno, opravnenie)
        If scFieldMeno IsNot Nothing Then
            If scAktualne Is Nothing Then
                totalCriteria = scFieldMeno
            Else
                ' As with the fixed criteria, the user filter is ANDed in only if its text is not
                ' already part of the current criteria.
                If scAktualne.ToString.Contains(scFieldMeno.ToString) Then

                Else
                    totalCriteria = GroupOperator.Combine(GroupOperatorType.And, scAktualne, scFieldMeno)
                End If
            End If
            xc.iSecurityOn = True
        End If
        Return totalCriteria
    End Function

    ''' <summary>
    ''' Nastavi security criteria, ktore sa naindexuje v pripade nenulovych prav na collection xc.
    ''' </summary>
    ''' <param name="xc"></param>
    ''' <remarks>
    ''' Zariadenie podla skupiny opravneni.
    ''' </remarks>
    Public Shared Sub SetSecurityCriteria(ByVal xc As IXpoCollectionSun)
        'Pri zalokovani prava na RLS natahame vsetky
        If TypeOf xc.iSession Is UnitOfWorkSun Then
            ' When user permissions are not applied, the collection keeps only its fixed criteria
            ' and any earlier criteria are dropped.
            If CType(xc.iSession, UnitOfWorkSun).AplikaciaData?.ApplyUserPremissions = False Then
                xc.iCriteria = xc.iFixCriteria
                Return
            End If
        End If
        Dim ss As String
        If xc.iSession.GetType Is GetType(Session) Then
            xc.iCriteria = GetSecurityCriteria(xc, xc.iCriteria)
        Else
            ' For case-like collections each record type can carry its own permission, so security
            ' is computed separately for each Typ.
            ss = CType(xc.iSession, UnitOfWorkSun).JeToTypPripadu(xc)
            If ss.Equals("tpripad") Then
                Dim pom As CriteriaOperator = xc.iCriteria
                ' The original criteria are kept in pom and applied once to the combined result,
                ' not passed into each per-type call.
                xc.iCriteria = Nothing
                ' Each call gets "Typ=n" as its current criteria. A Nič type comes back as just
                ' "Typ=n", while a Vlastné type becomes "Typ=n And" its ownership filter, and the
                ' fixed criteria are ANDed into each.
                Dim dc0 As CriteriaOperator = GetSecurityCriteria(xc, CriteriaOperator.Parse("Typ=0"))
                Dim dc1 As CriteriaOperator = GetSecurityCriteria(xc, CriteriaOperator.Parse("Typ=1"))
                Dim dc2 As CriteriaOperator = GetSecurityCriteria(xc, CriteriaOperator.Parse("Typ=2"))
                Dim dc3 As CriteriaOperator = GetSecurityCriteria(xc, CriteriaOperator.Parse("Typ=3"))
                Dim dc4 As CriteriaOperator = GetSecurityCriteria(xc, CriteriaOperator.Parse("Typ=4"))

                Dim dc5 As CriteriaOperator = GetSecurityCriteria(xc, CriteriaOperator.Parse("Typ=5"))

                ' Records with a Typ outside 0 to 5 match none of the terms and are therefore
                ' excluded.
                Dim ret As CriteriaOperator = GroupOperator.Combine(GroupOperatorType.Or, dc0, dc1, dc2, dc3, dc4, dc5)
                ret = GroupOperator.Combine(GroupOperatorType.And, pom, ret)
                xc.iCriteria = ret
            Else
                xc.iCriteria = GetSecurityCriteria(xc, xc.iCriteria)
            End If
        End If
    End Sub

    Public Shared Function GetUniqueCode() As String
        ' Always throws with the resource message, so any caller fails at run time.
        Throw New Exception(My.Resources.Funkcia_bola_presunutá_do_SunS)
        '   DEPRECATED- used ObneDor.Fw.Base.ExtensionsString.GetUniqueCode
    End Function
End Class
