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
    <Global.System.ComponentModel.Browsable(False)> IfSeparateFormChildrenSeparateView = 1000
    No = Disabled
    <Global.System.ComponentModel.Browsable(False)> Full = 1001
    <Global.System.ComponentModel.Browsable(False)> Dispose = 1002
    <Global.System.ComponentModel.Browsable(False)> ReloadCollectionWithoutEvents = 1003
    ObjectDetailOnlyOpened = Detail
    <Global.System.ComponentModel.Browsable(False)> VirtualLoad = 1004
    <Global.System.ComponentModel.Browsable(False)> ShowInnerCollections = 1005
    <Global.System.ComponentModel.Browsable(False)> ShowSelectedRow = 1006
    <Global.System.ComponentModel.Browsable(False)> Platí = 1007
    <Global.System.ComponentModel.Browsable(False)> NonSelected = 1008
    <Global.System.ComponentModel.Browsable(False)> Visible = 1009
    WithoutDetails = Detail
    ShowDetail = Detail
    <Global.System.ComponentModel.Browsable(False)> Janosko = 1010
    <Global.System.ComponentModel.Browsable(False)> Script = 1011
    NormalDetailMode = Detail
    <Global.System.ComponentModel.Browsable(False)> Jeden = 1012
    [Off] = Disabled
    ' s16g002t: the opposite of [Off] (002 EditJednostrannyZapocet designer): the master view is on
    [True] = Master
End Enum
