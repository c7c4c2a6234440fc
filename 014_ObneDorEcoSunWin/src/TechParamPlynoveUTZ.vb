''' <summary>
''' Adds no members, so all of its behavior comes from the inherited ObneDor.Fw.Win.bPanelData
''' class.
''' </summary>
Public Class TechParamPlynoveUTZ
    Inherits ObneDor.Fw.Win.bPanelData


End Class
