' Shift count stored as the number itself: one, two or three.
Imports ObneDor.Fw.Data

Public Enum eSmennost

    <DescriptionEN("Single shift")>
    Jednosmenná = 1

    <DescriptionEN("Two shifts")>
    Dvojsmenná = 2

    <DescriptionEN("Three shifts")>
    Trojsmenná = 3
End Enum
