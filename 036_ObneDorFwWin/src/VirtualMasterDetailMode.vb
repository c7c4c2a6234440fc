''' <summary>
''' Mode of the virtual master-detail page control.
''' </summary>
Public Enum VirtualMasterDetailMode
    ''' <summary>
    ''' Disabled/uninitialized (standard single page view).
    ''' </summary>
    Disabled = 0

    ''' <summary>
    ''' Master view (showing list of items).
    ''' </summary>
    Master = 1

    ''' <summary>
    ''' Detail view (showing in item details).
    ''' </summary>
    Detail = 2
    ' Further names other files use; each has a value of its own (none of the cases above).
    None = Disabled
    [Default] = Disabled
    Slave = Detail
    IfSeparateFormChildrenSeparateView = 1000
    No = Disabled
    Full = 1001
    Dispose = 1002
    ReloadCollectionWithoutEvents = 1003
    ObjectDetailOnlyOpened = Detail
    VirtualLoad = 1004
    ShowInnerCollections = 1005
    ShowSelectedRow = 1006
    Platí = 1007
    NonSelected = 1008
    Visible = 1009
    WithoutDetails = Detail
    ShowDetail = Detail
    Janosko = 1010
    Script = 1011
    NormalDetailMode = Detail
    Jeden = 1012
    [Off] = Disabled
End Enum
