''' <summary>
''' The rules of the picture combo box and of the editor that the grid hosts.
''' </summary>
Public Class ControlTests

    ''' <summary>
    ''' DrawingCombo only exposes the protected OnDrawItem, so the test can draw items onto its own
    ''' bitmap without showing a window.
    ''' </summary>
    Private Class DrawingCombo
        Inherits ImageComboBox

        Public Sub Draw(ByVal e As DrawItemEventArgs)
            OnDrawItem(e)
        End Sub
    End Class

    <Fact>
    Public Sub ComboDrawsThePictureAndTextOfItsItemAndOnlyTextWithoutPictures()
        ' The 32x16 canvas fits a 16-pixel picture slot on the left and 16 pixels for text on the
        ' right, and the solid red and blue pictures make the drawn colour show which index was
        ' used.
        Using combo As New DrawingCombo, canvas As New Bitmap(32, 16), red As New Bitmap(16, 16), blue As New Bitmap(16, 16)
            Using g As Graphics = Graphics.FromImage(red)
                g.Clear(Color.Red)
            End Using
            Using g As Graphics = Graphics.FromImage(blue)
                g.Clear(Color.Blue)
            End Using
            combo.Items.AddRange(New Object() {"0", "1"})
            combo.images = New ArrayList From {red, blue}
            Using g As Graphics = Graphics.FromImage(canvas)
                ' inked(left) scans row 8 from column left through left+15 and is true when any
                ' pixel there differs from the combo's back colour.
                Dim inked = Function(left As Integer) Enumerable.Range(left, 16).Any(Function(x) canvas.GetPixel(x, 8).ToArgb() <> combo.BackColor.ToArgb())
                combo.Draw(New DrawItemEventArgs(g, combo.Font, New Rectangle(0, 0, 32, 16), 1, DrawItemState.None, combo.ForeColor, combo.BackColor))
                ' Drawing item 1 must put blue at (8,8), so the picture follows the item index,
                ' and the text must follow to the right.
                Assert.Equal(Color.Blue.ToArgb(), canvas.GetPixel(8, 8).ToArgb())
                Assert.True(inked(16))

                ' The canvas is not cleared, so with no pictures, an empty right half means the
                ' draw repainted the whole bounds, and the text now starts at the left edge.
                combo.images = Nothing
                combo.Draw(New DrawItemEventArgs(g, combo.Font, New Rectangle(0, 0, 32, 16), 0, DrawItemState.None, combo.ForeColor, combo.BackColor))
                Assert.False(inked(16))
                Assert.True(inked(0))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub EditorKeepsMovingKeysAndTakesOnlyAnIndex()
        Using editor As New DataGridViewImageComboControl
            ' The second argument tells the editor whether the grid wants the key; the editor
            ' keeps Shift+Down and Page Down even when the grid does not want them, and leaves Tab
            ' to the grid.
            Assert.True(editor.EditingControlWantsInputKey(Keys.Down Or Keys.Shift, False))
            Assert.True(editor.EditingControlWantsInputKey(Keys.Next, False))
            Assert.False(editor.EditingControlWantsInputKey(Keys.Tab, True))

            editor.Items.AddRange(New Object() {"0", "1"})
            editor.EditingControlFormattedValue = 1
            ' Only an integer changes the selection: Nothing and the string "0" are ignored, so
            ' the value stays at index 1.
            editor.EditingControlFormattedValue = Nothing
            editor.EditingControlFormattedValue = "0"
            Assert.Equal(1, editor.GetEditingControlFormattedValue(DataGridViewDataErrorContexts.Formatting))
        End Using
    End Sub
End Class
