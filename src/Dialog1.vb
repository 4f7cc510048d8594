''' <summary>
''' Borderless topmost window opened modally from the calculator's title label.
''' </summary>
Public Class Dialog1

End Class
