''' <summary>
''' The main window: a grid with a picture combo column, the sort command, and its place and size
''' kept in My.Settings.
''' </summary>
Public Class forMain

    Public Sub New()
        InitializeComponent()
        ' Placeholder pictures for the picture combo column.
        imgList.Images.Add(SystemIcons.Information)
        imgList.Images.Add(SystemIcons.Warning)
        imgList.Images.Add(SystemIcons.Error)
        imgList.Images.Add(SystemIcons.Question)
        grid.Columns.Add(New DataGridViewImageComboColumn(imgList))
    End Sub

    ''' <summary>
    ''' Takes the saved place and size, when a size has been saved.
    ''' </summary>
    Private Sub forMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If My.Settings.mainWidth > 0 AndAlso My.Settings.mainHeight > 0 Then
            Me.SetBounds(My.Settings.mainLeft, My.Settings.mainTop, My.Settings.mainWidth, My.Settings.mainHeight)
        End If
    End Sub

    Private Sub forMain_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        My.Settings.mainLeft = Me.Left
        My.Settings.mainTop = Me.Top
        My.Settings.mainWidth = Me.Width
        My.Settings.mainHeight = Me.Height
    End Sub

    Private Sub mnuSort_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSort.Click
        Using sort As New forSort
            sort.ShowDialog(Me)
        End Using
    End Sub
End Class
