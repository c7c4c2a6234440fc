' Declares a subclass of ContainerGridov that adds no members, so all its behaviour is inherited.
Imports ObneDor.Fw.Win


Public Class ContainerSubjektovSpisu
    Inherits ObneDor.Fw.Win.ContainerGridov


End Class
