' Sets how many approvals a step needs: -1 means more than half, 0 means everyone, and 1–5 mean
' that exact count.
Imports ObneDor.Fw.Data

Public Enum eWfsTrebaNaSchvalenie
    <ComponentModel.Description("> 1/2")> Nadpolovičná_väčšina = -1
    <ComponentModel.Description("Všetci")>
    <DescriptionEN("All")> Všetci = 0
    <ComponentModel.Description("1")>
    <DescriptionEN("1")> Jeden = 1
    <ComponentModel.Description("2")>
    <DescriptionEN("2")> Dvaja = 2
    <ComponentModel.Description("3")>
    <DescriptionEN("3")> Traja = 3
    <ComponentModel.Description("4")>
    <DescriptionEN("4")> Štyria = 4
    <ComponentModel.Description("5")>
    <DescriptionEN("5")> Piati = 5
    ''' <summary>
    ''' Value 6 is separate from Jeden (1), even though both labels mention one person.
    ''' </summary>
    <ComponentModel.Description("Jeden schváli/zamietne")> <DescriptionEN("One approves/rejects")> Jeden_schvali_zamietne = 6
End Enum
