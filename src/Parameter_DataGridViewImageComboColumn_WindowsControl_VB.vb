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
''' Combo box that the grid hosts while a cell is being edited. The value passed between it and
''' the cell is the selected index, not the item text.
''' </summary>
Public Class DataGridViewImageComboControl
Inherits ImageComboBox2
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
End Class
