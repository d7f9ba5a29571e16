''' <summary>
''' What the main window does, through forMain as the program builds it.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' Images are compared through their PNG bytes, because two Image objects with the same pixels
    ''' are not equal, but two byte arrays are compared element by element.
    ''' </summary>
    Private Shared Function Png(ByVal image As Image) As Byte()
        Using stream As New IO.MemoryStream
            image.Save(stream, Imaging.ImageFormat.Png)
            Return stream.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub PickInTheEditorBecomesTheCellsValueAndPicture()
        Using main As New forMain
            ' Showing the form creates its handles, which BeginEdit needs to host the editing
            ' control.
            main.Show()
            Dim grid As DataGridView = main.grid
            grid.Rows.Add(2)
            grid.CurrentCell = grid.Rows(0).Cells(0)
            grid.BeginEdit(True)
            Dim editor As DataGridViewImageComboControl = CType(grid.EditingControl, DataGridViewImageComboControl)
            ' The editor gets the same pictures as imgList, which forMain's constructor fills with
            ' four icons.
            Assert.Equal(main.imgList.Images.Count, editor.images.Count)
            editor.SelectedIndex = 2
            Assert.True(editor.EditingControlValueChanged)
            ' Moving the current cell commits the pending edit and hides the editor.
            grid.CurrentCell = grid.Rows(1).Cells(0)
            Assert.False(editor.Visible)

            ' The cell keeps the index, and its formatted value is the picture at that index.
            Assert.Equal(2, grid.Rows(0).Cells(0).Value)
            Assert.Equal(Png(main.imgList.Images(2)), Png(CType(grid.Rows(0).Cells(0).FormattedValue, Image)))
            Assert.Null(grid.Rows(1).Cells(0).FormattedValue)
            ' The value equals the image count, one past the last index, and it formats to Nothing
            ' just like an empty cell.
            grid.Rows(1).Cells(0).Value = main.imgList.Images.Count
            Assert.Null(grid.Rows(1).Cells(0).FormattedValue)

            grid.CurrentCell = grid.Rows(0).Cells(0)
            grid.BeginEdit(True)
            ' Going back into edit loads the cell's stored index into the editor again.
            Assert.Equal(2, editor.SelectedIndex)
        End Using
    End Sub

    <Fact>
    Public Sub SortCommandOpensTheSortWindowWithItsIcon()
        Dim opened As forSort = Nothing
        Dim icon As Icon = Nothing
        ' ShowDialog blocks PerformClick, so the timer checks every 50 ms from inside the modal
        ' loop, takes the dialog's icon and closes it, which lets PerformClick return.
        Using main As New forMain, timer As New Timer With {.Interval = 50}
            main.Show()
            AddHandler timer.Tick, Sub()
                                       opened = Application.OpenForms.OfType(Of forSort)().FirstOrDefault()
                                       If opened IsNot Nothing Then
                                           timer.Stop()
                                           icon = opened.Icon
                                           opened.Close()
                                       End If
                                   End Sub
            timer.Start()
            main.mnuSort.PerformClick()
        End Using
        ' The designer stores a form's icon in its resources under "$this.Icon".
        Dim expected As Icon = CType(New ComponentModel.ComponentResourceManager(GetType(forSort)).GetObject("$this.Icon"), Icon)
        Assert.NotNull(opened)
        Assert.Equal(Png(expected.ToBitmap()), Png(icon.ToBitmap()))
    End Sub

    <Fact>
    Public Sub PlaceAndSizeGoToTheSettingsOnClosingAndComeBack()
        ' These are the shared in-memory settings, so zero width and height make forMain_Load skip
        ' SetBounds and keep the designed size.
        Dim settings As Global.amp.My.MySettings = Global.amp.My.MySettings.Default
        settings.mainWidth = 0
        settings.mainHeight = 0
        Dim main As New forMain
        Dim designed As Size = main.Size
        main.Show()
        Assert.Equal(designed, main.Size)
        main.SetBounds(120, 80, 500, 350)
        ' Close raises FormClosed, which writes the bounds into the same settings instance that
        ' the next form reads in Load.
        main.Close()
        Assert.Equal({120, 80, 500, 350}, {settings.mainLeft, settings.mainTop, settings.mainWidth, settings.mainHeight})

        Using again As New forMain
            again.Show()
            Assert.Equal(New Rectangle(120, 80, 500, 350), again.Bounds)
        End Using
    End Sub
End Class
