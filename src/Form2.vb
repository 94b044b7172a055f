''' <summary>
''' Declares the Form2 class; this declaration adds no members or behaviour.
''' </summary>
Class Form2

End Class
