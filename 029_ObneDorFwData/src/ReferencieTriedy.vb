Imports System.Collections.Generic
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata

''' <summary>
''' Výstup z funkcie <see cref="Vytvor"/>, obsahujúci informácie ohľadne referencií z danej triedy.
''' </summary>
Public Class ReferencieTriedy

    ''' <summary>
    ''' Zoznam, v ktorom sa predávajú tie xml attribúty triedy, ktoré odkazujú na triedu daného typu. 
    ''' </summary>
    Public ReadOnly Blokujuce As New List(Of ReferujuciClen)
    ''' <summary>
    ''' Zoznam, v ktorom sa predávajú tie xml attribúty triedy, ktoré odkazujú na triedu daného typu a tento poloke je definované [ClearReference()]. 
    ''' </summary>
    Public ReadOnly Cistiace As New List(Of ReferujuciClen)
    ''' <summary>
    ''' Zoznam, v ktorom sú predané informácie, ak sa zistil člen s Association</summary>
    Public ReadOnly Asociacne As New List(Of ReferujuciClen)
    ''' <summary>
    ''' Informácia, v ktorých triedach sú nájdené atribúty odkazujúce na danú triedu, podľa mapping class. 
    ''' </summary>
    ''' <remarks>Poličko obsahuje pre každú triedu obsahujúcu odkazujúci člen, tú triedu, ktorá obsahuje daný člen pre daný člen.</remarks>
    Public ReadOnly PodlaMappingTriedy As New Dictionary(Of DevExpress.Xpo.Metadata.XPClassInfo, List(Of XPMemberInfo))
    ''' <summary>
    ''' for debuging help, Dictionary.Classes.Count
    ''' </summary>
    Public ReadOnly PocetTriedDictionary As Integer

    Private Sub New(ByVal lPocetTriedDictionary As Integer)
        PocetTriedDictionary = lPocetTriedDictionary
    End Sub

    ''' <summary>
    ''' Scans every persistent class in dict for object members whose reference type ci is
    ''' assignable to, so members typed as a base class of ci also count. Each member found goes
    ''' into exactly one of Cistiace, Asociacne or Blokujuce.
    ''' </summary>
    Public Shared Function Vytvor(ByVal ci As DevExpress.Xpo.Metadata.XPClassInfo, ByVal dict As DevExpress.Xpo.Metadata.XPDictionary) As ReferencieTriedy
        ' PocetTriedDictionary keeps the class count taken before the scan, only as a
        ' debugging aid.
        Dim result As New ReferencieTriedy(dict.Classes.Count)
        For Each dci As DevExpress.Xpo.Metadata.XPClassInfo In dict.Classes
            If Not dci.IsPersistent Then Continue For
            For Each mi As DevExpress.Xpo.Metadata.XPMemberInfo In dci.ObjectProperties
                If Not ci.IsAssignableTo(mi.ReferenceType) Then Continue For
                ' Grouping is by mapping class, not by dci; a member reached again through
                ' another class with the same mapping class is skipped below, so it is listed
                ' once.
                Dim miClassInfo As DevExpress.Xpo.Metadata.XPClassInfo = mi.GetMappingClass(dci)
                Dim clenov As List(Of XPMemberInfo) = Nothing
                If Not result.PodlaMappingTriedy.TryGetValue(miClassInfo, clenov) Then
                    clenov = New List(Of XPMemberInfo)
                    result.PodlaMappingTriedy.Add(miClassInfo, clenov)
                ElseIf clenov.Contains(mi) Then
                    Continue For
                End If
                clenov.Add(mi)

                Dim nri As New ReferujuciClen(miClassInfo, mi)

                ' ClearReference wins: a member that has it and is also an association or
                ' aggregated goes to Cistiace only.
                If mi.HasAttribute(GetType(ClearReferenceAttribute)) Then
                    result.Cistiace.Add(nri)
                ElseIf mi.IsAssociation OrElse mi.IsAggregated Then
                    result.Asociacne.Add(nri)
                Else
                    result.Blokujuce.Add(nri)
                End If
            Next
        Next
        Return result
    End Function

    ''' <summary>
    ''' Funkcia, ktorá zistí, či sa v referenciách vyskytuje trieda daného typu.
    ''' </summary>
    ''' <param name="typ">typ triedy ktorú hľadáme</param>
    Public Function ReferujeTrieda(ByVal typ As Type) As Boolean
        ' Compares exact types only; a subclass or base class of typ does not match.
        For Each c As XPClassInfo In PodlaMappingTriedy.Keys
            If c.ClassType Is typ Then Return True
        Next

        Return False
    End Function
End Class
