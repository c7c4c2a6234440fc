Namespace EcoSun.Win.Fenrevel

    ' s15g002n: the report indexes (TlacakObjektFenrevel) and the display modes the document grids name.
    Public Enum eTlacaky
        ''' <summary>"Objednávka", the issued order of uPanelGridOVPFD (GridOV sets the same 172).</summary>
        OdberatelskaVyberka = 172
    End Enum

    Public Enum eUlohaWFS
        ''' <summary>The order sent for approval prints as the issued order (172).</summary>
        OBJ = 172
    End Enum

    Public Enum eObjektAnotaciiTyp
        ''' <summary>The delivery note signed on the pad prints as "Dodací list" (131, uPanelGridVe's report).</summary>
        tDokladVe = 131
    End Enum

    Public Enum eTypZobrazenia
        ''' <summary>GridCP opened as the list of templates (uPanelGridCP sets TypZobrazenia = 1 for it).</summary>
        vPredlohy = 1
    End Enum

End Namespace
