''' <summary>
''' Records a row number, a modelRow and whether that row is new. The constructor sets all three
''' once, and the read-only properties only return them, so this class never reassigns them
''' afterwards.
''' </summary>
Public Class clsOperation
    Private _new As Boolean = False
    Private _row As Integer = 0
    Private _data As modelRow

    Sub New(ByVal row As Integer, ByVal data As modelRow, ByVal isNew As Boolean)
        _row = row
        _data = data
        _new = isNew
    End Sub

    ReadOnly Property row() As Integer
        Get
            Return _row
        End Get
    End Property

    ReadOnly Property data() As modelRow
        Get
            Return _data
        End Get
    End Property

    ReadOnly Property isNew() As Boolean
        Get
            Return _new
        End Get
    End Property
End Class
