''' <summary>
''' Information: the program's name and version, its author and year.
''' </summary>
Public Class Form6

End Class
