''' <summary>
''' Declares the Sum_Display class; no members are declared in it here.
''' </summary>
Public Class Sum_Display
End Class
