' Provides shared input helpers for Windows Forms screens: keystroke filters, focus highlighting,
' blank, e-mail and combo checks, next serial numbers for grids, and a JPEG header reader that
' yields bits per pixel. Each KeyPress handler passes the typed character's code to an Is* check,
' which rejects characters found in a fixed list, and the handler then swallows the key. chkCombo
' configures the shared frmMessgage form's fields before showing it as a dialog.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Module Validation

    ''' <summary>
    ''' Formats dVal with the format string strRsSign under the specific culture named by
    ''' strFormatRs; an unknown culture name makes CreateSpecificCulture throw.
    ''' </summary>
    Public Function applyRuppeesformat(ByVal dVal As Double)
        applyRuppeesformat = dVal.ToString(strRsSign, CultureInfo.CreateSpecificCulture(strFormatRs))
    End Function

#Region "Event"

    Public Sub txt_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Any control whose full type name contains "Button" keeps its colour; other controls get
        ' the highlight through a late-bound BackColor.
        If sender.GetType().ToString().Contains("Button") Then
            Exit Sub
        End If
        sender.BackColor = System.Drawing.ColorTranslator.FromHtml("250,250,250")
    End Sub 'txt_GotFocus

    ''' <summary>
    ''' Pairs with txt_GotFocus, putting white back when focus leaves, with the same Button
    ''' exclusion.
    ''' </summary>
    Public Sub txt_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If sender.GetType().ToString().Contains("Button") Then
            Exit Sub
        End If
        sender.BackColor = System.Drawing.Color.White
    End Sub 'txt_LostFocus

    Public Sub txtValidationAlpha_KeyPress(ByVal sender As [Object], ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim iKeyAscii As Integer
        iKeyAscii = Asc(e.KeyChar)
        If Not IsAlphaNumeric(iKeyAscii) Then
            ' Setting the character to the null character discards the keystroke, because the ByRef
            ' change in the check only alters the local copy.
            e.KeyChar = ControlChars.NullChar
        End If
    End Sub

    Public Sub txtValidationNum_KeyPress(ByVal sender As [Object], ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim iKeyAscii As Integer
        iKeyAscii = Asc(e.KeyChar)
        If Not IsNumeric(iKeyAscii) Then
            e.KeyChar = ControlChars.NullChar
        End If
    End Sub

    ''' <summary>
    ''' Works as a blacklist: any character not listed passes, including digits, '.', '@', '(' and
    ''' control keys such as backspace. A rejected code is also zeroed through the ByRef argument.
    ''' </summary>
    Public Function IsNumeric(ByRef iKeyascii As Integer) As Boolean
        Dim strNumerics As String = "~-!#$%^'*_+{}[]""=|\:;<>?/abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ "
        Dim chkey As Char = Chr(iKeyascii)

        If InStr(strNumerics, chkey) <> 0 Then
            iKeyascii = 0
            Return False
        Else
            iKeyascii = Asc(Chr(iKeyascii))
            Return True
        End If
    End Function

    ''' <summary>
    ''' Same as IsNumeric, except that '.' is listed and '-' is not, so typing "-12" passes but the
    ''' dot in "12.5" is blocked.
    ''' </summary>
    Public Function IsWithoutDecimalNumeric(ByRef iKeyascii As Integer) As Boolean
        Dim strNumerics As String = "~.!#$%^'*_+{}[]""=|\:;<>?/abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ "
        Dim chkey As Char = Chr(iKeyascii)

        If InStr(strNumerics, chkey) <> 0 Then
            iKeyascii = 0
            Return False
        Else
            iKeyascii = Asc(Chr(iKeyascii))
            Return True
        End If
    End Function

    ''' <summary>
    ''' Rejects digits and the listed symbols; letters, space, '.', '-', '&amp;' and '@' pass.
    ''' </summary>
    Public Function IsAlpha(ByRef iKeyascii As Integer) As Boolean
        Dim strAlphas As String = "~'!#$%^*()_+{}[]|\:;<=>?/""1234569870"
        Dim chkey As String = Chr(iKeyascii)
        If InStr(strAlphas, chkey) <> 0 Then
            iKeyascii = 0
            Return False
        Else
            iKeyascii = Asc(Chr(iKeyascii))
            Return True
        End If
    End Function

    ''' <summary>
    ''' Allows letters, digits, space, '.', ',', '@', '&amp;' and parentheses, but rejects '-' and
    ''' the other listed symbols.
    ''' </summary>
    Public Function IsAlphaNumeric(ByRef iKeyascii As Integer) As Boolean
        Dim strAlphasNumerics As String = "\/~!#$%^*_+|:?><*-+='""`[];"
        Dim chkey As String = Chr(iKeyascii)

        If InStr(strAlphasNumerics, chkey) <> 0 Then
            iKeyascii = 0
            Return False
        Else
            iKeyascii = Asc(Chr(iKeyascii))
            Return True
        End If
    End Function

    Public Function isBlank(ByVal descript As String) As Boolean
        ' Trim(Nothing) yields "", so Nothing, "" and "   " all count as blank.
        If Trim(descript) = "" Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function EmailAddressCheck(ByVal emailAddress As String) As Boolean

        Dim pattern As String = "^[a-zA-Z][\w\.-]*[a-zA-Z0-9]@[a-zA-Z0-9][\w\.-]*[a-zA-Z0-9]\.[a-zA-Z][a-zA-Z\.]*[a-zA-Z]$"
        Dim emailAddressMatch As Match = Regex.Match(emailAddress, pattern)
        If emailAddressMatch.Success Then
            Return True
        Else
            Return False
        End If
    End Function
    Friend Function chkCombo(ByVal cmb As ComboBox, ByVal strMsg As String) As Boolean
        frmMessgage.strMsgType = "Info"
        frmMessgage.strMsgButton = "Diff"
        frmMessgage.btnClose.Visible = False
        frmMessgage.btnOk.Visible = True
        frmMessgage.btnOk.Text = "Ok"
        Dim iMatchCount As Integer = 0
        If cmb.Text <> "" Then
            ' Starting at -1 means the count stays -1 only when the text equals no item's string;
            ' one exact match brings it to 0.
            iMatchCount = -1
            For I As Integer = 0 To cmb.Items.Count - 1
                If cmb.Text = cmb.Items(I).ToString() Then
                    iMatchCount = iMatchCount + 1
                End If
            Next
            If iMatchCount = -1 Then
                frmMessgage.lblMessage.Text = "Please Select Valid " & strMsg
                frmMessgage.ShowDialog()
                ' True means the entry was rejected and the message was shown; empty text or a
                ' match falls through and returns the default False.
                Return True
            Else

            End If
        Else

        End If
    End Function
#End Region

    Friend Function gridSerialNo(ByVal dgv As DataGridView, ByVal colIndex As Integer) As String
        If Not dgv Is Nothing Then
            Dim intSlNo As Integer = 0
            Try
                ' Reads the last row's cell in colIndex; an empty or non-numeric value throws in
                ' CInt and is treated as 0, so the result becomes "1".
                intSlNo = CInt(dgv(colIndex, dgv.Rows.Count - 1).Value)
            Catch ex As Exception
                intSlNo = 0
            End Try
            ' A last value of 7 gives "8". A Nothing grid skips this, and the function returns
            ' Nothing.
            gridSerialNo = intSlNo + 1
        End If
    End Function
    Friend Function gridnewSerialNo(ByVal dgv As DataGridView) As String
        If Not dgv Is Nothing Then
            Dim intSlNo As Integer = 0
            Try
                intSlNo = dgv.Rows.Count
            Catch ex As Exception
                intSlNo = 0
            End Try
            ' Based only on the row count: 3 rows give "4".
            gridnewSerialNo = intSlNo + 1
        End If
    End Function
    Friend Function GetJpegBpp(ByVal FileName As String) As Integer
        Dim [Stream] As FileStream = Nothing
        Const StartOfImage As Integer = &HD8
        Const StartOfFrame As Integer = &HC0
        Const StartOfScan As Integer = &HDA
        Dim Length As Integer
        Dim Buffer(1) As Byte
        Dim Buffer16(15) As Byte
        Dim hBpp As Byte = 0
        ' The value stays -2 only if opening the file throws; after that point, -1 means the file
        ' is not a usable JPEG.
        Dim Bpp_1 As Integer = -2
        Try
            [Stream] = New FileStream(FileName, FileMode.Open, FileAccess.Read)
            Bpp_1 = -1
            If [Stream].Read(Buffer, 0, 2) < 2 OrElse Buffer(0) <> &HFF OrElse Buffer(1) <> StartOfImage Then
                Return Bpp_1
            End If
            Do
                ' Every marker must start with 0xFF, and codes 0x02 to 0xBF are rejected.
                If [Stream].Read(Buffer, 0, 2) < 2 OrElse Buffer(0) <> &HFF OrElse (Buffer(1) > &H1 And Buffer(1) < &HC0) Then
                    Return Bpp_1
                End If
                ' Markers 0x01 and 0xD0 to 0xD9 carry no length field. The others are followed by
                ' a big-endian length that counts its own two bytes, so 2 is subtracted.
                If (Buffer(1) < &HD0 Or Buffer(1) > &HD9) AndAlso Buffer(1) > &H1 Then
                    If [Stream].Read(Buffer16, 0, 2) < 2 Then
                        Return Bpp_1
                    End If
                    Length = CInt(Buffer16(0)) << 8 Or Buffer16(1)
                    Length -= 2
                    If Length < 0 Then
                        Return Bpp_1
                    End If
                    ' For SOF0 to SOF3, the six bytes read are precision, height, width and
                    ' component count, with the count at index 5. Only 1, 3 or 4 components are
                    ' accepted, and the remaining length must be 3 per component plus 6: three
                    ' components give 15.
                    If Buffer(1) >= StartOfFrame And Buffer(1) <= &HC3 Then
                        If (Length < 9) OrElse [Stream].Read(Buffer16, 0, 6) < 6 Then
                            Return Bpp_1
                        End If
                        hBpp = Buffer16(5)
                        If hBpp = 0 OrElse hBpp = 2 OrElse hBpp > 4 OrElse Length <> hBpp * 3 + 6 Then
                            Return Bpp_1
                        End If
                        Length -= 6
                    ElseIf Buffer(1) = StartOfScan Then
                        ' The scan header's first byte must repeat the frame's component count.
                        If Length < 4 + 2 * hBpp Or [Stream].ReadByte <> hBpp Then
                            Return Bpp_1
                        End If
                        Length -= 1
                    End If
                    ' Skips whatever is left of the segment, so the next read lands on a marker.
                    [Stream].Position += Length
                End If
            Loop While Buffer(1) <> StartOfScan And Buffer(1) <> &HD9
            ' Success needs a frame to have been seen, no end-of-image marker, and at least three
            ' bytes after the scan header.
            If hBpp = 0 OrElse Buffer(1) = &HD9 OrElse _
                ([Stream].Length - [Stream].Position) < 3 Then
                Return Bpp_1
            End If
        Catch
            Return Bpp_1
        Finally
            If Not [Stream] Is Nothing Then
                [Stream].Close()
            End If
        End Try
        ' Three components give 24 bits; one gives 8.
        Return hBpp * 8
    End Function


End Module
