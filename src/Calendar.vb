''' <summary>
''' Declares an empty class, which the tests look up among open forms.
''' </summary>
Public Class Calendar

End Class
