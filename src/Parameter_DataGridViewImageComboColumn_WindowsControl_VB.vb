''' <summary>
''' Column whose template cell is a DataGridViewImageComboCell. The grid clones the template for
''' each new row.
''' </summary>
Public Class DataGridViewImageComboColumn
    Inherits DataGridViewColumn
    Public Sub New()
        MyBase.New(New DataGridViewImageComboCell())
    End Sub
    ''' <summary>
    ''' Hands the image list to the template cell instead of creating the cell without one.
    ''' </summary>
    Public Sub New(ByVal imageList As ImageList)
        MyBase.New(New DataGridViewImageComboCell(imageList))
    End Sub
End Class

''' <summary>
''' Cell edited through a DataGridViewImageComboControl. Its value is the selected index, an
''' Integer, and it shows the picture of that index in its image list.
''' </summary>
Public Class DataGridViewImageComboCell
    Inherits DataGridViewImageCell

    Private _imageList As ImageList

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal imageList As ImageList)
        MyBase.New()
        _imageList = imageList
    End Sub

    ''' <summary>
    ''' Hands the image list on to the copy that the grid makes for a new row.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Dim cell As DataGridViewImageComboCell = CType(MyBase.Clone(), DataGridViewImageComboCell)
        cell._imageList = _imageList
        Return cell
    End Function

    Public Overrides ReadOnly Property EditType() As Type
        Get
            Return GetType(DataGridViewImageComboControl)
        End Get
    End Property

    ''' <summary>
    ''' Fills the control with one item and one picture per image, and selects the cell's index.
    ''' </summary>
    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal _
    initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        Dim control As DataGridViewImageComboControl = CType(DataGridView.EditingControl, DataGridViewImageComboControl)
        control.DropDownStyle = ComboBoxStyle.DropDownList
        control.Items.Clear()
        control.images = New ArrayList
        For i As Integer = 0 To _imageList.Images.Count - 1
            control.Items.Add(i.ToString())
            control.images.Add(_imageList.Images(i))
        Next
        control.EditingControlFormattedValue = If(TypeOf Value Is Integer, Value, -1)
    End Sub

    ''' <summary>
    ''' Hides the control when editing ends; the grid shows it again for the next edit.
    ''' </summary>
    Public Overrides Sub DetachEditingControl()
        MyBase.DetachEditingControl()
        DataGridView.EditingControl.Visible = False
    End Sub

    ''' <summary>
    ''' The picture of the cell's index; none for an empty value or one outside the list.
    ''' </summary>
    Protected Overrides Function GetFormattedValue(ByVal value As Object, ByVal rowIndex As Integer, _
    ByRef cellStyle As DataGridViewCellStyle, ByVal valueTypeConverter As System.ComponentModel.TypeConverter, _
    ByVal formattedValueTypeConverter As System.ComponentModel.TypeConverter, _
    ByVal context As DataGridViewDataErrorContexts) As Object
        If TypeOf value Is Integer AndAlso value >= 0 AndAlso value < _imageList.Images.Count Then
            Return _imageList.Images(value)
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Paints no picture, not even the error picture, when the cell has none.
    ''' </summary>
    Protected Overrides Sub Paint(ByVal graphics As Graphics, ByVal clipBounds As Rectangle, _
    ByVal cellBounds As Rectangle, ByVal rowIndex As Integer, ByVal elementState As DataGridViewElementStates, _
    ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, _
    ByVal cellStyle As DataGridViewCellStyle, ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, _
    ByVal paintParts As DataGridViewPaintParts)
        If formattedValue Is Nothing Then
            paintParts = paintParts And Not DataGridViewPaintParts.ContentForeground
        End If
        MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, elementState, value, formattedValue, _
        errorText, cellStyle, advancedBorderStyle, paintParts)
    End Sub

    ''' <summary>
    ''' The control hands back the selected index, which is the value itself.
    ''' </summary>
    Public Overrides Function ParseFormattedValue(ByVal formattedValue As Object, ByVal _
    cellStyle As DataGridViewCellStyle, ByVal formattedValueTypeConverter As _
    System.ComponentModel.TypeConverter, ByVal valueTypeConverter As _
    System.ComponentModel.TypeConverter) As Object
        Return formattedValue
    End Function
