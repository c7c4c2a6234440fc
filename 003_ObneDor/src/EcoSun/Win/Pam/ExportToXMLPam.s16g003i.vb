' s16 g003i: members of another version that ExportToXMLPam's files use and no file holds.
Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam
    ' Keys of the wage items whose amounts the ISCP October data sums (NaplnIbaPreOktober). Another version kept them
    ' cached; no file of this version fills them, so they stay Guid.Empty and match only lines with no wage item (none: every
    ' computed line has its item).
    Private m_MzdovaPolozkaNadcasyPreplatky As Guid
    Private m_MzdovaPolozkaZvyhodnenyNemocenskyPreplatok As Guid
    Private m_MzdovaPolozkaPriplatokZaNocnuPrac As Guid
    Private m_MzdovaPolozkaRocnaOdmena As Guid
    Private m_MzdovaPolozkaOdstupne As Guid
    Private m_MzdovaPolozkaOdmenaLekara As Guid

    ''' <summary>
    ''' The second node layout TlacakPrehladyPam asks for with action 2411 when its tag is set. This version's node writer
    ''' keeps one layout per action (ReplaceAllNodes), so the second layout writes what the first one does.
    ''' </summary>
    Public Sub ReplaceAllNodes2(ByVal Ake As Integer, Optional ByVal CharakterDavky As Integer = 1, Optional Triedenie As DevExpress.Xpo.SortingCollection = Nothing,
                                Optional ByVal in_Class As Object = Nothing)
        ReplaceAllNodes(Ake, CharakterDavky, Triedenie, in_Class)
    End Sub
End Class

''' <summary>
''' Another version's print-tree actions after which VytvorPrilohuZoSuboruXML attaches the XML to the tax office or to
''' the Social Insurance Agency instead of the record printed. This version's tree (eMzdyTlac) has no such entries, so
''' the values are hidden ones no tree index takes and the three branches stay idle.
''' </summary>
Public Enum NastavenieAkcie
    pamMzdyVyplCoronaProgramKurzarbeit_MesecnyVykaz = 90301
    pamRocneZuctovanieDanEXML = 90302
    pamPracovnPomerEXML = 90303
End Enum
End Namespace
