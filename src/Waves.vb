''' <summary>
''' Form whose default instance the stability test expects to be shown after computing.
''' </summary>
Public Class Waves

End Class
