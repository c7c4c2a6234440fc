''' <summary>
''' Kind of a tLicencie record (its DruhZaznamu column): 0 is the active licence the program reads,
''' 1 a key put aside for later restore (the licence pages query "DruhZaznamu = 1" for those).
''' </summary>
Public Enum eDruhZaznamu
    HlavnyZaznam = 0
    VedlajsiZaznam = 1
End Enum
