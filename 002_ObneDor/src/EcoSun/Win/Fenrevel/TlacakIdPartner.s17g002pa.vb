Namespace EcoSun.Win.Fenrevel

''' <summary>
''' s17g002pa: ids (ParentIndex) of the FIFO print rows that TlacakFifoWelbenex.PripravMainKolekciu selects on.
''' FifoWelbenexP_PrijaryVydaje is the row "Prehľady Fifo pohyby" (350) of TlacakObjektFenrevel; the four FIFO
''' commission rows have no row there, so they take the next free ids of the FIFO group (35x).
''' </summary>
Public Enum TlacakIdPartner
    FifoWelbenexP_PrijaryVydaje = 350
    FifoProvizneFaktury_Poskytnute = 351
    FifoProvizneFaktury_Prijate = 352
    FifoFaktAkoProvizie_Poskytute = 353
    FifoFaktAkoProvizie_Prijate = 354
End Enum

End Namespace
