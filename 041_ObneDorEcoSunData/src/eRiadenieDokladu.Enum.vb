Imports ObneDor.Fw.Base
Imports System.Runtime.CompilerServices
