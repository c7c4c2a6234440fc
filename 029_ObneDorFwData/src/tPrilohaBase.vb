' Persistent attachment record titled Príloha/Prílohy; all fields and behavior come from
' tPrilohaNpBase.
Imports DevExpress.Xpo

<Aplikacia(Base.eAplikaciaTyp.Data)>
<NazovTabulky("Príloha", "Prílohy")>
Public Class tPrilohaBase
    Inherits tPrilohaNpBase

    ''' <summary>
    ''' konstruktor objektu <see cref="tPrilohaBase"/>
    ''' </summary>
    ''' 
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
End Class
