' Provides a DataGridView cell holding DateTime values that is edited through a
' CalendarEditingControl date picker. When editing starts, the base class sets up the control
' first, then the cell copies its own value, or the current time when empty, into the picker.
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms

Public Class CalendarCell
    Inherits DataGridViewTextBoxCell
    Public Sub New()
        Me.Style.Format = "dd/MM/yyyy"
    End Sub

    Public Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, _
        ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As  _
        DataGridViewCellStyle)


        MyBase.InitializeEditingControl(rowIndex, initialFormattedValue,  _
            dataGridViewCellStyle)
        ' The grid builds its editing control from EditType, so this cast finds a
        ' CalendarEditingControl.
        Dim ctl As CalendarEditingControl = _
            CType(DataGridView.EditingControl, CalendarEditingControl)

        If Me.Value Is Nothing Then
            ctl.Value = CType(DefaultNewRowValue, DateTime)
        Else
            ctl.Value = CType(Me.Value, DateTime)
        End If


    End Sub

    Public Overrides ReadOnly Property EditType() As Type
        Get
            Return GetType(CalendarEditingControl)
        End Get
    End Property

    Public Overrides ReadOnly Property ValueType() As Type
        Get
            Return GetType(DateTime)
        End Get
    End Property

    Public Overrides ReadOnly Property DefaultNewRowValue() As Object
        Get
            Return DateTime.Now
        End Get
    End Property
End Class
