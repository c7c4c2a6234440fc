Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

''' <summary>
''' Informace o souboru / obrázku přiloženém k objektu
''' </summary>
<XafDefaultClassOptions>
<ClientSavable>
<PersistentAlias("Iif(IsNull(DateModified),cast(0 as DateTimeOffset),DateModified)")>
Partial Public Class FileInfo
    Inherits XPCustomObject

End Class
