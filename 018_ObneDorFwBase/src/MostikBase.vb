''' <summary>
''' Base of a bridge (mostík): the link through which a module reaches the code of another module that
''' it cannot reference directly. The data layer (MostikData) and the windows layer derive from it.
''' </summary>
Public MustInherit Class MostikBase
End Class

''' <summary>
''' Base of the set of bridges, one per application module.
''' </summary>
Public MustInherit Class MostikyBase
End Class
