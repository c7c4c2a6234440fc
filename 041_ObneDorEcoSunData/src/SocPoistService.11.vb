' Declares classes that only hold data: every member is a public property, and only requestData
' adds a hand-written getter and setter. Riadokprilohymvlist holds one row's numbers, dates, flags
' and ready-made display strings, and Stat holds counts and descriptive text. chybyKNR and chyby
' each use a Rootobject that pairs a Responsedata payload with an Info block. A caller reads
' responseData for the content and info for the status code, the duration in milliseconds, and the
' error code and message. Members can be set in any order, and unset members keep their type
' defaults.
Partial Public Class SocPoistService
    Partial Public Class mesacnyvykazDetail


        Partial Public Class Riadokprilohymvlist
            Public Property typRoleExt As Integer
            Public Property pocetDniObdobia As Integer
            ''' <summary>
            ''' Unset DateTime properties stay at DateTime.MinValue rather than Nothing, so a row
            ''' with no exclusion window still carries dates; the separate View strings can hold the
            ''' displayed form.
            ''' </summary>
            Public Property vylucDobyOd As DateTime
            Public Property vylucDobyDo As DateTime
            Public Property vylucDobyTrva As Boolean 'trva do konca obdobia
            Public Property mv As String 'miesto vypomoci
            Public Property vzZecOsp As Integer
            Public Property ospZec As Integer
            Public Property icpv As String
            Public Property podporaSkrPrac As Integer
            Public Property vzPodporaSkrPrac As Integer
            Public Property pocetHodin As Integer
            Public Property rcName As String
            Public Property upZec As Integer
            Public Property gpZec As Integer
            Public Property rfsZec As Integer
            Public Property npSubehHidden As Integer
            Public Property actualNpNeplati As Boolean
            Public Property actualNpOprava As Boolean
            Public Property actualSpNeplati As Boolean
            Public Property actualSpOprava As Boolean
            Public Property actualIpNeplati As Boolean
            Public Property actualIpOprava As Boolean
            Public Property actualPvnNeplati As Boolean
            Public Property actualPvnOprava As Boolean
            Public Property actualUpNeplati As Boolean
            Public Property actualUpOprava As Boolean
            Public Property actualGpNeplati As Boolean
            Public Property actualGpOprava As Boolean
            Public Property actualRfsNeplati As Boolean
            Public Property actualRfsOprava As Boolean
            ''' <summary>
            ''' Each of these flags defaults to False, and nothing here links it to its actual*
            ''' counterpart above, so code that fills the row must set both.
            ''' </summary>
            Public Property npOprava As Boolean
            Public Property upNeplati As Boolean
            Public Property gpOprava As Boolean
            Public Property upOprava As Boolean
            Public Property gpNeplati As Boolean
            Public Property rfsOprava As Boolean
            Public Property ipOprava As Boolean
            Public Property rfsNeplati As Boolean
            Public Property pvnOprava As Boolean
            Public Property spOprava As Boolean
            Public Property dohoda As Boolean
            Public Property spNeplati As Boolean
            Public Property npNeplati As Boolean
            Public Property pvnNeplati As Boolean
            Public Property ipNeplati As Boolean
            ''' <summary>
            ''' The View strings are independent of the integer properties vzZecOsp and ospZec;
            ''' nothing in this class fills one from the other.
            ''' </summary>
            Public Property vzZecOspView As String 'pri vyplateni - cez ziskavanie,pri zahajeni -ociskane hodnoty
            Public Property ospZecView As String 'pri vyplateni - cez ziskavanie,pri zahajeni -ociskane hodnoty
            Public Property vylucDobyDoView As String
            Public Property vylucDobyOdView As String
            Public Property podporaSkrPracView As String
            Public Property vzPodporaSkrPracView As String
            Public Property poradoveCisloView As String 'poradove cislo spolocne riadky
            Public Property rozsahSpView As String
            Public Property spippvnSubeh As Boolean
            Public Property plati As String
            Public Property npSubeh As Boolean
            Public Property oprava As String
            Public Property neplati As String
            Public Property subehAno As String
            Public Property subehNie As String
            ''' <summary>
            ''' rfsZelRound and rfsZel are separate stored integers, and no rounding happens inside
            ''' this class.
            ''' </summary>
            Public Property rfsZelRound As Integer
            Public Property rfsZel As Integer
            Public Property gpZelRound As Integer

            ''' <summary>
            ''' Holds a Key2 reference that stays Nothing until it is assigned.
            ''' </summary>
            Public Property key As Key2

        End Class

        Public Class Key2

        End Class


        Public Class Stat

            ''' <summary>
            ''' An unset id reads as 0, and an unset datum_vytvorenia reads as Date.MinValue
            ''' (1/1/0001).
            ''' </summary>
            Public Property id As Integer

            Public Property cislo_dokumentu_ezu As String
            Public Property typ_dokumentu As String
            Public Property kategoria As Integer
            Public Property typ_stat As Integer
            Public Property pocet As Integer
            Public Property popis As String
            Public Property ssn As String
            Public Property pobocka As String
            Public Property datum_vytvorenia As Date
        End Class

        Public Class Info

            ''' <summary>
            ''' This Info is a distinct type from chybyKNR.Info and chyby.Info even though its
            ''' members match, so copying between them must go property by property.
            ''' </summary>
            Public Property statusKod As Integer
            Public Property trvanieMs As Integer
            Public Property errorKod As String
            Public Property errorSprava As String
        End Class
    End Class

    Public Class chybyKNR
        Public Class Rootobject
            ''' <summary>
            ''' Both properties stay Nothing if the source data lacks them, so check info before
            ''' reading statusKod or errorSprava.
            ''' </summary>
            Public Property responseData As Responsedata
            Public Property info As Info
        End Class

        Public Class Info

            Public Property statusKod As Integer
            Public Property trvanieMs As Integer
            Public Property errorKod As String
            Public Property errorSprava As String
        End Class

        Public Class Responsedata
            Public Property v As Integer 'verzia
            Public Property r As Integer  'rok
            Public Property rc As String 'rodne cislo
            Public Property typZec As String
            ''' <summary>
            ''' The period is kept as a string, not a date, so no parsing or validation happens
            ''' here.
            ''' </summary>
            Public Property obdobie As String
            ''' <summary>
            ''' The two parts are stored separately, and no member here joins them.
            ''' </summary>
            Public Property poskoncenipart1 As String
            Public Property poskoncenipart2 As String
        End Class

    End Class

    Public Class chyby
        Public Class Rootobject
            Public Property responseData As Responsedata
            Public Property info As Info
        End Class

        Public Class Responsedata
            ''' <summary>
            ''' Errors and warnings each arrive as one string rather than a collection, so several
            ''' messages would share a single value.
            ''' </summary>
            Public Property chyby As String
            Public Property varovania As String
        End Class

        Public Class Info

            Public Property statusKod As Integer
            Public Property trvanieMs As Integer
            Public Property errorKod As String
            Public Property errorSprava As String
        End Class
    End Class

    Partial Public Class uploadDokumentEldp
        Public Class requestData
            ''' <summary>
            ''' Only the uti property reads and writes this field, despite the field's name.
            ''' </summary>
            Private _requestData As String

            ''' <summary>
            ''' The explicit Get and Set just return and store the backing field with no checks, so
            ''' uti behaves like an auto-property and accepts Nothing.
            ''' </summary>
            Public Property uti As String
                Get
                    Return _requestData
                End Get
                Set(value As String)
                    _requestData = value
                End Set
            End Property
        End Class
    End Class
End Class
