''' <summary>The framework's base window is public: the edit forms of every part stand on it.</summary>
Partial Public Class bXtraForm
End Class
