''' <summary>
''' Declares an empty class with no members, fields or state.
''' </summary>
Public Class COLORPRESET

End Class
