' Names SpolFunES uses for the print jobs of part 002's windows, which 014 cannot name (002 references 014).
' Values as the callers give them: coTlac 2 prints the one document, 20 the rows selected in the grid (SpolFunES.5);
' eAkeTlace's number is the print tree's entry (SpolFunES.2 passes 132 for the invoice print).
Partial Public Module SpolFunES
    Public Const coTlacNastFrmObj2 As Integer = 2
    Public Const coTlacNastFrmObj20 As Integer = 20
    ' PDF path given: Pririlio exports the PDF, every other setup sends it by mail (VytlacDokladPE).
    Public Const MenuRobitExportPDF As eTypCoTlacak = eTypCoTlacak.ExportToPDF
    Public Const MenuRobOdoslatEmailComboPDF As eTypCoTlacak = eTypCoTlacak.PosliPDF
End Module

Public Enum eAkeTlace
    _131_aDodaciListVe = 131
    _132_aFaPo = 132
End Enum
