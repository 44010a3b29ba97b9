' Adapts a DateTimePicker to act as a DataGridView editing control. The grid supplies its own
' reference, the row index and the cell style through the interface members, reads the edited date
' back as a short date string, and asks which keys the picker should handle. Each change of the
' picker's value marks the control as changed and tells the grid that the current cell is dirty.
Imports System
Imports System.Drawing
Imports System.Windows.Forms

Public Class CalendarEditingControl
    Inherits DateTimePicker
    Implements IDataGridViewEditingControl

    Private dataGridViewControl As DataGridView
    Private valueIsChanged As Boolean = False
    Private rowIndexNum As Integer

    Public Sub New()
        Me.Format = DateTimePickerFormat.Short
    End Sub


    Public Property EditingControlFormattedValue() As Object Implements  _
        IDataGridViewEditingControl.EditingControlFormattedValue
        Get
            ' Uses the current culture's short date, matching the picker's Short format, so the
            ' time part is dropped.
            Return Me.Value.ToShortDateString()

        End Get
        Set(ByVal value As Object)
            ' Text that DateTime.Parse rejects raises no error here; the picker falls back to the
            ' current date and time instead.
            Try
                Me.Value = DateTime.Parse(CStr(value))
            Catch
                Me.Value = DateTime.Now
            End Try
        End Set
    End Property

    Public Function GetEditingControlFormattedValue(ByVal context As  _
        DataGridViewDataErrorContexts) As Object Implements  _
        IDataGridViewEditingControl.GetEditingControlFormattedValue

        Return Value.ToShortDateString()
    End Function

    Public Sub ApplyCellStyleToEditingControl(ByVal dataGridViewCellStyle _
        As DataGridViewCellStyle) Implements  _
        IDataGridViewEditingControl.ApplyCellStyleToEditingControl

        Me.Font = dataGridViewCellStyle.Font
        Me.CalendarForeColor = dataGridViewCellStyle.ForeColor
        Me.CalendarMonthBackground = dataGridViewCellStyle.BackColor
    End Sub

    Public Property EditingControlRowIndex() As Integer Implements  _
        IDataGridViewEditingControl.EditingControlRowIndex
        Get
            Return rowIndexNum
        End Get
        Set(ByVal value As Integer)
            rowIndexNum = value
        End Set
    End Property

    Public Function EditingControlWantsInputKey(ByVal key As Keys, _
    ByVal dataGridViewWantsInputKey As Boolean) As Boolean Implements  _
        IDataGridViewEditingControl.EditingControlWantsInputKey
        ' Masking with Keys.KeyCode drops the modifier bits, so Shift+Left still matches Left and
        ' the picker keeps these navigation keys.
        Select Case key And Keys.KeyCode
            Case Keys.Left, Keys.Up, Keys.Down, Keys.Right, _
                Keys.Home, Keys.End, Keys.PageDown, Keys.PageUp
                Return True
            Case Else
                ' For any other key, the picker takes the key only when the grid does not want it.
                Return Not dataGridViewWantsInputKey
        End Select
    End Function

    Public Sub PrepareEditingControlForEdit(ByVal selectAll As Boolean) _
        Implements IDataGridViewEditingControl.PrepareEditingControlForEdit


    End Sub

    Public ReadOnly Property RepositionEditingControlOnValueChange() As  _
        Boolean Implements  _
        System.Windows.Forms.IDataGridViewEditingControl.RepositionEditingControlOnValueChange
        Get
            ' False tells the grid it need not move the control when the value changes.
            Return False
        End Get
    End Property

    Public Property EditingControlDataGridView() As DataGridView Implements _
        IDataGridViewEditingControl.EditingControlDataGridView
        Get
            Return dataGridViewControl
        End Get
        Set(ByVal value As DataGridView)
            dataGridViewControl = value
        End Set
    End Property

    Public Property EditingControlValueChanged() As Boolean Implements  _
        System.Windows.Forms.IDataGridViewEditingControl.EditingControlValueChanged
        Get
            Return valueIsChanged
        End Get
        Set(ByVal value As Boolean)
            valueIsChanged = value
        End Set
    End Property

    Public ReadOnly Property EditingPanelCursor() As Cursor Implements _
        IDataGridViewEditingControl.EditingPanelCursor
        Get
            Return MyBase.Cursor
        End Get
    End Property

    Protected Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
        ' Notify the DataGridView that the contents of the cell
        ' have changed.
        valueIsChanged = True
        ' Marks the cell dirty so the grid knows an edit is pending; the flag is set first, so it
        ' already reads True when the grid reacts, and EditingControlDataGridView must have been
        ' assigned by the grid before the value changes.
        Me.EditingControlDataGridView.NotifyCurrentCellDirty(True)
        MyBase.OnValueChanged(eventargs)
    End Sub
End Class
