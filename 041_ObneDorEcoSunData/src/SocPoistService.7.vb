' Declares plain data types nested inside the partial SocPoistService class, with no methods
' beyond one empty constructor. A row type holds several dozen auto-properties of string, integer,
' Boolean and Date values, and its key property points at the memberless Key2 class. Stat is a
' flat record, and Info is a status block. Saldokonto groups a Rootobject that pairs one
' Responsedata with its own Info. Nothing checks or converts values, so each property keeps its
' type's default until something assigns it.
Imports System.Web.Services
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.Xpo.DB.Helpers
Imports DevExpress.Xpo
Imports DevExpress.XtraPrinting.BarCode
Imports ObneDor.Fw.Base.Types
Imports DevExpress.Office.History
Imports DevExpress.Spreadsheet
Imports System.Web.UI.WebControls
Imports DevExpress.Xpo.DB
Imports DevExpress.Pdf
Imports ObneDor.Fw.Data
Imports ObneDor.MS
Imports Newtonsoft.Json
Imports System.Text.Json
Imports System.Net.Http.Json

Partial Public Class SocPoistService

    Partial Public Class vykazpoistnehoaprispevkovDetail

        Partial Public Class Riadokprilohyvpplist


            '<<< ------------------------------------------ TERMINAL ELEMENTS (original data) ---------------------------------------------
            Public Property typPrijmu As String           '1x ---- pre typy "20", "30", "40", ... "SOLLATRA"
            '- prijmove polozky - vstup z USD
            '<PravidelnyPrijem stavKat="U">
            '<CelkovaCiastka>1000,00</CelkovaCiastka>
            '<NeplatnePoistne>0,00</NeplatnePoistne>
            '</PravidelnyPrijem>
            '<NepravidelnyPrijem>
            '<CelkovaCiastka>1500,00</CelkovaCiastka>
            '</NepravidelnyPrijem>
            Public Property vzZecNp As Integer            '2x
            ''' <summary>
            ''' These integer bases default to 0 when nothing is assigned, so an absent amount
            ''' cannot be told apart from an explicit zero.
            ''' </summary>
            Public Property vzZecSp As Integer            '3x
            Public Property vzZecUp As Integer            '4x
            Public Property vzZecIp As Integer            '5x
            Public Property vzZecPvn As Integer           '6x
            Public Property vzZecGp As Integer            '7x
            Public Property vzZecRfs As Integer           '8x
            '- evidencne udaje - vstup z USD
            Public Property typRole As Integer                  '9x
            Public Property typRoleExt As Integer                  '10x
            Public Property poSkonceni As Boolean               '11x
            Public Property pocDniStrajku As Integer            '12x
            Public Property pocetDniObdobia As Integer          '13x
            ''' <summary>
            ''' A Date property that is never assigned holds Date.MinValue. Code that reads
            ''' vylucDobyOd or vylucDobyDo must check for that value, or read vylucDobyTrva, before
            ''' treating the date as a real period boundary.
            ''' </summary>
            Public Property vylucDobyOd As Date                 '14x          (td.Value)
            Public Property vylucDobyDo As Date                 '15x          (td.Value)
            Public Property vylucDobyTrva As Boolean            '16x          (td.Checked)
            Public Property vpp As String                       '17x
            Public Property vzZecOsp As Integer           '18x
            Public Property ospZec As Integer             '19x
            Public Property icpv As String                      '20x          (VB6: DO Compound TextBox3) Identifikačné číslo pridruženého subjektu
            Public Property podporaSkrPrac As Integer           '21x
            Public Property vzPodporaSkrPrac As Integer         '22x          (td.Value)
            Public Property pocetHodin As Integer               '23x
            Public Property rcName As String                    '24x
            Public Property nepravidelnyPrijem As Boolean        '25x
            Public Property pravidelnyPrijem As Boolean          '26x
            Public Property neplatneSkoncenyPracPomer As Boolean '27x
            Public Property obdobieStr As String                '28x
            Public Property typPrijmuOverriden As String        '29x
            Public Property upZec As Integer           '30x
            Public Property gpZec As Integer             '31x
            Public Property rfsZec As Integer            '32x
            Public Property npSubehHidden As Integer                '33x
            ''' <summary>
            ''' These flags come in Neplati/Oprava pairs for the same seven suffixes as the vzZec
            ''' bases: Np, Sp, Ip, Pvn, Up, Gp and Rfs.
            ''' </summary>
            Public Property actualNpNeplati As Boolean                  '34x
            Public Property actualNpOprava As Boolean                  '35x
            Public Property actualSpNeplati As Boolean                  '36x
            Public Property actualSpOprava As Boolean                  '37x
            Public Property actualIpNeplati As Boolean                  '38x
            Public Property actualIpOprava As Boolean                  '39x
            Public Property actualPvnNeplati As Boolean                  '40x
            Public Property actualPvnOprava As Boolean                  '41x
            Public Property actualUpNeplati As Boolean                  '42x
            Public Property actualUpOprava As Boolean                  '43x
            Public Property actualGpNeplati As Boolean                  '44x
            Public Property actualGpOprava As Boolean                  '45x
            Public Property actualRfsNeplati As Boolean                  '46x
            Public Property actualRfsOprava As Boolean                  '47x
            ''' <summary>
            ''' This block repeats the seven suffix pairs of the actual* flags in a different order,
            ''' with dohoda placed among them. They are independent auto-properties, so setting one
            ''' flag never changes its actual* counterpart.
            ''' </summary>
            Public Property npOprava As Boolean                  '48x 99--
            Public Property upNeplati As Boolean                 '49x 99--
            Public Property gpOprava As Boolean                  '50x 99--
            Public Property upOprava As Boolean                  '51x 99--
            Public Property gpNeplati As Boolean                 '52x 99--
            Public Property rfsOprava As Boolean                 '53x 99--
            Public Property ipOprava As Boolean                 '54x 99--
            Public Property rfsNeplati As Boolean                '55x 99--
            Public Property pvnOprava As Boolean                 '56x 99--
            Public Property spOprava As Boolean                 '57x 99--
            Public Property dohoda As Boolean                 '58x 99--
            Public Property spNeplati As Boolean                 '59x 99--
            Public Property npNeplati As Boolean                 '60x 99--
            Public Property pvnNeplati As Boolean                '61x 99--
            Public Property ipNeplati As Boolean                 '62x 99--
            ''' <summary>
            ''' Each View string is separate from its typed counterpart, for example vzZecOspView
            ''' beside vzZecOsp. No conversion links the two, so each must be filled on its own and
            ''' can disagree with the other.
            ''' </summary>
            Public Property vzZecOspView As String                       '63x
            Public Property ospZecView As String                       '64x
            Public Property vylucDobyDoView As String                       '65x
            Public Property vylucDobyOdView As String                       '66x
            Public Property podporaSkrPracView As String                       '67x
            Public Property vzPodporaSkrPracView As String                    '68x
            Public Property poradoveCisloView As String                       '69x
            Public Property rozsahSpView As String                       '70x
            Public Property spippvnSubeh As Boolean                 '71x
            ''' <summary>
            ''' plati, oprava, neplati, subehAno and subehNie are strings, while npSubeh and
            ''' spippvnSubeh are Booleans. The same idea may therefore need reading from both kinds
            ''' of property.
            ''' </summary>
            Public Property plati As String                       '72x
            Public Property npSubeh As Boolean                 '73x
            Public Property oprava As String                       '74x
            Public Property neplati As String                       '75x
            Public Property subehAno As String                       '76x
            Public Property subehNie As String                       '77x
            ''' <summary>
            ''' rfsZelRound and rfsZel form a pair, while gpZelRound has no unrounded partner in
            ''' this class.
            ''' </summary>
            Public Property rfsZelRound As Integer                '78x
            Public Property rfsZel As Integer                '79x
            Public Property gpZelRound As Integer                '80x
            ''' <summary>
            ''' Key2 resolves to the memberless class declared in the enclosing
            ''' vykazpoistnehoaprispevkovDetail. This property stays Nothing until an instance is
            ''' assigned.
            ''' </summary>
            Public Property key As Key2
        End Class

        ''' <summary>
        ''' Key2 declares no properties, so an instance carries nothing but its own identity.
        ''' </summary>
        Public Class Key2
        End Class

        ''' <summary>
        ''' The property names here use underscores, unlike the camel-case names elsewhere. An unset
        ''' datum_vytvorenia holds Date.MinValue.
        ''' </summary>
        Public Class Stat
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

        ''' <summary>
        ''' statusKod and trvanieMs default to 0, and errorKod and errorSprava default to Nothing.
        ''' </summary>
        Public Class Info
            Public Property statusKod As Integer
            Public Property trvanieMs As Integer
            Public Property errorKod As String
            Public Property errorSprava As String
        End Class

    End Class

    Public Class Saldokonto

        ''' <summary>
        ''' Inside Saldokonto, the name Info binds to the nearest declaration, Saldokonto.Info, not
        ''' to vykazpoistnehoaprispevkovDetail.Info. The two classes have identical members but are
        ''' distinct types and cannot be assigned to each other.
        ''' </summary>
        Public Class Rootobject
            Public Property responseData As Responsedata
            Public Property info As Info
        End Class

        ''' <summary>
        ''' This second Info repeats the four members of the one nested in
        ''' vykazpoistnehoaprispevkovDetail. A change to one class does not carry over to the other.
        ''' </summary>
        Public Class Info
            Public Property statusKod As Integer
            Public Property trvanieMs As Integer
            Public Property errorKod As String
            Public Property errorSprava As String
        End Class

        ''' <summary>
        ''' responseData holds a single Responsedata rather than a collection, so each Rootobject
        ''' carries one item. An unset datumSplatnostiUhrady holds Date.MinValue.
        ''' </summary>
        Public Class Responsedata
            Public Property typPolozky As String
            Public Property doklad As String
            Public Property druh As String
            Public Property priznak As String
            Public Property datumSplatnostiUhrady As Date
            Public Property suma As Integer
            Public Property obdobieStr As String
        End Class

    End Class

    Partial Public Class mesacnyvykazDetail

        ''' <summary>
        ''' Declaring this empty public constructor keeps parameterless construction available,
        ''' whatever other constructors are declared for the class.
        ''' </summary>
        Public Sub New()
        End Sub

    End Class

End Class
