''' <summary>
''' Written from its caller (TlacakForm.2: a tree selection that is neither printed nor exported falls back to a PDF
''' export for these reports): indexes of report-tree nodes that TlacakForm is opened on (TlacakObjekt.KohoChcemRozbalit).
''' </summary>
Public Enum eTlacakStromVyber
    ''' <summary>The calendar by responsible persons (TlacakObjektCrm: "Kalendár po zodpovedných", index 8606).</summary>
    Kalendar = 8606
    ''' <summary>An overview of accounting cases: no report tree of this version has such a node, so nothing matches it.</summary>
    PrehladUcetnychPripadov = -1
End Enum
