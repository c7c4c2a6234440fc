' Priority levels 0 to 20, each with a Slovak Description and an English DescriptionEN label:
' level 0 reads none, level 1 in progress, and every level from 2 to 20 reads waiting.
Imports System.ComponentModel
Imports ObneDor.Fw.Data

''' <summary>
''' No member sets a value, so each takes its position: _0 is 0 and _20 is 20, and a stored integer
''' casts straight to the matching member.
''' </summary>
Public Enum ePrioritaZaldera
	<Description("0 - Žiadna")>
	<DescriptionEN("0 - None")>
	_0

	<Description("1 - Prebieha")>
	<DescriptionEN("1 - In progress")>
	_1

	<Description("2 - Čaká")>
	<DescriptionEN("2 - Waiting")>
	_2

	<Description("3 - Čaká")>
	<DescriptionEN("3 - Waiting")>
	_3

	<Description("4 - Čaká")>
	<DescriptionEN("4 - Waiting")>
	_4

	<Description("5 - Čaká")>
	<DescriptionEN("5 - Waiting")>
	_5

	<Description("6 - Čaká")>
	<DescriptionEN("6 - Waiting")>
	_6

	<Description("7 - Čaká")>
	<DescriptionEN("7 - Waiting")>
	_7

	<Description("8 - Čaká")>
	<DescriptionEN("8 - Waiting")>
	_8

	<Description("9 - Čaká")>
	<DescriptionEN("9 - Waiting")>
	_9

	<Description("10 - Čaká")>
	<DescriptionEN("10 - Waiting")>
	_10

	<Description("11 - Čaká")>
	<DescriptionEN("11 - Waiting")>
	_11

	<Description("12 - Čaká")>
	<DescriptionEN("12 - Waiting")>
	_12

	<Description("13 - Čaká")>
	<DescriptionEN("13 - Waiting")>
	_13

	<Description("14 - Čaká")>
	<DescriptionEN("14 - Waiting")>
	_14

	<Description("15 - Čaká")>
	<DescriptionEN("15 - Waiting")>
	_15

	<Description("16 - Čaká")>
	<DescriptionEN("16 - Waiting")>
	_16

	<Description("17 - Čaká")>
	<DescriptionEN("17 - Waiting")>
	_17

	<Description("18 - Čaká")>
	<DescriptionEN("18 - Waiting")>
	_18

	<Description("19 - Čaká")>
	<DescriptionEN("19 - Waiting")>
	_19

	<Description("20 - Čaká")>
	<DescriptionEN("20 - Waiting")>
	_20
End Enum