End Class

''' <summary>
''' Combo box that the grid hosts while a cell is being edited. The value passed between it and
''' the cell is the selected index, not the item text.
''' </summary>
Public Class DataGridViewImageComboControl
Inherits ImageComboBox
Implements IDataGridViewEditingControl

    Private dataGridViewControl As DataGridView
    Private valueIsChanged As Boolean = False
    Private rowIndexNum As Integer
    Public Property EditingControlFormattedValue() As Object _
    Implements IDataGridViewEditingControl.EditingControlFormattedValue

        Get
            Return Me.SelectedIndex
        End Get
        Set(ByVal Value As Object)
            ' Values of any other type, including Nothing, are ignored and leave the current
            ' selection unchanged.
            If TypeOf Value Is Integer Then
                Me.SelectedIndex = CInt(Value)
            End If
        End Set
    End Property
    Public Function GetEditingControlFormattedValue(ByVal context _
    As DataGridViewDataErrorContexts) As Object _
    Implements IDataGridViewEditingControl.GetEditingControlFormattedValue
        Return Me.SelectedIndex
    End Function

    Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle As _
    DataGridViewCellStyle) _
    Implements IDataGridViewEditingControl.ApplyCellStyleToEditingControl
        ' Only the font follows the cell style. Colours keep the control's own settings.
        Me.Font = dataGridViewCellStyle.Font
    End Sub

    Public Property EditingControlRowIndex() As Integer _
    Implements IDataGridViewEditingControl.EditingControlRowIndex
        Get
            Return rowIndexNum
        End Get
        Set(ByVal Value As Integer)
            rowIndexNum = Value
        End Set
    End Property

    Public Function EditingControlWantsInputKey(ByVal key As Keys, ByVal _
    dataGridViewWantsInputKey As Boolean) As Boolean _
    Implements IDataGridViewEditingControl.EditingControlWantsInputKey

        ' Masking with KeyCode drops Shift, Ctrl and Alt, so Shift+Up is treated the same as
        ' Up.
        Select Case key And Keys.KeyCode

            ' Page, Home/End and arrow keys stay in the combo to move its selection instead of
            ' moving the grid to another cell. Every other key goes to the grid, whatever
            ' dataGridViewWantsInputKey says.
            Case Keys.Prior, Keys.Next, Keys.End, Keys.Home, Keys.Left, _
            Keys.Up, Keys.Right, Keys.Down
                Return True
            Case Else
                Return False
        End Select
    End Function


    Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) _
    Implements IDataGridViewEditingControl.PrepareEditingControlForEdit
    End Sub
    Public ReadOnly Property RepositionEditingControlOnValueChange() _
    As Boolean Implements _
    IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            ' The grid leaves the control where it is when the value changes.
            Return False
        End Get
    End Property

    Public Property EditingControlDataGridView() As DataGridView _
    Implements IDataGridViewEditingControl.EditingControlDataGridView
        Get
            Return dataGridViewControl
        End Get
        Set(ByVal Value As DataGridView)
            dataGridViewControl = Value
        End Set
    End Property

    Public Property EditingControlValueChanged() As Boolean _
    Implements IDataGridViewEditingControl.EditingControlValueChanged
        Get
            Return valueIsChanged
        End Get
        Set(ByVal Value As Boolean)
            valueIsChanged = Value
        End Set
    End Property

    Public ReadOnly Property EditingPanelCursor() As Cursor _
        Implements IDataGridViewEditingControl.EditingPanelCursor

        Get
            Return MyBase.Cursor
        End Get

    End Property

    ''' <summary>
    ''' Tells the grid that the cell is being changed, so that the pick is committed when the
    ''' user leaves the cell.
    ''' </summary>
    Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
        MyBase.OnSelectedIndexChanged(e)
        valueIsChanged = True
        If dataGridViewControl IsNot Nothing Then
            dataGridViewControl.NotifyCurrentCellDirty(True)
        End If
    End Sub
End Class
