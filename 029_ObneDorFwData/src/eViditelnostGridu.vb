''' <summary>
''' viditelnost gridu
''' </summary>
Public Enum eViditelnostGridu
    ''' <summary>
    ''' Values start at 1, so 0, which an unset field of this type holds, names no column state.
    ''' </summary>
    <System.ComponentModel.Description("Viditeľné stĺpce")>
    <DescriptionEN("Visible columns")>
    GridVisible = 1
    <System.ComponentModel.Description("Stĺpce v zásobníku")>
    <DescriptionEN("Columns in stack")>
    GridHidden = 2
    <System.ComponentModel.Description("Stĺpce k dispozícii")>
    <DescriptionEN("Available columns")>
    Hidden = 3
End Enum
