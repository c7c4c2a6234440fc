' .NET views of Redemption COM interfaces and enums for mail items, recipients, sessions and task
' items. ComImport, Guid and TypeIdentifier make each interface equivalent to the type with the
' same GUID in the Redemption type library. Each DispId names the COM member a call reaches, so
' GUIDs and DispIds have to match the library exactly. Optional arguments are declared as Object
' and marshaled as VARIANTs, and enum arguments reach COM as their integer values.
Imports ObneDor.EcoSun.Win
Imports System.Reflection
Imports System.Runtime.InteropServices

Namespace Global.Redemption

    ''' <summary>
    ''' DispId 0 is the COM default member, which DefaultMember("Subject") mirrors, so a
    ''' default-property access on the object returns Subject.
    ''' </summary>
    <ComImport,
     Guid("D85047E0-7767-4D48-86B6-28BDB5728ABB"),
     TypeIdentifier,
     DefaultMember("Subject")>
    Public Interface IRDOMail
        Inherits _MAPIProp
        <DispId(6)>
        Sub Save()
        <DispId(0)>
        Property Subject As String
        <DispId(9)>
        Property BCC As String
        <DispId(11)>
        Property Body As String
        <DispId(26)>
        Property HTMLBody As String
        <DispId(41)>
        Property ReceivedTime As DateTime
        <DispId(50)>
        Property SenderEmailAddress As String
        <DispId(52)>
        Property SenderName As String
        <DispId(64)>
        Property [To] As String
        <DispId(70)>
        Sub Send()
        ''' <summary>
        ''' Path goes over as a BSTR. The optional Type travels as a VARIANT, so an rdoSaveAsType
        ''' value reaches COM as its integer, and omitting it sends a missing-argument marker.
        ''' </summary>
        <DispId(71)>
        Sub Import(<[In], MarshalAs(UnmanagedType.BStr)> ByVal Path As String, <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal Type As Object)
        <DispId(72)>
        Sub SaveAs(<[In], MarshalAs(UnmanagedType.BStr)> ByVal Path As String, <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal Type As Object)
        <DispId(73)>
        ReadOnly Property Attachments As RDOAttachments
        <DispId(68)>
        Function Move(<[In], MarshalAs(UnmanagedType.Interface)> ByVal DestFolder As RDOFolder) As RDOMail
        <DispId(77)>
        Property Recipients As RDORecipients
        ''' <summary>
        ''' Both arguments are optional VARIANTs, so calling Display with none passes missing
        ''' markers for Modal and ParentWnd.
        ''' </summary>
        <DispId(84)>
        Sub Display(<[In], [Optional](),
    MarshalAs(UnmanagedType.Struct)> ByVal Modal As Object, <[In], [Optional](),
    MarshalAs(UnmanagedType.Struct)> ByVal ParentWnd As Object)
    End Interface

    ''' <summary>
    ''' Inheriting IEnumerable lets For Each run over the recipients through GetEnumerator.
    ''' </summary>
    <ComImport,
     TypeIdentifier,
     Guid("F17B2E04-2E64-4A50-86A3-BEC908D58097")>
    Public Interface IRDORecipients
        Inherits IEnumerable
        <DispId(101)>
        Function Add(<[In], MarshalAs(UnmanagedType.Struct)> ByVal Source As Object) As RDORecipient
        ''' <summary>
        ''' This is the default indexer at DispId 0; the index goes over as a VARIANT holding
        ''' whatever the caller passes.
        ''' </summary>
        <DispId(0)>
        Default ReadOnly Property _Item(<[In], MarshalAs(UnmanagedType.Struct)> ByVal Index As Object) As RDORecipient
        ''' <summary>
        ''' DispId -4 is the standard COM new-enumerator id. The custom marshaler wraps the returned
        ''' IEnumVARIANT as a .NET IEnumerator.
        ''' </summary>
        <DispId(-4)>
        Function GetEnumerator() As <MarshalAs(UnmanagedType.CustomMarshaler,
       MarshalTypeRef:=GetType(System.Runtime.InteropServices.CustomMarshalers.EnumeratorToEnumVariantMarshaler))> IEnumerator
        <DispId(5)>
        Function ResolveAll(<[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal ShowDialog As Object,
            <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal ParentWndHandle As Object) As Boolean
    End Interface

    <ComImport,
     TypeIdentifier,
     Guid("E54C5168-AA8C-405F-9C14-A4037302BD9D")>
    Public Interface IRDOSession
        ''' <summary>
        ''' All six Logon arguments are optional VARIANTs, so any subset can be passed by name and
        ''' the rest go as missing markers.
        ''' </summary>
        <DispId(4)>
        Sub Logon(<[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal ProfileName As Object,
                  <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal Password As Object,
                  <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal ShowDialog As Object,
                  <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal NewSession As Object,
                  <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal ParentWindowHandle As Object,
                  <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal NoMail As Object)
        ''' <summary>
        ''' FolderType has no MarshalAs, so the rdoDefaultFolders value is passed as its underlying
        ''' Integer.
        ''' </summary>
        <DispId(7)>
        Function GetDefaultFolder(<[In]> ByVal FolderType As rdoDefaultFolders) As RDOFolder
        <DispId(1610743830)>
        Function GetFolderFromPath(<[In], MarshalAs(UnmanagedType.BStr)> ByVal FolderPath As String) As RDOFolder
        <DispId(1610743839)>
        Function LogonPstStore(<[In], MarshalAs(UnmanagedType.BStr)> ByVal Path As String, <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal Format As Object, <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal DisplayName As Object, <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal Password As Object, <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal Encryption As Object) As RDOPstStore
    End Interface

    ''' <summary>
    ''' Subject and SaveAs are declared again with IRDOMail's DispIds (0 and 72), hiding the
    ''' inherited members. Calls through an IRDOTaskItem reference therefore bind to this
    ''' interface's own declarations.
    ''' </summary>
    <ComImport,
     DefaultMember("Subject"),
     Guid("19C7D2A9-DCF8-4459-A142-11AC87397917"),
     TypeIdentifier>
    Public Interface IRDOTaskItem
        Inherits IRDOMail
        <DispId(0)>
        Property Subject As String
        <DispId(13)>
        Property Categories As String
        <DispId(18)>
        ReadOnly Property CreationTime As DateTime
        <DispId(72)> Shadows Sub SaveAs(<[In](), MarshalAs(UnmanagedType.BStr)> ByVal Path As String, <[In](), [Optional](), MarshalAs(UnmanagedType.Struct)> ByVal Type As Object)
        <DispId(1610874884)>
        Property Complete As Boolean
        <DispId(1610874897)>
        Property DueDate As Date
        <DispId(1610874902)>
        Property Owner As String
        <DispId(1610874912)>
        Property StartDate As Date
    End Interface

    ''' <summary>
    ''' Values go to COM unchanged, so they have to equal the type library's numbers. They are not
    ''' contiguous, and olPublicFoldersFavorites (9029) is declared before olFolderSuggestedContacts
    ''' (30).
    ''' </summary>
    <Guid("0710311C-A3F3-4CF1-9407-87439D38C544"),
     TypeIdentifier("2d5e2d34-bed5-4b9f-9793-a31e26e6806e", "Redemption.rdoDefaultFolders")>
    Public Enum rdoDefaultFolders
        olFolderDeletedItems = 3
        olFolderOutbox = 4
        olFolderSentMail = 5
        olFolderInbox = 6
        olFolderCalendar = 9
        olFolderContacts = 10
        olFolderJournal = 11
        olFolderNotes = 12
        olFolderTasks = 13
        olFolderDrafts = 16
        olPublicFoldersAllPublicFolders = 18
        olFolderConflicts = 19
        olFolderSyncIssues = 20
        olFolderLocalFailures = 21
        olFolderServerFailures = 22
        olFolderJunk = 23
        olFolderRssSubscriptions = 25
        olFolderToDo = 28
        olFolderManagedEmail = 29
        olPublicFoldersFavorites = 9029
        olFolderSuggestedContacts = 30
    End Enum

    ''' <summary>
    ''' olTXT to olMSGUnicode are 0 to 9. olRFC822 jumps to 1024, so olTNEF is 1025 and
    ''' olRTFNoHeaders 1026. olMHTML drops back to &amp;HA (10), and _olMHTML at 1027 makes
    ''' olMHTMLNoHeaders 1028.
    ''' </summary>
    <Guid("CA23DA0B-87D1-4FEC-AA2D-A3B634E515E9"),
     TypeIdentifier("2d5e2d34-bed5-4b9f-9793-a31e26e6806e", "Redemption.rdoSaveAsType")>
    Public Enum rdoSaveAsType
        olTXT
        olRTF
        olTemplate
        olMSG
        olDoc
        olHTML
        olVCard
        olVCal
        olICal
        olMSGUnicode
        olRFC822 = 1024
        olTNEF
        olRTFNoHeaders
        olMHTML = &HA
        _olMHTML = 1027
        olMHTMLNoHeaders
    End Enum

End Namespace
