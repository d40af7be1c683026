''' <summary>
''' Declares a class that cannot be inherited; this declaration adds no members.
''' </summary>
Public NotInheritable Class SplashScreen1

End Class
