' Declares the state of a settings form: an OLE DB connection, command, adapter, dataset and
' transaction slot, strings for numbering, printing and font choices, countdown and date values,
' and mouse-drag tracking. The constructor builds the designer controls, then sets the close
' button's dialog result.
Imports System.IO
Imports System.Data.OleDb

Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    Dim strErr As String = "" 'for error message
    Dim strDate As String = ""
    Dim strMonth As String = ""
    Dim strYear As String = ""
    Dim strTime As String = ""
    Dim strUid As String = ""
    ''' <summary>
    ''' Friend makes this readable and writable by any code in the same assembly.
    ''' </summary>
    Friend strLoadValue As String = ""

    Dim FontGdiCharSet As Integer = 1
    Dim FontGdiVarticalFont As Boolean = False


    Const MAX_MINUTES As Integer = 1 'Change this to your maximum minutes
    Dim CurrentMinute As Integer
    Dim CurrentSecond As Integer
    Dim RemainingMinutes As Integer

    Dim TodaysDay As String = ""
    Dim yDate As String = ""
    Dim iCountTotBack As Integer = 0
    Dim strBackPT As String = ""
    Dim strDrive As String = ""

    ''' <summary>
    ''' The connection is created from constr when the form instance is created, before the
    ''' constructor body runs, but it is not opened here.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    Dim sqlselect As New OleDbCommand
    Dim adp As New OleDbDataAdapter
    Dim ds As New DataSet
    ''' <summary>
    ''' Stays Nothing until a transaction is begun on con.
    ''' </summary>
    Dim ts As OleDbTransaction = Nothing

    Dim objSerial As New WinJavaCompiler.JKeyCompWin

    Dim strpath As String = ""
    Dim strValue As String = ""

    Dim quotNoSett As String = ""
    Dim strChlNoSettin As String = ""
    Dim strInvNoSettin As String = ""
    Dim strInvSerNoSettin As String = ""
    Dim strInvPrnt As String = ""
    Dim strInvSerPrnt As String = ""

    Dim strQPrint As String = ""
    Dim strChPrint As String = ""
    Dim strISFontNm As String = ""
    Dim strISFontSize As String = ""
    Dim strISFontStyle As String = ""
    Dim strIFontNm As String = ""
    Dim strIFontSize As String = ""
    Dim strIFontStyle As String = ""
    Dim strQtFontNm As String = ""
    Dim strQtFontSize As String = ""
    Dim strQtFontStyle As String = ""
    Dim strCFontNm As String = ""
    Dim strCFontSize As String = ""
    Dim strCFontStyle As String = ""
    Dim strSelectValue As String = ""
    Dim strFileName As String = ""
    Dim semicolan As Boolean = False
    Dim i As Integer = 0
    ''' <summary>
    ''' Has no initial value, so it is Nothing until assigned.
    ''' </summary>
    Dim writer As StreamWriter
    Dim strEmpID As String = ""

    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    Dim IsFormBeingDragged As Boolean = False

    ''' <summary>
    ''' InitializeComponent must come first, because btnClos does not exist until it runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' CancelButton gives btnClos the DialogResult Cancel, which closes the window before
        ' picClose_Click has asked: it closes through picClose_Click alone.
        btnClos.DialogResult = DialogResult.None
    End Sub

End Class
