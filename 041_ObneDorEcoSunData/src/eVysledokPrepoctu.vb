''' <summary>
''' OK is 0, so an unset result reads as success.
''' </summary>
Public Enum eVysledokPrepoctu
	OK
	Zamknuty 'nie je mozny prepocet, ak je A uzatvorem FINI, AKAT alebo MESO
	Chyba
End Enum
