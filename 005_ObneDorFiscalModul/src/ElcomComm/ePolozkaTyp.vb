' Receipt item kinds, numbered zero through seven in declared order.
Namespace ElcomComm
Public Enum ePolozkaTyp As Integer
   Normalna
   Storno
   Zaporna
   Zlava
   Prirazka
   VratnyObal
   OpravaPriBlokovani
   Poznamka
End Enum
End Namespace
