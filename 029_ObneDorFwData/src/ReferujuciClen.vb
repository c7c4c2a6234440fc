''' <summary>
''' Člen triedy, ktorý odkazuje na hľadanú triedu, spolu s triedou, ktorá ho mapuje.
''' </summary>
Public Class ReferujuciClen
    Public ReadOnly MappingClass As DevExpress.Xpo.Metadata.XPClassInfo
    Public ReadOnly Clen As DevExpress.Xpo.Metadata.XPMemberInfo

    ''' <summary>
    ''' Both fields are set only here and cannot be reassigned, so one instance always describes
    ''' the same member and mapping class.
    ''' </summary>
    Public Sub New(ByVal lMappingClass As DevExpress.Xpo.Metadata.XPClassInfo, ByVal lClen As DevExpress.Xpo.Metadata.XPMemberInfo)
        MappingClass = lMappingClass
        Clen = lClen
    End Sub
End Class
