namespace ObneDor.NmvsApiClient.SinglePackServices
{
#pragma warning disable CS1591
    using System.Xml.Serialization;

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace = "urn:types.nmvs.eu:v5.0")]
    public enum CatalogNotificationCode_Type
    {

        /// <remarks/>
        NMVS_NOTIFY_AU_01,

        /// <remarks/>
        NMVS_NOTIFY_AU_02,

        /// <remarks/>
        NMVS_NOTIFY_PMS_01,

        /// <remarks/>
        NMVS_NOTIFY_PMS_03,

        /// <remarks/>
        NMVS_NOTIFY_PMS_04,

        /// <remarks/>
        NMVS_NOTIFY_IMT_01,

        /// <remarks/>
        NMVS_FE_AU_25,

        /// <remarks/>
        NMVS_NOTIFY_PCK_01,
    }

    /// <remarks/>
    [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4084.0")]
    [System.SerializableAttribute()]
    [System.Xml.Serialization.XmlTypeAttribute(Namespace = "urn:types.nmvs.eu:v5.0")]
    public enum CatalogProductSchema_Type
    {

        /// <remarks/>
        GTIN,

        /// <remarks/>
        PPN,
    }
#pragma warning restore CS1591
}
