Imports Newtonsoft.Json

''' <summary>
''' Je to trieda, ktoru sme si vymysleli na zaznamenavanie zaznamov do auditu. 
''' Je navrhnuta takym sposobom, aby bola pouzitelna aj v buducnosti v node-red
''' </summary>
''' <remarks></remarks>
Public Class AuditLogZaznam
    ''' <summary>
    ''' Defaults to tAuditLog, so TypAuditLogu is never Nothing.
    ''' </summary>
    Private _typAuditLogu As Type = GetType(tAuditLog)
    Public Sub New()
        ' Every new record gets its own key.
        AuditOid = Guid.NewGuid
    End Sub
    ''' <summary>
    ''' Jediecny cisty cislicovy kluc auditLogu ako string
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property AuditOid As Guid

    ''' <summary>
    ''' Type is not written to JSON. TypAuditLoguNazov carries it as an assembly-qualified name
    ''' instead.
    ''' </summary>
    <JsonIgnore>
    Public Property TypAuditLogu As Type
        Get
            Return _typAuditLogu
        End Get
        Set(value As Type)
            _typAuditLogu = If(value, GetType(tAuditLog))
        End Set
    End Property
    Public Property TypAuditLoguNazov As String
        Get
            Return _typAuditLogu.AssemblyQualifiedName
        End Get
        Set(value As String)
            ' An empty name, or one that cannot be loaded, falls back to tAuditLog instead of
            ' throwing.
            TypAuditLogu = If(String.IsNullOrEmpty(value), Nothing, Type.GetType(value, False))
        End Set
    End Property
    ''' <summary>
    ''' datum zmeny alebo datum pridania zaznamu
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Datum As Date
    ''' <summary>
    ''' Uzivatelske Meno existujuce v tabulke Uzivatelia
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Uzivatel As String
    ''' <summary>
    ''' Nazov Tabulky z ktorej je objekt Wiapu
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Tabulka As String
    ''' <summary>
    ''' Opis Zmeny, buduci sa vo vnutri aplikacie vyskytuju prakticky 3 typy zmeny
    ''' Add (Vytvoreny), Delete (Zmazany) alebo Update (Zmena objektu). V prvych dvoch pripadoch oce byt hodnota prazdna inak je to operacia primarone vyvolana
    ''' uzivatelom. Povinne pole
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Zmena As String
    ''' <summary>
    ''' Popis ludsky citatelny, napriklad
    ''' Vytvorenie tHodnota
    ''' Zmazanie tNastavenieVstupu
    ''' Uzivatel (admin) vyvolal zmenu cena a dna zapisal hodnotu 13.02
    ''' Uzivatel (admin) vyvolal zmenu cena a dna zapisal [Viac nez 10 hodnot]
    ''' Popis sa automaticky zacne: Uzivatel [Uzivatel] (cez [Klient]) Vyvolal Zmenu [Zmena] v tabulke [Tabulka] kde zapisal [ZmenenePolia]
    ''' 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Popis As String
    ''' <summary>
    ''' Zoznam zmenenych Lable Propertis oddelenich -^-
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ZmenenePolia As String
    ''' <summary>
    ''' Referecia na Id Object z IXpoObjectObneDor
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ObjektOid As Guid
    ''' <summary>
    ''' Rok z dd.MM.yyyy  
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Rok As String
    ''' <summary>
    ''' Tu mozeme ulozit property a hodnotu
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Doplnky As Dictionary(Of String, Object)


    Public Function DoJson() As String
        Return JsonConvert.SerializeObject(Me)
    End Function
    Public Shared Function ZJson(json As String) As AuditLogZaznam
        ' Json.NET runs the constructor first, so a missing AuditOid keeps the fresh key. A JSON
        ' text of null returns Nothing.
        Dim azc = JsonConvert.DeserializeObject(Of AuditLogZaznam)(json)
        azc?.ZabezpecAuditOid()
        Return azc
    End Function
    ''' <summary>
    ''' Ensures the key is never Guid.Empty before use.
    ''' </summary>
    Public Sub ZabezpecAuditOid()
        If AuditOid = Guid.Empty Then _
            AuditOid = Guid.NewGuid
    End Sub
    ''' <summary>
    ''' Copies the record into an audit table row, always with a non-empty Oid.
    ''' </summary>
    Public Sub NaplnAuditLog(alog As tAuditLog)
        ZabezpecAuditOid()
        alog.Oid = AuditOid
        alog.Datum = Datum
        alog.Uzivatel = Uzivatel
        alog.Tabulka = Tabulka
        alog.Zmena = Zmena
        alog.Popis = Popis
        alog.ZmenenePolia = ZmenenePolia
        alog.ObjektOid = ObjektOid
        alog.Rok = Rok
        ' Extras are applied after the fixed fields, so a key naming one of them overwrites it.
        If Doplnky IsNot Nothing Then
            For Each kvp In Doplnky
                alog.SetMemberValue(kvp.Key, kvp.Value)
            Next
        End If
    End Sub
End Class
