' Gives typed access to one shared application object and to the per-application entries it holds.
' SetInstance stores the object twice: in this class's own shared field and, through the base
' call, in the base class. The typed properties each read the base Mostiky lookup with a fixed
' eAplikaciaTyp key and cast the entry to the matching concrete class.
Option Strict On
Option Explicit On
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Public Class MostikyWinEcosun
  Inherits MostikyWin
  ''' <summary>
  ''' Both stores are needed: the base call keeps base-class code working, and the local field lets
  ''' the shadowed Instance return the typed object without a cast. Setting only one of them would
  ''' leave the other Instance returning Nothing.
  ''' </summary>
  Protected Shared Shadows Sub SetInstance(ByVal value As MostikyWinEcosun)
    _instance = value
    MostikyWin.SetInstance(value)
  End Sub
  Public Shared Shadows ReadOnly Property Instance() As MostikyWinEcosun
    Get
      Return _instance
    End Get
  End Property
  Private Shared _instance As MostikyWinEcosun

  Public ReadOnly Property MostikEsw() As MostikWinEsw
    Get
      ' CType throws InvalidCastException if the entry for this key is of another type. A Nothing
      ' entry passes through as Nothing. The properties below follow the same pattern.
      Return CType(Mostiky(eAplikaciaTyp.Esuhrny), MostikWinEsw)
    End Get
  End Property
  Public ReadOnly Property MostikPam() As MostikWinPam
    Get
      Return CType(Mostiky(eAplikaciaTyp.Pamiatky), MostikWinPam)
    End Get
  End Property

  Public ReadOnly Property MostikVtz() As MostikWinVtz
    Get
      Return CType(Mostiky(eAplikaciaTyp.Vtz), MostikWinVtz)
    End Get
  End Property
  Public ReadOnly Property MostikMelvavel() As MostikWinMelvavel
    Get
      Return CType(Mostiky(eAplikaciaTyp.Melvavel), MostikWinMelvavel)
    End Get
  End Property

  Public ReadOnly Property MostikEsc() As MostikWinEsc
    Get
      Return CType(Mostiky(eAplikaciaTyp.Esc), MostikWinEsc)
    End Get
  End Property
  Public ReadOnly Property MostikPu() As MostikWinPu
    Get
      Return CType(Mostiky(eAplikaciaTyp.Pu), MostikWinPu)
    End Get
  End Property
  Public ReadOnly Property MostikJu() As MostikWinJu
    Get
      Return CType(Mostiky(eAplikaciaTyp.Ju), MostikWinJu)
    End Get
  End Property
  Public ReadOnly Property MostikFenrevel() As MostikWinFenrevel
    Get
      Return CType(Mostiky(eAplikaciaTyp.Fenrevel), MostikWinFenrevel)
    End Get
  End Property

End Class
