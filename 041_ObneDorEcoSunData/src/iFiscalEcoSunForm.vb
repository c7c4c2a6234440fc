''' <summary>
''' Contract exposing FiscalEcoSun and AplikaciaDataEcosun objects plus a Boolean initialization
''' call.
''' </summary>
Public Interface iFiscalEcoSunForm

    ReadOnly Property Fiscal As FiscalEcoSun

    ReadOnly Property ADE As AplikaciaDataEcosun

    Function FiscalInicializacia() As Boolean

End Interface
