' Extends the XPO metadata dictionary at runtime by adding members, computed aliases and captions
' to the persistent classes, and also supplies per-customer text selection, cloning, lazy licence
' loading and settings delegation. The Upav*Dict methods feed the dictionary either directly
' through XPClassInfo.CreateMember or through the CreatePersistent* wrappers, which all end in
' CreatePersistentXpo. That method skips any member that already exists, so these methods can be
' run against a dictionary more than once. An alias must be created after the members its
' expression reads. The Licencie property and LicencieReload share the _Licencie and UowLicencie
' fields: the property fills them on first read, and the reload method clears the cached record so
' the next read queries it again.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Data
Imports System.ComponentModel

Partial Public Class AplikaciaDataEcosun
    Inherits AplikaciaData


    ''' <summary>
    ''' Adds members to tPolFS, tNastaveniaOasisGlobal and tVyrobnaOperacia. Each member is wrapped
    ''' in a FindMember check, so members that are already present are left untouched. Strings here
    ''' use SizeAttribute(-1), which is XPO's unlimited size, rather than the 100 characters that
    ''' CreatePersistentString uses by default.
    ''' </summary>
    Private Sub UpravRallevikDict(pDictionary As XPDictionary)
        Dim ClassInfo As XPClassInfo
        Dim MemberInfo As XPCustomMemberInfo
        ClassInfo = pDictionary.GetClassInfo(GetType(tPolFS))
        ' The DXDisplayNameAttribute arguments are the owning type, the resource name, the
        ' resource key and the fallback caption. The same shape is used for every caption in this
        ' file.
        If ClassInfo.FindMember("DatCode") Is Nothing Then
            MemberInfo = ClassInfo.CreateMember("DatCode", GetType(String), New SizeAttribute(-1))
            MemberInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "DatCode", "Dátum výroby"))
        End If
        If ClassInfo.FindMember("LOT") Is Nothing Then
            MemberInfo = ClassInfo.CreateMember("LOT", GetType(String), New SizeAttribute(-1))
            MemberInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "LOT", "LOT"))
        End If
        If ClassInfo.FindMember("KategoriaE") Is Nothing Then
            MemberInfo = ClassInfo.CreateMember("KategoriaE", GetType(String), New SizeAttribute(-1))
            MemberInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "KategoriaE", "Kategória"))
        End If
        If ClassInfo.FindMember("CisloPrijemky") Is Nothing Then
            MemberInfo = ClassInfo.CreateMember("CisloPrijemky", GetType(String), New SizeAttribute(-1))
            MemberInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "CisloPrijemky", "Číslo príjemky"))
        End If
        If ClassInfo.FindMember("ChybaPriPrevode") Is Nothing Then
            MemberInfo = ClassInfo.CreateMember("ChybaPriPrevode", GetType(Decimal), New SizeAttribute(-1))
            MemberInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tPolFS), "EcoSunDataRes", "ChybaPriPrevode", "Chýba ks"))
        End If

        ' ClassInfo is reused for the next class. Every FindMember and CreateMember call after
        ' this point and before the next assignment targets tNastaveniaOasisGlobal.
        ClassInfo = pDictionary.GetClassInfo(GetType(tNastaveniaOasisGlobal))
        If ClassInfo.FindMember("CisloBoxuPytatPriOperacii") Is Nothing Then
            ' ReadOnlyAttribute keeps the value from being edited. The caption sends users to the
            ' operation list and the performance norm instead.
            MemberInfo = ClassInfo.CreateMember("CisloBoxuPytatPriOperacii", GetType(String))
            MemberInfo.AddAttribute(New ReadOnlyAttribute(True))
            MemberInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "CisloBoxuPytatPriOperacii", "Nepoužíva sa (nastavte cez číselník operácií) - číslo boxu nastavte vo výkonovej norme"))
        End If
        If ClassInfo.FindMember("MaximalnyPocetKusovVBoxe") Is Nothing Then
            MemberInfo = ClassInfo.CreateMember("MaximalnyPocetKusovVBoxe", GetType(Decimal))
            MemberInfo.AddAttribute(New ReadOnlyAttribute(True))
            MemberInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "MaximalnyPocetKusovVBoxe", "Nepoužíva sa (nastavte cez číselník operácií) - limit boxu nastavte vo výkonovej norme"))
        End If
        ' The caption states the rule for users: a scanned data matrix must have at least this
        ' many characters, and 0 turns the check off. The checks for box number and serial number
        ' below use an exact length, and the check for panel number uses a maximum.
        If ClassInfo.FindMember("FormatDataMatrixPocetZnakov") Is Nothing Then
            MemberInfo = ClassInfo.CreateMember("FormatDataMatrixPocetZnakov", GetType(Decimal))
            MemberInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "FormatDataMatrixPocetZnakov", "Skenovanie úkolových lístkov - formát data matrixu - musí mať viac než alebo presne x znakov (0 kontrolu vypne)"))
        End If
        If ClassInfo.FindMember("FormatCisloBoxuPocetZnakov") Is Nothing Then
            MemberInfo = ClassInfo.CreateMember("FormatCisloBoxuPocetZnakov", GetType(Decimal))
            MemberInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "FormatCisloBoxuPocetZnakov", "Skenovanie úkolových lístkov - formát čísla boxu - musí byť presne x znakov (0 kontrolu vypne)"))
        End If
        If ClassInfo.FindMember("FormatCisloBoxuPocetZnakovVyber") Is Nothing Then
            MemberInfo = ClassInfo.CreateMember("FormatCisloBoxuPocetZnakovVyber", GetType(String), New SizeAttribute(-1))
        End If
        If ClassInfo.FindMember("FormatSerioveCisloPocetZnakov") Is Nothing Then
            MemberInfo = ClassInfo.CreateMember("FormatSerioveCisloPocetZnakov", GetType(Decimal))
            MemberInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "FormatSerioveCisloPocetZnakov", "Skenovanie úkolových lístkov - formát sériového čísla - musí byť presne x znakov (0 kontrolu vypne)"))
        End If
        If ClassInfo.FindMember("FormatSerioveCisloPocetZnakovVyber") Is Nothing Then
            ' PersistentAttribute maps this property to a column with a different name,
            ' FormatSerioveCisloZnakyVyber. Queries use the property name, and the database uses
            ' the column name.
            MemberInfo = ClassInfo.CreateMember("FormatSerioveCisloPocetZnakovVyber", GetType(String), New SizeAttribute(-1), New PersistentAttribute("FormatSerioveCisloZnakyVyber"))
        End If
        If ClassInfo.FindMember("FormatCisloPaneluMaxPocetZnakov") Is Nothing Then
            MemberInfo = ClassInfo.CreateMember("FormatCisloPaneluMaxPocetZnakov", GetType(Decimal))
            MemberInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "FormatCisloPaneluMaxPocetZnakov", "Skenovanie úkolových lístkov - formát čísla panelu - maximálny počet znakov (0 kontrolu vypne)"))
        End If

        ClassInfo = pDictionary.GetClassInfo(GetType(tVyrobnaOperacia))
        If ClassInfo.FindMember("NahravatSerioveCislo") Is Nothing Then
            ' ColumnDefaultValueAttribute declares a database column default of True for this
            ' flag. The panel flag below declares False.
            MemberInfo = ClassInfo.CreateMember("NahravatSerioveCislo", GetType(Boolean), New HromadnaZmenaPovolenaAttribute("", False, Nothing, Nothing, False, "Oid"), New DevExpress.Xpo.ColumnDefaultValueAttribute(True))
            MemberInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tVyrobnaOperacia), "EcoSunDataRes", "NahravatSerioveCislo", "Pýtať sériové číslo"))
        End If
        If ClassInfo.FindMember("PytatCisloBoxuMaxXKrat") Is Nothing Then
            MemberInfo = ClassInfo.CreateMember("PytatCisloBoxuMaxXKrat", GetType(Integer), New HromadnaZmenaPovolenaAttribute("", False, Nothing, Nothing, False, "Oid"))
            MemberInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tVyrobnaOperacia), "EcoSunDataRes", "PytatCisloBoxuMaxXKrat", "Skenovať čislo boxu max x-krát"))
        End If
        If ClassInfo.FindMember("NahravatCisloPanelu") Is Nothing Then
            MemberInfo = ClassInfo.CreateMember("NahravatCisloPanelu", GetType(Boolean), New HromadnaZmenaPovolenaAttribute("", False, Nothing, Nothing, False, "Oid"), New DevExpress.Xpo.ColumnDefaultValueAttribute(False))
            MemberInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tVyrobnaOperacia), "EcoSunDataRes", "NahravatCisloPanelu", "Pýtať číslo panelu"))
        End If
        If ClassInfo.FindMember("PytatCisloPaneluMaxXKrat") Is Nothing Then
            MemberInfo = ClassInfo.CreateMember("PytatCisloPaneluMaxXKrat", GetType(Integer), New HromadnaZmenaPovolenaAttribute("", False, Nothing, Nothing, False, "Oid"))
            MemberInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tVyrobnaOperacia), "EcoSunDataRes", "PytatCisloPaneluMaxXKrat", "Skenovať panel max x-krát"))
        End If
        If ClassInfo.FindMember("PodmienkaOperaciePred") Is Nothing Then
            ' The size is set through AddAttribute after creation rather than passed to
            ' CreateMember. The result is the same unlimited-length column.
            MemberInfo = ClassInfo.CreateMember("PodmienkaOperaciePred", GetType(String))
            MemberInfo.AddAttribute(New SizeAttribute(-1))
            MemberInfo.AddAttribute(New HromadnaZmenaPovolenaAttribute("KodNazov", False, Nothing, GetType(tVyrobnaOperacia), True, "Oid"))
            MemberInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tVyrobnaOperacia), "EcoSunDataRes", "PodmienkaOperaciePred", "Pred touto operáciou musia byť uskutočnené operácie:"))
        End If
        ' KodyPodmienokOperaciiPred is computed from PodmienkaOperaciePred, so it must be created
        ' after that member.
        If ClassInfo.FindMember("KodyPodmienokOperaciiPred") Is Nothing Then
            ' Inside the brackets, ^ refers to the operation being displayed. The expression
            ' selects every tVyrobnaOperacia whose Oid, converted to text, occurs anywhere in that
            ' operation's PodmienkaOperaciePred, and joins their Kod values with ", ". For
            ' example, if the text is "4;9" and operations 4 and 9 have codes A and B, the result
            ' is "A, B".
            Dim PersistMemberInfo As XPAliasedMemberInfo = CreateAliasedMember(ClassInfo, "KodyPodmienokOperaciiPred", GetType(String), "[<tVyrobnaOperacia>][(^.PodmienkaOperaciePred Like '%' + ToStr(Oid) + '%')].LISTAGG(Kod, ', ')")
            PersistMemberInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tVyrobnaOperacia), "EcoSunDataRes", "KodyPodmienokOperaciiPred", "Kódy operácií pred touto operáciou"))
        End If
        If ClassInfo.FindMember("SkenovaniePoznamka") Is Nothing Then
            MemberInfo = ClassInfo.CreateMember("SkenovaniePoznamka", GetType(Boolean), New HromadnaZmenaPovolenaAttribute("", False, Nothing, Nothing, False, "Oid"))
            MemberInfo.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tVyrobnaOperacia), "EcoSunDataRes", "SkenovaniePoznamka", "Poznámka"))
        End If
    End Sub

    ''' <summary>
    ''' Adds string columns through CreatePersistentString, relabels three existing global settings,
    ''' and adds a date column. Members that already exist are skipped by the helpers, but the
    ''' relabelling block always runs.
    ''' </summary>
    Private Sub UpravRoofingDict(pDictionary As XPDictionary)
        ' The loop creates Parameter1 through Parameter7 on tPolOPF, each with the caption
        ' "Parameter n". For example, Idx = 3 produces the member Parameter3 with the caption
        ' "Parameter 3".
        For Idx As Integer = 1 To 7
            CreatePersistentString(pDictionary, GetType(tPolOPF), $"Parameter{Idx}", $"Parameter {Idx}")
        Next
        CreatePersistentString(pDictionary, GetType(tDokladODPFV), "OdkladaciaPozicia", "Odkladacia pozícia")
        ' The same member name, Parameter7, is added to two other classes with a different
        ' caption. Each class gets its own column, because the helper looks members up per class.
        CreatePersistentString(pDictionary, GetType(tVyrobnyPrikazPol), "Parameter7", "Výrobné číslo")
        CreatePersistentString(pDictionary, GetType(tVyrobnyPrikaz), "Parameter7", "Výrobné číslo")

        Dim xpClassInfoNastaveniaOasisGlobal As XPClassInfo = pDictionary.GetClassInfo(GetType(tNastaveniaOasisGlobal))
        ' FindMember results are used without a check. IcoPelvinoCZ, SablonaNotifikacieNazov and
        ' TallatraTypDokladu must already exist on tNastaveniaOasisGlobal, or a
        ' NullReferenceException is thrown. Only the caption is replaced; type and storage stay as
        ' declared.
        Dim lmem As XPMemberInfo = xpClassInfoNastaveniaOasisGlobal.FindMember("IcoPelvinoCZ")
        lmem.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "IcoPelvinoCZ", "Typ dokladu OBJD pre sledovanie OBJ"))

        lmem = xpClassInfoNastaveniaOasisGlobal.FindMember("SablonaNotifikacieNazov")
        lmem.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "SablonaNotifikacieNazov", "Stavy objednávok predstavujúce skupiny agendy"))

        lmem = xpClassInfoNastaveniaOasisGlobal.FindMember("TallatraTypDokladu")
        lmem.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(GetType(tNastaveniaOasisGlobal), "EcoSunDataRes", "TallatraTypDokladu", "Šablóna pre automatické odoslanie emailu pri tlačí štítku pre dopravcu"))

        CreatePersistentDate(pDictionary, GetType(tDokladVE), "DatumDodania", "Dátum dodania")
    End Sub

    ''' <summary>
    ''' Adds the RenviniaVC string to three item classes, then adds an alias on tVyrobnyPrikaz that
    ''' reads the value through its items.
    ''' </summary>
    Private Sub UpravIxvevelDict(pDictionary As XPDictionary)
        CreatePersistentString(pDictionary, GetType(tPolFS), "RenviniaVC", "Výrobné číslo")
        CreatePersistentString(pDictionary, GetType(tPolOPF), "RenviniaVC", "Výrobné číslo")
        CreatePersistentString(pDictionary, GetType(tVyrobnyPrikazPol), "RenviniaVC", "Výrobné číslo")
        ' Shows the single item's RenviniaVC only when the order has exactly one PolozkyVP item.
        ' With one item, Min returns that item's value. With zero or two or more items, the alias
        ' yields an empty string. It relies on the tVyrobnyPrikazPol member created on the line
        ' above.
        CreatePersistentAlias(pDictionary, GetType(tVyrobnyPrikaz), "iif(PolozkyVP.Count = 1, PolozkyVP.Min(RenviniaVC), '')", GetType(String), "RenviniaVC", "Výrobné číslo")
    End Sub

    ''' <summary>
    ''' Both members are 100-character strings, because no size is passed and CreatePersistentString
    ''' defaults to 100.
    ''' </summary>
    Private Sub UpravDutyDict(pDictionary As XPDictionary)
        CreatePersistentString(pDictionary, GetType(tParagon), "MimoEU", "Mimo EÚ")
        CreatePersistentString(pDictionary, GetType(tParagon), "Destinacia", "Destinácia")
    End Sub


    ''' <summary>
    ''' This wrapper, like the decimal, integer, boolean and date wrappers below it, passes 0 as the
    ''' size. CreatePersistentXpo applies a size only to strings, so that value is never used.
    ''' </summary>
    Private Sub CreatePersistentGuid(ByVal pDictionary As XPDictionary, ByVal pTabulka As Type, ByVal pStlpec As String, ByVal pNazov As String, Optional pDescription As String = "", Optional ByVal atributy As List(Of Attribute) = Nothing)
        CreatePersistentXpo(pDictionary, pTabulka, GetType(Guid), pStlpec, pNazov, pDescription, 0, atributy)
    End Sub

    ''' <summary>
    ''' This is the only wrapper that forwards a size. Callers that omit it get a 100-character
    ''' column.
    ''' </summary>
    Private Sub CreatePersistentString(ByVal pDictionary As XPDictionary, ByVal pTabulka As Type, ByVal pStlpec As String, ByVal pNazov As String, Optional pDescription As String = "", Optional pStringSize As Integer = 100, Optional ByVal atributy As List(Of Attribute) = Nothing)
        CreatePersistentXpo(pDictionary, pTabulka, GetType(String), pStlpec, pNazov, pDescription, pStringSize, atributy)
    End Sub

    Private Sub CreatePersistentDecimal(ByVal pDictionary As XPDictionary, ByVal pTabulka As Type, ByVal pStlpec As String, ByVal pNazov As String, Optional pDescription As String = "", Optional ByVal atributy As List(Of Attribute) = Nothing)
        CreatePersistentXpo(pDictionary, pTabulka, GetType(Decimal), pStlpec, pNazov, pDescription, 0, atributy)
    End Sub

    Private Sub CreatePersistentInteger(ByVal pDictionary As XPDictionary, ByVal pTabulka As Type, ByVal pStlpec As String, ByVal pNazov As String, Optional pDescription As String = "", Optional ByVal atributy As List(Of Attribute) = Nothing)
        CreatePersistentXpo(pDictionary, pTabulka, GetType(Integer), pStlpec, pNazov, pDescription, 0, atributy)
    End Sub

    Private Sub CreatePersistentBoolean(ByVal pDictionary As XPDictionary, ByVal pTabulka As Type, ByVal pStlpec As String, ByVal pNazov As String, Optional pDescription As String = "", Optional ByVal atributy As List(Of Attribute) = Nothing)
        CreatePersistentXpo(pDictionary, pTabulka, GetType(Boolean), pStlpec, pNazov, pDescription, 0, atributy)
    End Sub

    Private Sub CreatePersistentDate(ByVal pDictionary As XPDictionary, ByVal pTabulka As Type, ByVal pStlpec As String, ByVal pNazov As String, Optional pDescription As String = "", Optional ByVal atributy As List(Of Attribute) = Nothing)
        CreatePersistentXpo(pDictionary, pTabulka, GetType(Date), pStlpec, pNazov, pDescription, 0, atributy)
    End Sub

    ''' <summary>
    ''' The enum type given in pEnum becomes the member type as is. No size applies to it.
    ''' </summary>
    Private Sub CreatePersistentEnum(ByVal pDictionary As XPDictionary, ByVal pTabulka As Type, ByVal pStlpec As String, ByVal pNazov As String, ByVal pEnum As Type, Optional pDescription As String = "", Optional ByVal atributy As List(Of Attribute) = Nothing)
        CreatePersistentXpo(pDictionary, pTabulka, pEnum, pStlpec, pNazov, pDescription, 0, atributy)
    End Sub

    ''' <summary>
    ''' This overload inserts String.Empty as the description, so members created through it never
    ''' receive a DescriptionAttribute.
    ''' </summary>
    Private Sub CreatePersistentXpo(ByVal pDictionary As XPDictionary, ByVal pTabulka As Type, ByVal pStlpecTyp As Type, ByVal pStlpecNazov As String, ByVal pStlpecPopis As String, Optional ByVal pStringSize As Integer = 100, Optional ByVal atributy As List(Of Attribute) = Nothing)
        CreatePersistentXpo(pDictionary, pTabulka, pStlpecTyp, pStlpecNazov, pStlpecPopis, String.Empty, pStringSize, atributy)
    End Sub

    ''' <summary>
    ''' Does nothing at all if the class already has a member with this name: the caption,
    ''' description and extra attributes are not applied to an existing member. A new member gets a
    ''' SizeAttribute only when its type is String. It always gets a display name, a description
    ''' only when one is non-empty, and then each extra attribute in list order.
    ''' </summary>
    Private Sub CreatePersistentXpo(ByVal pDictionary As XPDictionary, ByVal pTabulka As Type, ByVal pStlpecTyp As Type, ByVal pStlpecNazov As String, ByVal pStlpecPopis As String, ByVal pStlpecDescription As String, Optional ByVal pStringSize As Integer = 100, Optional ByVal atributy As List(Of Attribute) = Nothing)
        Dim xpClassInfo As XPClassInfo = pDictionary.GetClassInfo(pTabulka)
        Dim xpMemberInfo As XPCustomMemberInfo

        If xpClassInfo.FindMember(pStlpecNazov) Is Nothing Then
            If pStlpecTyp Is GetType(String) Then
                xpMemberInfo = xpClassInfo.CreateMember(pStlpecNazov, pStlpecTyp, New SizeAttribute(pStringSize))
            Else
                xpMemberInfo = xpClassInfo.CreateMember(pStlpecNazov, pStlpecTyp)
            End If
            xpMemberInfo.AddAttribute(New DXDisplayNameAttribute(pTabulka, "EcoSunDataRes", pStlpecNazov, pStlpecPopis))
            If Not String.IsNullOrEmpty(pStlpecDescription) Then
                xpMemberInfo.AddAttribute(New DescriptionAttribute(pStlpecDescription))
            End If
            ' When atributy is Nothing, the null-conditional expression yields Nothing, and VB
            ' treats that as False in an If. Both a missing list and an empty list therefore skip
            ' the loop.
            If atributy?.Count > 0 Then
                For Each atribut In atributy
                    xpMemberInfo.AddAttribute(atribut)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike CreatePersistentXpo, this does not check for an existing member, so each alias name
    ''' is created once per dictionary by its caller. The expression in pAlias is evaluated by XPO
    ''' at query time and is not stored as a column.
    ''' </summary>
    Private Sub CreatePersistentAlias(ByVal pDictionary As XPDictionary, ByVal pTabulka As Type, ByVal pAlias As String, ByVal pStlpecTyp As Type, ByVal pStlpecNazov As String, ByVal pStlpecPopis As String)
        Dim xpClassInfo As XPClassInfo = pDictionary.GetClassInfo(pTabulka)
        Dim xpMemberInfo = xpClassInfo.CreateAliasedMember(pStlpecNazov, pStlpecTyp, pAlias)
        xpMemberInfo.AddAttribute(New DXDisplayNameAttribute(pTabulka, "EcoSunDataRes", pStlpecNazov, pStlpecPopis))
    End Sub

    ''' <summary>
    ''' If the member does not exist, the method does nothing. Otherwise the old
    ''' PersistentAliasAttribute is removed before the new one is added, so the member is left with
    ''' only the new expression.
    ''' </summary>
    Private Sub ChangePersistentAliasExpression(ByVal pDictionary As XPDictionary, ByVal pTabulka As Type, ByVal pStlpecNazov As String, ByVal pNewAliasExpression As String)
        Dim xpClassInfo As XPClassInfo = pDictionary.GetClassInfo(pTabulka)
        Dim xpMemberInfo As XPMemberInfo = xpClassInfo.FindMember(pStlpecNazov)

        If xpMemberInfo IsNot Nothing Then
            xpMemberInfo.RemoveAttribute(GetType(PersistentAliasAttribute))
            Dim newAliasAttribute As New PersistentAliasAttribute(pNewAliasExpression)
            xpMemberInfo.AddAttribute(newAliasAttribute)
        End If
    End Sub

    ''' <summary>
    ''' The member must already exist, because FindMember's result is used directly. The same
    ''' caption is written both as the display name and as the description.
    ''' </summary>
    Private Sub ZmenDisplayName(ByVal dict As XPDictionary, ByVal typ As Type, ByVal member As String, ByVal caption As String)
        Dim xpClassInfoApp As XPClassInfo = dict.GetClassInfo(typ)
        Dim lmem As XPMemberInfo = xpClassInfoApp.FindMember(member)
        lmem.AddAttribute(New System.ComponentModel.DXDisplayNameAttribute(typ, "EcoSunDataRes", member, caption))
        lmem.AddAttribute(New System.ComponentModel.DescriptionAttribute(caption))
    End Sub

    ''' <summary>
    ''' Removes NonPersistentAttribute and then adds PersistentAttribute, so the member is mapped to
    ''' a column even if it was declared non-persistent. The member must already exist.
    ''' </summary>
    Private Sub ZmenNaPersistent(ByVal dict As XPDictionary, ByVal typ As Type, ByVal member As String)
        Dim xpClassInfoApp As XPClassInfo = dict.GetClassInfo(typ)
        Dim lmem As XPMemberInfo = xpClassInfoApp.FindMember(member)
        lmem.RemoveAttribute(GetType(NonPersistentAttribute))
        lmem.AddAttribute(New PersistentAttribute)
    End Sub


    ''' <summary>
    ''' Every name passed in must exist on pTyp, because each FindMember result is used without a
    ''' check. Names are processed in the order given.
    ''' </summary>
    Private Sub MakeVypnutePreExport(ByVal pDictionary As XPDictionary, ByVal pTyp As Type, ParamArray pProperty As String())
        Dim xpClassInfo As XPClassInfo = pDictionary.GetClassInfo(pTyp)
        Dim xpMemberInfo As XPMemberInfo

        For Each property1 In pProperty
            xpMemberInfo = xpClassInfo.FindMember(property1)
            xpMemberInfo.AddAttribute(New VypnutePreExportAttribute)
        Next

    End Sub

    ''' <summary>
    ''' Public entry point that resolves the class info and hands it to the private overload.
    ''' </summary>
    Public Sub MakeNonPersistent(ByVal dict As XPDictionary, ByVal classType As Type, ByVal member As String)
        Dim xpClassInfo As XPClassInfo = dict.GetClassInfo(classType)
        MakeNonPersistent(xpClassInfo, member)
    End Sub

    ''' <summary>
    ''' Besides marking the member non-persistent, this strips any AssociationAttribute, so the
    ''' member no longer takes part in an association. The HasAttribute check means that members
    ''' without an association are only marked non-persistent.
    ''' </summary>
    Private Sub MakeNonPersistent(ByVal classInfo As XPClassInfo, ByVal member As String)
        Dim memberAtr As XPMemberInfo
        memberAtr = classInfo.FindMember(member)
        memberAtr.AddAttribute(New NonPersistentAttribute)
        If memberAtr.HasAttribute(GetType(AssociationAttribute)) Then
            memberAtr.RemoveAttribute(GetType(AssociationAttribute))
        End If
    End Sub

    ''' <summary>
    ''' Affects only reference properties that are not associations and whose referenced class
    ''' derives from XPObjectObneDor. Names in ExcludeMembers are skipped. With no names given,
    ''' every qualifying property becomes non-persistent.
    ''' </summary>
    Public Sub ZmenObjektovePropsNaNonPresistent(ByVal dict As XPDictionary, ByVal classType As Type, ParamArray ExcludeMembers As String())
        Dim xclass As XPClassInfo = dict.GetClassInfo(classType)
        ' ObjectProperties lists the class's reference members. A ParamArray called with no names
        ' arrives as an empty array, so Contains is safe and simply returns False.
        For Each lMember As XPMemberInfo In xclass.ObjectProperties
            If ExcludeMembers.Contains(lMember.Name) Then Continue For

            If Not lMember.ReferenceType Is Nothing AndAlso Not lMember.IsAssociation Then
                ' IsSubclassOf is False for XPObjectObneDor itself, so a reference declared
                ' exactly as that base class keeps its persistence.
                If lMember.ReferenceType.ClassType.IsSubclassOf(GetType(XPObjectObneDor)) Then
                    lMember.AddAttribute(New NonPersistentAttribute)
                End If
            End If
        Next
    End Sub

    Public Overrides Sub DoplnAliasyPreObdobia(Obdobie As Integer)
        MyBase.DoplnAliasyPreObdobia(Obdobie)

        If SpolocneAppData.Moduly.Fenrevel Then

        End If

    End Sub

    ''' <summary>
    ''' Returns NovyText when either the Pravnik flag or the Welnedor flag is set, and OriginalText
    ''' otherwise. Because Or does not short-circuit, both flags are read on every call.
    ''' </summary>
    Public Function DajTextPravnik(OriginalText As String, NovyText As String) As String
        If SpolocneAppData.Pravnik = True Or SpolocneAppData.Welnedor = True Then
            Return NovyText
        Else
            Return OriginalText
        End If
    End Function

    ''' <summary>
    ''' Same selection as the methods that follow: the flag on SpolocneAppData decides whether the
    ''' customer-specific NovyText or the default OriginalText is returned.
    ''' </summary>
    Public Function DajTextVeldeTro(ByVal OriginalText As String, ByVal NovyText As String) As String
        If SpolocneAppData.VeldeTro Then
            Return NovyText
        Else
            Return OriginalText
        End If
    End Function

    Public Function DajTextHotel(ByVal OriginalText As String, ByVal NovyText As String) As String
        Return OriginalText
    End Function

    Public Function DajTextKalibracia(ByVal OriginalText As String, ByVal NovyText As String) As String
        If SpolocneAppData.Kalibracia Then
            Return NovyText
        Else
            Return OriginalText
        End If
    End Function

    Public Function DajTextBrarotor(ByVal OriginalText As String, ByVal NovyText As String) As String
        If SpolocneAppData.Brarotor Then
            Return NovyText
        Else
            Return OriginalText
        End If
    End Function

    Public Function DajTextFibra(ByVal OriginalText As String, ByVal NovyText As String) As String
        If SpolocneAppData.Fibra Then
            Return NovyText
        Else
            Return OriginalText
        End If
    End Function

    Public Function DajTextNortevik(ByVal OriginalText As String, ByVal NovyText As String) As String
        If SpolocneAppData.Nortevik Then
            Return NovyText
        Else
            Return OriginalText
        End If
    End Function

    Public Function DajTextGarmedex(ByVal OriginalText As String, ByVal NovyText As String) As String
        If SpolocneAppData.Garmedex Then
            Return NovyText
        Else
            Return OriginalText
        End If
    End Function

    Public Function DajTextTelvinor(ByVal OriginalText As String, ByVal NovyText As String) As String
        If SpolocneAppData.Telvinor Then
            Return NovyText
        Else
            Return OriginalText
        End If
    End Function

    Public Function DajTextDorlerix(ByVal OriginalText As String, ByVal NovyText As String) As String
        If SpolocneAppData.Dorlerix Then
            Return NovyText
        Else
            Return OriginalText
        End If
    End Function

    ''' <summary>
    ''' Same pattern as the other DajText methods, keyed on the Rennolor flag.
    ''' </summary>
    Public Function DajTextRennolor(ByVal OriginalText As String, ByVal NovyText As String) As String
        If SpolocneAppData.Rennolor Then
            Return NovyText
        Else
            Return OriginalText
        End If
    End Function

    Public Function DajTextEsox(ByVal OriginalText As String, ByVal NovyText As String) As String
        If SpolocneAppData.Esox Then
            Return NovyText
        Else
            Return OriginalText
        End If
    End Function

    Public Function DajTextDalveria(ByVal OriginalText As String, ByVal NovyText As String) As String
        If SpolocneAppData.Dalveria Then
            Return NovyText
        Else
            Return OriginalText
        End If
    End Function

    Public Function DajTextZaldera(ByVal OriginalText As String, ByVal NovyText As String) As String
        If SpolocneAppData.Zaldera Then
            Return NovyText
        Else
            Return OriginalText
        End If
    End Function

    ''' <summary>
    ''' Same pattern as the other DajText methods, keyed on the OBVAFEN flag.
    ''' </summary>
    Public Function DajTextOBVAFEN(ByVal OriginalText As String, ByVal NovyText As String) As String
        If SpolocneAppData.OBVAFEN Then
            Return NovyText
        Else
            Return OriginalText
        End If
    End Function


    Public Overrides Function Clone() As Object
        ' MemberwiseClone creates a shallow copy of the runtime type, so the cast below succeeds,
        ' and reference fields such as _Licencie and UowLicencie are shared with the source
        ' instance.
        Dim pClonedApp As Object = MyBase.MemberwiseClone

        Dim pClonedAppEcoSun As AplikaciaDataEcosun = DirectCast(pClonedApp, AplikaciaDataEcosun)
        ' Only the copy is flagged with ClonovaneApp. The source instance keeps its own value.
        pClonedAppEcoSun.ClonovaneApp = True

        Return pClonedApp
    End Function

    Public Overrides Sub NastavUzivatelaPreNastavenia(lauziv As tUzivatel)
        ' The base class is updated first, then the settings object that Nastavenia returns.
        MyBase.NastavUzivatelaPreNastavenia(lauziv)
        Nastavenia.NastavUzivatela(lauziv)
    End Sub

    ''' <summary>
    ''' Clears the temporary user in the same order as NastavUzivatelaPreNastavenia: the base class
    ''' first, then the settings.
    ''' </summary>
    Public Overrides Sub VynulujDocasnehoUzivatelaPreNastavenia()
        MyBase.VynulujDocasnehoUzivatelaPreNastavenia()
        Nastavenia.VynulujDocasnehoUzivatela()
    End Sub

    ''' <summary>
    ''' Loads the licence record lazily on first read and caches it in _Licencie until
    ''' LicencieReload clears the cache. The record and the query run in the unit of work stored in
    ''' UowLicencie.
    ''' </summary>
    Public ReadOnly Property Licencie As tLicencie
        Get
            If _Licencie Is Nothing Then
                UowLicencie = New UnitOfWorkEcoSun(Me)
                ' Only records with DruhZaznamu = 0 are considered. The ? placeholder receives the
                ' value 0 from the argument to Parse.
                Dim zoznamLicencii As XPCollectionSun(Of tLicencie) = New XPCollectionSun(Of tLicencie)(UowLicencie, CriteriaOperator.Parse("[DruhZaznamu] = ? ", 0))
                ' When no record exists, a new tLicencie is created in the same unit of work and
                ' flagged Nove24; it is not committed here. When several records match, the first
                ' one the collection returns is used.
                If zoznamLicencii.Count = 0 Then
                    _Licencie = New tLicencie(UowLicencie)
                    _Licencie.Nove24 = True
                Else
                    _Licencie = zoznamLicencii(0)
                End If
            End If
            Return _Licencie
        End Get
    End Property

    ''' <summary>
    ''' Clearing the cache makes the next read of Licencie open a new UnitOfWorkEcoSun and query the
    ''' records again.
    ''' </summary>
    Public Overrides Sub LicencieReload()
        _Licencie = Nothing
    End Sub

    ''' <summary>
    ''' Nastavenia and NastaveniaPam both return the same object, SpolocneAppDataEcoSun.Nastavenia,
    ''' so a change made through one is seen through the other.
    ''' </summary>
    Public ReadOnly Property Nastavenia() As NastaveniaEcoSun
        Get
            Return SpolocneAppDataEcoSun.Nastavenia
        End Get
    End Property

    Public ReadOnly Property NastaveniaPam() As NastaveniaEcoSun
        Get
            Return SpolocneAppDataEcoSun.Nastavenia
        End Get
    End Property

    Public Overrides Function MaTypOpravnenie(lObjectType As Type) As Boolean
        Dim lRet As Boolean
        lRet = MyBase.MaTypOpravnenie(lObjectType)
        Return lRet
    End Function


End Class
