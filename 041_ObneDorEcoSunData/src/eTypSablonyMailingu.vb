' Written from its callers (014 uPanelGridMailingZoznam, EditMailing): the template type of a mailing
' (tMailing.TypSablony). EditMailing stores the radio index: 0 RTF/DOCX document merge, 1 HTML, 2 Outlook OFT.
Public Enum eTypSablonyMailingu
    DOCX = 0
    HTML = 1
    OFT = 2
End Enum
