''' <summary>
''' Stack viewer; Form1 positions it and writes the T, Z, Y, X and LastX labels.
''' </summary>
Public Class Dialog2

End Class
