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
End Enum
