' Keeps one named value per XML file, using the load and save inherited from Nastavenia. Each
' overload points Subor at premenne\{Kluc}.xml under a base folder, then calls Nacitaj or Uloz, so
' Subor must be set before either call. The base folder comes from the form's LayNew.Cesta or is
' passed in directly. Hodnota holds the value as text and Typ holds its runtime type name.
Imports System.IO
Imports ObneDor.Fw.Base

''' <summary>
''' Premenne hodnoty
''' </summary>
Public Class PremenneHodnoty : Inherits Nastavenia

  ''' <summary>
  ''' Hodnota
  ''' </summary>
  Private _hodnota As String
  Public Property Hodnota() As String
    Get
      Return _hodnota
    End Get
    Set(value As String)
      _hodnota = value
    End Set
  End Property

  ''' <summary>
  ''' Typ premennej
  ''' </summary>
  Private _typ As String
  Public Property Typ() As String
    Get
      Return _typ
    End Get
    Set(value As String)
      _typ = value
    End Set
  End Property

  ''' <summary>
  ''' Nacita hodnotu zo suboru
  ''' </summary>
  Public Overloads Sub HodnotaNacitaj(ByVal Formular As bXtraForm, ByVal Kluc As String, ByRef Navrat As String)
    ' For Kluc "pocet" and base folder "data" this gives "data\premenne\pocet.xml".
    Subor = Path.Combine(Formular.LayNew.Cesta, String.Format("premenne\{0}.xml", Kluc))
    Nacitaj()
    Navrat = Hodnota
  End Sub

  Public Overloads Sub HodnotaNacitaj(ByVal Formular As bXtraForm, ByVal Kluc As String, ByRef Navrat As Integer)
    Subor = Path.Combine(Formular.LayNew.Cesta, String.Format("premenne\{0}.xml", Kluc))
    Nacitaj()
    ' Text that CInt cannot convert, such as "abc", yields 0 instead of an exception, while "12"
    ' gives 12.
    Try
      Navrat = CInt(Hodnota)
    Catch
      Navrat = 0
    End Try
  End Sub

  Public Overloads Sub HodnotaNacitaj(ByVal Cesta As String, ByVal Kluc As String, ByRef Navrat As String)
    Subor = Path.Combine(Cesta, String.Format("premenne\{0}.xml", Kluc))
    Nacitaj()
    Navrat = Hodnota
  End Sub

  Public Overloads Sub HodnotaNacitaj(ByVal Cesta As String, ByVal Kluc As String, ByRef Navrat As Integer)
    Subor = Path.Combine(Cesta, String.Format("premenne\{0}.xml", Kluc))
    Nacitaj()
    Try
      Navrat = CInt(Hodnota)
    Catch
      Navrat = 0
    End Try
  End Sub

  ''' <summary>
  ''' Ulozi hodnotu do suboru
  ''' </summary>
  Public Overloads Sub HodnotaUloz(ByVal Formular As bXtraForm, ByVal Kluc As String, ByVal Hodnota As Object)
    Subor = Path.Combine(Formular.LayNew.Cesta, String.Format("premenne\{0}.xml", Kluc))
    ' A value of 5 is saved as "5" with Typ "System.Int32", and a Nothing value throws here after
    ' Subor is already set.
    Me.Hodnota = Hodnota.ToString()
    Typ = Hodnota.GetType().ToString()
    Uloz()
  End Sub

  ''' <summary>
  ''' Ulozi hodnotu do suboru
  ''' </summary>
  Public Overloads Sub HodnotaUloz(ByVal Cesta As String, ByVal Kluc As String, ByVal Hodnota As Object)
    Subor = Path.Combine(Cesta, String.Format("premenne\{0}.xml", Kluc))
    Me.Hodnota = Hodnota.ToString()
    Typ = Hodnota.GetType().ToString()
    Uloz()
  End Sub
End Class
