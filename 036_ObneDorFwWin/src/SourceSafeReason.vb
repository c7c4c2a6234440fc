''' <summary>
''' Why a settings file could not be written, as Info.OznamSourcesafe reports it: 1 the file is
''' locked read-only (an information box), 2 writing it failed (a warning).
''' </summary>
Public Enum SourceSafeReason
    NastaveniaDefault = 1
    ZapisNastaveniaDefault = 2
End Enum
