' Groups the schema types of SocPoist_B2B_API as auto-implemented properties of the nested Schemas
' class, one property per type, so a single Schemas instance can hold one value of each. The
' properties carry no logic and do not depend on each other. Each starts as Nothing and can be
' read or replaced on its own, in any order.
Imports System.Xml.Serialization

Namespace EcoSun.Data.Pam

Partial Public Class SocPoist_B2B_API

    Partial Public Class Schemas

        ''' <summary>
        ''' Apart from casing, property names repeat their type names. If a type is renamed, the
        ''' property type declared here must be changed to match.
        ''' </summary>
        Public Property InfoDTO As Infodto

        Public Property OznamenieExtDTO As Oznamenieextdto

        Public Property OznamenieNahradnyPrijemExtDTO As Oznamenienahradnyprijemextdto

        Public Property OznamenieVznikDpnExtDTO As Oznamenievznikdpnextdto

        Public Property ZalozOznamenieOdpovedDTO As Zalozoznamenieodpoveddto

        ''' <summary>
        ''' Nothing in this class links a request-like property such as this one to any
        ''' response-like property below.
        ''' </summary>
        Public Property B2bStringRequest As B2bstringrequest

        ''' <summary>
        ''' A B2bGenericResponse property is often followed by the property whose name ends its own,
        ''' as XmlImportResponseDTO follows here.
        ''' </summary>
        Public Property B2bGenericResponseXmlImportResponseDTO As B2bgenericresponsexmlimportresponsedto

        Public Property XmlImportResponseDTO As Xmlimportresponsedto

        Public Property ListOznameniaOdpovedDTO As Listoznameniaodpoveddto

        Public Property OznamenieKratkeExtDTO As Oznameniekratkeextdto

        Public Property ListEpnOdpovedDTO As Listepnodpoveddto

        Public Property EpnAdresa As Epnadresa

        Public Property EpnDetailExtDTO As Epndetailextdto

        Public Property KontrolaLiecbyDetail As Kontrolaliecbydetail

        ''' <summary>
        ''' This is the only property whose name differs from its type name by more than casing: the
        ''' type Udajehistory1 is exposed as UdajeHistory.
        ''' </summary>
        Public Property UdajeHistory As Udajehistory1

        Public Property B2bGenericResponseListPrehladMvVppDTO As B2bgenericresponselistprehladmvvppdto

        Public Property PrehladMvVppDTO As Prehladmvvppdto

        Public Property B2bGenericResponseListLightCrRolaDTO As B2bgenericresponselistlightcrroladto

        Public Property LightCrRolaDTO As Lightcrroladto

        Public Property B2bGenericResponseListRegisterSearchPeriodInfoObjectDTO As B2bgenericresponselistregistersearchperiodinfoobjectdto

        Public Property RegisterSearchPeriodInfoObjectDTO As Registersearchperiodinfoobjectdto

        Public Property B2bGenericResponseListPrehladRlfoDTO As B2bgenericresponselistprehladrlfodto

        Public Property PrehladRlfoDTO As Prehladrlfodto

        Public Property B2bGenericResponseListIcpvItemDTO As B2bgenericresponselisticpvitemdto

        Public Property IcpvItemDTO As Icpvitemdto

        Public Property B2bGenericResponseListPrehladEldpDTO As B2bgenericresponselistprehladeldpdto

        Public Property PrehladEldpDTO As Prehladeldpdto

        Public Property B2bGenericResponseListLightAbstractSPDocDTO As B2bgenericresponselistlightabstractspdocdto

        Public Property LightAbstractSPDocDTO As Lightabstractspdocdto

        ''' <summary>
        ''' VykazPoistnehoPrispevkovDBDTO, whose name ends this one, is declared further down rather
        ''' than directly after it.
        ''' </summary>
        Public Property B2bGenericResponseVykazPoistnehoPrispevkovDBDTO As B2bgenericresponsevykazpoistnehoprispevkovdbdto

        Public Property LightEzuDokumentStatDTO As Lightezudokumentstatdto

        Public Property PJCPobockaDTO As Pjcpobockadto

        Public Property PobockaDTO As Pobockadto

        Public Property RiadokPrilohyVppDBDTO As Riadokprilohyvppdbdto

        Public Property VykazPoistnehoPrispevkovDBDTO As Vykazpoistnehoprispevkovdbdto

        Public Property B2bGenericResponseListPolozkaSaldokontaNGPolozkaDTO As B2bgenericresponselistpolozkasaldokontangpolozkadto

        Public Property PolozkaSaldokontaNGPolozkaDTO As Polozkasaldokontangpolozkadto

        Public Property B2bGenericResponseListZamestnanecRegisterDTO As B2bgenericresponselistzamestnanecregisterdto

        Public Property ZamestnanecRegisterDTO As Zamestnanecregisterdto

        ''' <summary>
        ''' No later property carries the name this one ends with. LightFyzickaOsobaDTO and
        ''' LightPrerusenieDTO follow as separate types.
        ''' </summary>
        Public Property B2bGenericResponseListRegistracnyListFoDBDTO As B2bgenericresponselistregistracnylistfodbdto

        Public Property LightFyzickaOsobaDTO As Lightfyzickaosobadto

        Public Property LightPrerusenieDTO As Lightpreruseniedto

    End Class

End Class

End Namespace
