''' <summary>
''' Form whose default instance receives the stress rows that tabula_esfuerzos adds to dtgv2.
''' </summary>
Public Class TABLES

End Class
