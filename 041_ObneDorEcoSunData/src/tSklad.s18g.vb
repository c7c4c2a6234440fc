' s18g: written from its callers (002 EditSklad binds its editors and lookups by these names): the names of the class's
' persistent properties, as the binding and criteria strings take them.
Partial Public Class tSklad

    ''' <summary>
    ''' Each constant is the NameOf of a tSklad property, so its value is exactly that property's
    ''' name: Vyrobny gives "Vyrobny". Renaming a property changes its constant with it, and
    ''' removing the property stops the build. The values are single member names, never dotted
    ''' paths into referenced objects, so a binding on a member of a referenced class needs its own
    ''' path.
    ''' </summary>
    Public NotInheritable Class FieldNames
        Public Const Neviazany As String = NameOf(tSklad.Neviazany)
        Public Const RiadenyObjednavkami As String = NameOf(tSklad.RiadenyObjednavkami)
        Public Const NezavislaSadzbaDPH As String = NameOf(tSklad.NezavislaSadzbaDPH)
        Public Const Vyrobny As String = NameOf(tSklad.Vyrobny)
        Public Const NezavislePriemerneCeny As String = NameOf(tSklad.NezavislePriemerneCeny)
        Public Const ViacnasobneSkladovePozicie As String = NameOf(tSklad.ViacnasobneSkladovePozicie)
        Public Const Zapozickovy As String = NameOf(tSklad.Zapozickovy)
        Public Const OOPP As String = NameOf(tSklad.OOPP)
        Public Const PovolitVydatNadDispStav As String = NameOf(tSklad.PovolitVydatNadDispStav)
        Public Const PovolitZaporNaSklade As String = NameOf(tSklad.PovolitZaporNaSklade)
        Public Const SkladHotovychVyrobkov As String = NameOf(tSklad.SkladHotovychVyrobkov)
        Public Const SkladHotovychVolnychVyrobkov As String = NameOf(tSklad.SkladHotovychVolnychVyrobkov)
        Public Const SkladMaterialuASurovin As String = NameOf(tSklad.SkladMaterialuASurovin)
        Public Const SkladPolotovarov As String = NameOf(tSklad.SkladPolotovarov)
        Public Const SkladPripravkov As String = NameOf(tSklad.SkladPripravkov)
        Public Const SkladCentraly As String = NameOf(tSklad.SkladCentraly)
        Public Const MajetkovySklad As String = NameOf(tSklad.MajetkovySklad)
        Public Const ZoznamTSpreStavyNaEshop As String = NameOf(tSklad.ZoznamTSpreStavyNaEshop)
        Public Const IndividZlavaPolMaxHodnota As String = NameOf(tSklad.IndividZlavaPolMaxHodnota)
        Public Const PredajneCenyOd As String = NameOf(tSklad.PredajneCenyOd)
        Public Const PredajneCenyDo As String = NameOf(tSklad.PredajneCenyDo)
        ''' <summary>
        ''' CalririoAPIKey holds only the property's name for binding and criteria; the key value
        ''' itself stays in the tSklad property it names.
        ''' </summary>
        Public Const CalririoAPIKey As String = NameOf(tSklad.CalririoAPIKey)
        Public Const CalririoUseDemoUrl As String = NameOf(tSklad.CalririoUseDemoUrl)
    End Class

End Class
