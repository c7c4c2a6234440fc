' Three-way setting: no (0), yes (1) or on prompt (2), with English descriptions only.
Imports ObneDor.Fw.Data

Public Enum eRobitDalsiuUlohu

	<DescriptionEN("No")>
	Nie = 0

	<DescriptionEN("Yes")>
	Áno = 1

	<DescriptionEN("On prompt")>
	Otázka = 2
End Enum
