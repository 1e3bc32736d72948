''' <summary>
''' A rain gauge of the basin, an element of SmapBase.ListaPostos.
''' </summary>
Public Class Posto
End Class
