''' <summary>
''' Declares a class that cannot be inherited; this declaration adds no members.
''' </summary>
Public NotInheritable Class Splash_las

End Class
