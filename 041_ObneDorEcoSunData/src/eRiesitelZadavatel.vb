' Two choices of who becomes responsible on a task made from a template: a chosen user or someone
' taken from the case, and for the next task its settings, its requester or its responsible
' person.
Imports System.ComponentModel
Imports ObneDor.Fw.Data

Public Enum eSablonaUlohaZodpovedny

	<Description("Vybraný používateľ")>
	<DescriptionEN("Selected user")>
	VybranýPoužívateľ = 0

	''' <summary>
	''' Implicitly 1; ZadávateľPrípadu follows as 2.
	''' </summary>
	<Description("Zodpovedný z prípadu")>
	<DescriptionEN("Case responsible person")>
	ZodpovednýPrípadu

	<Description("Zadávateľ z prípadu")>
	<DescriptionEN("Case requester")>
	ZadávateľPrípadu

	' Names another version of the program uses (014 r5f callers).
	VybratSamSebe = VybranýPoužívateľ
End Enum

Public Enum eSablonaDalsiaUlohaZodpovedny
	<Description("Podľa nastavenia úlohy")>
	<DescriptionEN("Per task settings")>
	PodľaNastaveniaÚlohy = 0

	<Description("Zadávateľ z tejto úlohy")>
	<DescriptionEN("This task's requester")>
	Zadávateľ

	<Description("Zodpovedný z tejto úlohy")>
	<DescriptionEN("This task's responsible person")>
	Zodpovedný

End Enum
