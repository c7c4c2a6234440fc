' Reminder timing: none is 0 and the default, after x days 1, next day 2.
Imports ObneDor.Fw.Data

Public Enum eWfsTypVyzvy
    <DescriptionEN("No request")> BezVyzvy = 0
    <DescriptionEN("Request after x days")> VyzvaNaXDni = 1
    <DescriptionEN("Request next day")> VyzvaNaDalsiDen = 2
End Enum
