Public Class ImageComboBox
    Inherits System.Windows.Forms.ComboBox

    Private _images As System.Collections.ArrayList

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        DrawMode = Windows.Forms.DrawMode.OwnerDrawFixed
    End Sub

    Public Property images() As System.Collections.ArrayList
        Get
            Return _images
        End Get
        Set(ByVal Value As System.Collections.ArrayList)
            _images = Value
        End Set
    End Property

    Protected Overrides Sub OnDrawItem(ByVal e As System.Windows.Forms.DrawItemEventArgs)
        e.DrawBackground()
        e.DrawFocusRectangle()

        ' Index is -1 when there is no item to draw, so no text or picture is drawn.
        If e.Index < 0 Then
            MyBase.OnDrawItem(e)
            Exit Sub
        End If

        Dim r As Rectangle = e.Bounds

        Dim s As String = Items(e.Index)
        Dim textLeft As Integer = r.Left

        Try
            ' Picture n belongs to item n. A null or too-short list throws here, and the item is
            ' drawn without a picture. The text follows the picture.
            If _images.Count Then
                e.Graphics.DrawImage(_images(e.Index), r.Left, r.Top)
                textLeft += _images(e.Index).Width
            End If
        Catch ex As Exception
        End Try
        TextRenderer.DrawText(e.Graphics, s, e.Font, New Point(textLeft, r.Top), e.ForeColor)
        MyBase.OnDrawItem(e)
    End Sub

End Class
