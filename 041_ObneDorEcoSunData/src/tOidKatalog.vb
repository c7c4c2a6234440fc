' Stores a mapping from an original object Guid to the string keys TypID, IdVfp and Id, as a
' supplementary table registered for both the EcoSun and AgendaFenrevel application types. Every
' column is indexed, so a row can be found quickly from either side of the mapping.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

<ObneDor.Fw.Data.Aplikacia(ObneDor.Fw.Base.eAplikaciaTyp.EcoSun)>
<ObneDor.Fw.Data.Aplikacia(ObneDor.Fw.Base.eAplikaciaTyp.AgendaFenrevel)>
<ObneDor.Fw.Data.TypTabulky(ObneDor.Fw.Data.TypTabulkyAttribute.Ciselnik.Doplnkovy)>
<ObneDor.Fw.Data.NazovTabulky("OidKatalog", "OidKatalog")> _
Public Class tOidKatalog : Inherits XPObjectObneDor
    ''' <summary>
    ''' Unlike the EcoSun entities, this object is created in a UnitOfWorkSun session.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkSun)
        MyBase.New(session)
    End Sub
    <Indexed()>
    <System.ComponentModel.DXDisplayName(GetType(tOidKatalog), "EcoSunDataRes", "OidOriginal", "OidOriginal")>
    <ObneDor.Fw.Data.GroupField("Doplnkové polia")>
    Public Property OidOriginal() As Guid
        Get
            Return _OidOriginal
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("OidOriginal", _OidOriginal, value)
        End Set
    End Property
    Private _OidOriginal As Guid

    ''' <summary>
    ''' XPO creates this column 10 characters wide, so type codes must stay within that length.
    ''' </summary>
    <Indexed()>
    <DevExpress.Xpo.Size(10)>
    <System.ComponentModel.DXDisplayName(GetType(tKatalog), "EcoSunDataRes", "TypID", "TypID")> Public Property TypID() As String
        Get
            Return _TypID
        End Get
        Set(ByVal value As String)
            SetPropertyValue("TypID", _TypID, value)
        End Set
    End Property
    Private _TypID As String

    <Indexed()>
    <DevExpress.Xpo.Size(20)>
    <System.ComponentModel.DXDisplayName(GetType(tOidKatalog), "EcoSunDataRes", "IdVfp", "IdVfp")>
    <ObneDor.Fw.Data.GroupField("Doplnkové polia")> Public Property IdVfp() As String
        Get
            Return _IdVfp
        End Get
        Set(ByVal value As String)
            SetPropertyValue("IdVfp", _IdVfp, value)
        End Set
    End Property
    Private _IdVfp As String

    ''' <summary>
    ''' Id allows up to 200 characters, much wider than TypID and IdVfp, and has no display name or
    ''' group attribute.
    ''' </summary>
    <DevExpress.Xpo.Size(200)>
    <Indexed()>
    Public Property Id() As String
        Get
            Return _id
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Id", _id, value)
        End Set
    End Property
    Private _id As String
    
    ''' <summary>
    ''' Returns an empty string, so log entries for this object carry no identifying text.
    ''' </summary>
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return String.Empty
        End Get
    End Property
End Class
