''' <summary>
''' Grid panel that declares no members of its own here and relies entirely on the inherited
''' uPanelGrid behaviour.
''' </summary>
Public Class uPanelGridLikvidacnyList
    Inherits Fw.Win.uPanelGrid

End Class
