''' <summary>
''' The data of one grid row, as a pending row edit (clsOperation) holds it.
''' </summary>
Public Class modelRow

End Class
