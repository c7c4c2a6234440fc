' Declares four Integer-backed enumerations whose members each carry a System.ComponentModel
' Description attribute holding a display label. The labels contain characters a Visual Basic
' identifier cannot, such as ')', '/', '-' and spaces, so member names replace them with
' underscores, e.g. A4_Band_Resaws for 'A4) Band Resaws'. Every value is explicit, and every enum
' starts with None = 0 and an empty description. An uninitialised variable, which is zero by
' default, therefore reads as None. Nothing in these enums ties one enum's members to another's.
Imports ValreRex.SF
Namespace Global.ValreRex

    ''' <summary>
    ''' Product categories numbered 1 to 45 in declaration order. Labels are grouped by a
    ''' letter-and-digit prefix whose letter matches a unit in eProductUnit, e.g. A1, A4, A6, A7 and
    ''' AZ beside A_Moulding. Because the numbers are explicit, moving a line changes nothing, but
    ''' changing a number changes the meaning of any value already stored as an integer.
    ''' </summary>
    Public Enum eProductCategory As Integer
        <System.ComponentModel.Description("")>
        None = 0
        <System.ComponentModel.Description("A1) Powerline Moulding")>
        A1_Powerline_Moulding = 1
        <System.ComponentModel.Description("A4) Band Resaws")>
        A4_Band_Resaws = 2
        <System.ComponentModel.Description("A6) Uniline Moulding")>
        A6_Uniline_Moulding = 3
        <System.ComponentModel.Description("A7) Automation Moulding")>
        A7_Automation_Moulding = 4
        ''' <summary>
        ''' Each letter group ends in a Z entry with the same 'Run-out Models' text, so only the
        ''' prefix tells AZ, BZ, CZ, DZ and EZ apart by description.
        ''' </summary>
        <System.ComponentModel.Description("AZ) Run-out Models")>
        AZ_Run_out_Models = 5
        <System.ComponentModel.Description("B1) CNC Processing")>
        B1_CNC_Processing = 6
        <System.ComponentModel.Description("B2) Conventional Processing")>
        B2_Conventional_Processing = 7
        <System.ComponentModel.Description("B3) Automation Windows")>
        B3_Automation_Windows = 8
        <System.ComponentModel.Description("B4) Environment Windows")>
        B4_Environment_Windows = 9
        <System.ComponentModel.Description("BZ) Run-out Models")>
        BZ_Run_out_Models = 10
        <System.ComponentModel.Description("C1) Ripping")>
        C1_Ripping = 11
        <System.ComponentModel.Description("C2) Cross-Cutting")>
        C2_Cross_Cutting = 12
        <System.ComponentModel.Description("C3) Scanning")>
        C3_Scanning = 13
        <System.ComponentModel.Description("C4) Presses")>
        C4_Presses = 14
        <System.ComponentModel.Description("C5) Uniline Cutting")>
        C5_Uniline_Cutting = 15
        <System.ComponentModel.Description("C6) Automation Cutting/Gluing")>
        C6_Automation_Cutting_Gluing = 16
        <System.ComponentModel.Description("CZ) Run-out Models")>
        CZ_Run_out_Models = 17
        <System.ComponentModel.Description("D1) Fingerjointing")>
        D1_Fingerjointing = 18
        <System.ComponentModel.Description("D2) Double-End Tenoner")>
        D2_Double_End_Tenoner = 19
        <System.ComponentModel.Description("D3) Uniline Fingerjointing ST")>
        D3_Uniline_Fingerjointing_ST = 20
        <System.ComponentModel.Description("D4) Uniline Double-End Tenoner")>
        D4_Uniline_Double_End_Tenoner = 21
        <System.ComponentModel.Description("D5) Automation Joint Technology")>
        D5_Automation_Joint_Technology = 22
        <System.ComponentModel.Description("DZ) Run-out Models")>
        DZ_Run_out_Models = 23
        <System.ComponentModel.Description("E1) BAZ")>
        E1_BAZ = 24
        <System.ComponentModel.Description("E2) KAM")>
        E2_KAM = 25
        <System.ComponentModel.Description("E3) DBS")>
        E3_DBS = 26
        <System.ComponentModel.Description("E4) PK")>
        E4_PK = 27
        <System.ComponentModel.Description("E5) Automation Panel Proc.")>
        E5_Automation_Panel_Proc = 28
        <System.ComponentModel.Description("EZ) Run-out Models")>
        EZ_Run_out_Models = 29
        <System.ComponentModel.Description("F1) Pre-owned Mach. Moulding")>
        F1_Pre_owned_Mach_Moulding = 30
        <System.ComponentModel.Description("F2) Pre-owned Mach. Panel Proc")>
        F2_Pre_owned_Mach_Panel_Proc = 31
        <System.ComponentModel.Description("F3) Pre-owned Mach. Cutting")>
        F3_Pre_owned_Mach_Cutting = 32
        <System.ComponentModel.Description("F4) Pre-owned Mach. Jointing T")>
        F4_Pre_owned_Mach_Jointing_T = 33
        <System.ComponentModel.Description("F5) Pre-owned Mach. Windows")>
        F5_Pre_owned_Mach_Windows = 34
        <System.ComponentModel.Description("G1) Installations")>
        G1_Installations = 35
        <System.ComponentModel.Description("G2) Technical Support")>
        G2_Technical_Support = 36
        <System.ComponentModel.Description("G3) Spare Parts")>
        G3_Spare_Parts = 37
        <System.ComponentModel.Description("G4) Other Services")>
        G4_Other_Services = 38
        <System.ComponentModel.Description("H1) Tooling")>
        H1_Tooling = 39
        <System.ComponentModel.Description("H2) Environment Tooling")>
        H2_Environment_Tooling = 40
        <System.ComponentModel.Description("I1) Other Products Belbetix Gr.")>
        I1_Other_Products_Belbetix_Gr = 41
        <System.ComponentModel.Description("I2) Trade")>
        I2_Trade = 42
        <System.ComponentModel.Description("J1) Others")>
        J1_Others = 43
        <System.ComponentModel.Description("M1) Manufacturing")>
        M1_Manufacturing = 44
        ''' <summary>
        ''' System_solution has no letter prefix in its label, and like the H, J and M groups it has
        ''' no unit with a matching letter in eProductUnit.
        ''' </summary>
        <System.ComponentModel.Description("System solution")>
        System_solution = 45
    End Enum

    Public Enum eProductUnit As Integer
        <System.ComponentModel.Description("")>
        None = 0
        <System.ComponentModel.Description("A) Moulding")>
        A_Moulding = 1
        <System.ComponentModel.Description("B) Windows")>
        B_Windows = 2
        <System.ComponentModel.Description("C) Cutting")>
        C_Cutting = 3
        <System.ComponentModel.Description("D) Jointing Technology")>
        D_Jointing_Technology = 4
        <System.ComponentModel.Description("E) Panel Processing")>
        E_Panel_Processing = 5
        <System.ComponentModel.Description("F) Pre-owned Machines")>
        F_Pre_owned_Machines = 6
        <System.ComponentModel.Description("G) Services")>
        G_Services = 7
        <System.ComponentModel.Description("I) Other Products")>
        I_Other_Products = 8
        <System.ComponentModel.Description("Concept")>
        Concept = 9
    End Enum

    ''' <summary>
    ''' Sources numbered 1 to 11. The labels keep mixed casing such as 'Direct request On the
    ''' factory' and 'staff / distributor / supplier Referral', and the member names copy that
    ''' casing letter for letter, only replacing spaces and slashes.
    ''' </summary>
    Public Enum eSource As Integer
        <System.ComponentModel.Description("")>
        None = 0
        <System.ComponentModel.Description("Advertising / PR")>
        Advertising_PR = 1
        <System.ComponentModel.Description("Campaign")>
        Campaign = 2
        <System.ComponentModel.Description("Direct request from the Distributor")>
        Direct_request_from_the_Distributor = 3
        <System.ComponentModel.Description("Direct request On the factory")>
        Direct_request_On_the_factory = 4
        ''' <summary>
        ''' Event is a reserved keyword in Visual Basic, so this member takes a suffix while its
        ''' description keeps the plain label 'Event'.
        ''' </summary>
        <System.ComponentModel.Description("Event")>
        Event_src = 5
        <System.ComponentModel.Description("External Referral")>
        External_Referral = 6
        <System.ComponentModel.Description("Internet")>
        Internet = 7
        <System.ComponentModel.Description("Other")>
        Other = 8
        <System.ComponentModel.Description("staff / distributor / supplier Referral")>
        staff_distributor_supplier_Referral = 9
        <System.ComponentModel.Description("Trade Show")>
        Trade_Show = 10
        <System.ComponentModel.Description("Visit To the customer")>
        Visit_To_the_customer = 11
    End Enum

    ''' <summary>
    ''' Stages numbered 1 to 8 with explicit values. won (5) and Closed_Won (6) are separate members
    ''' with separate labels, so a check against one does not match the other.
    ''' </summary>
    Public Enum eStageName As Integer
        <System.ComponentModel.Description("")>
        None = 0
        <System.ComponentModel.Description("Potential")>
        Potential = 1
        <System.ComponentModel.Description("assistance")>
        assistance = 2
        <System.ComponentModel.Description("offer")>
        offer = 3
        <System.ComponentModel.Description("contracting")>
        contracting = 4
        <System.ComponentModel.Description("won")>
        won = 5
        <System.ComponentModel.Description("Closed Won")>
        Closed_Won = 6
        <System.ComponentModel.Description("Closed Lost")>
        Closed_Lost = 7
        <System.ComponentModel.Description("On hold")>
        On_hold = 8
    End Enum

End Namespace
