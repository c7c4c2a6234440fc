''' <summary>
''' Written from its one caller (TlacakCmms1, which picks the report by the print tree row's ParentIndex): the parent
''' keys of the CMMS print rows as TlacakObjektCmms registers them (58100 equipment, 58200 labels, 58500 an
''' organisation's equipment). eCMMSStitokPolozkyZariadeniaA3 and eOrganizacia name groups no row registers now;
''' they have keys of their own that no row uses.
''' </summary>
Public Enum eIdentTypuData
    eCMMSZariadenie = 58100
    eCMMSStitokPolozkyZariadeniaAAA = 58200
    eCMMSStitokPolozkyZariadeniaA3 = 58300
    eOrganizacia = 58400
    eCMMSOrganizacia = 58500
End Enum
