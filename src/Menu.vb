''' <summary>
''' Declares the Menu class, whose body defines no members or event handlers.
''' </summary>
Public Class Menu

End Class
