Imports Microsoft.SqlServer.Server
Imports System.IO.IsolatedStorage
Imports System.text
Imports System.io
Imports Microsoft.Win32
Imports System.Threading

Public Class JKeyCompWin

  Public Function controlProdctcode() As String
    Try
      Dim strPC As String
      Dim objWMIService As Object
      Dim objItems As Object
      Dim objItem As Object
      Dim server As String

      '*************************************************************
      ' Purpose:      Returns the unique Processor Id
      ' Inputs:          none
      ' Returns:      Unique Processor Id or null string if not found
      '*************************************************************

      server = "."
      ' Queries WMI on the local machine ("."); any failure here or in the loop ends in the empty
      ' Catch, so the function returns Nothing.
      objWMIService = GetObject("winmgmts:{impersonationLevel=impersonate}!\\" & server & "\root\cimv2")
      objItems = objWMIService.ExecQuery("Select * from Win32_Processor")

      strPC = ""
      ' With several processors, each pass overwrites strPC, so the last processor's id is
      ' returned; with none, the result is "".
      For Each objItem In objItems
        strPC = objItem.ProcessorId
      Next

      Return strPC

    Catch ex As Exception
    End Try
  End Function
  Public Function getSystemKeyValue(ByVal strProd As String, ByVal strCmpNm As String, ByVal strSystemKey As String)
    Dim seqd1 As Integer
    Dim seqd2 As Integer
    Dim prd As String
    Dim cmpt As String
    Dim u As Integer
    Dim v As Char
    Dim ch As Char
    Try
      prd = strProd
      cmpt = strCmpNm
      ' Pads the name to 15 characters, so at least 15 characters are always inserted below.
      ' Because strCmpNm is passed ByVal, the caller's string is unchanged.
      If cmpt.Length < 15 Then
        For u = 0 To 15 - cmpt.Length - 1
          cmpt = cmpt + " "
        Next
      End If
      seqd1 = 1
      seqd2 = 2
      ' Company characters go in at 1, 3, 5, and so on, so each lands after one original key
      ' character. With key "ABCDEFGHIJKLMNO" and name "XY", this gives "AXBYC-D-...". The key
      ' must be at least 15 characters long, or Insert throws and the partly built key is
      ' returned.
      For Each v In cmpt
        If v = " " Then
          v = "-"
        End If
        strSystemKey = strSystemKey.Insert(seqd1, v)
        seqd1 = seqd1 + 2
      Next
      ' Product characters are then inserted at 2, 5, 8, and so on, into the already interleaved
      ' string.
      For Each ch In prd
        strSystemKey = strSystemKey.Insert(seqd2, ch)
        seqd2 = seqd2 + 3
      Next
    Catch ex As Exception
    End Try
    Return strSystemKey
  End Function
  Public Function getSerialKey(ByVal strSystemKey As String)
    Dim res As String = ""
    Dim iValue As Integer
    Dim v As Char
    Try
      iValue = 0
      ' Shifts every character code up by 3, so "A1" becomes "D4". SystemOgiKey and systemDateKey
      ' reverse this shift.
      For Each v In strSystemKey
        iValue = Asc(v)
        iValue = iValue + 3
        res = res + Chr(iValue)
      Next
    Catch ex As Exception
    End Try
    Return res
  End Function
  Public Function SystemOgiKey(ByVal strSerialKey As String)
    Dim inte As Integer = 0
    Dim res As String = ""
    Dim ch As Char
    Try
      ' Reads every third character, at index 0, 3, ... 45, so at most 16 characters, and shifts
      ' each down by 3. If the serial is shorter than the index reached, Chars throws and the
      ' characters decoded so far are returned.
      For Each ch In strSerialKey
        If inte < 46 Then
          res = res + Chr(Asc(strSerialKey.Chars(inte)) - 3)
          inte = inte + 3
        End If
      Next
    Catch ex As Exception
    End Try
    Return res
  End Function
  Public Function systemDateKey(ByVal strSerialKey As String)
    Dim res As String = ""
    Dim chg1 As Integer
    Dim intgVl As Integer
    Dim res1 As String
    Dim u As Integer
    Try
      chg1 = 0
      ' Takes the tail from the first "." onward and shifts each character down by 3, so ".36"
      ' becomes "+03". With no ".", IndexOf gives -1, Substring throws, and "" is returned.
      intgVl = strSerialKey.IndexOf(".")
      res1 = strSerialKey.Substring(intgVl).ToString
      For u = 0 To res1.Length - 1
        res = res + Chr(Asc(res1.Chars(chg1)) - 3)
        chg1 = chg1 + 1
      Next
    Catch ex As Exception
    End Try
    Return res
  End Function
  Public Function getLicenceKey(ByVal strSerialKey As String, ByVal proCode As String, ByVal cmpNm As String)
    Try
      'variable declaration
      Dim resp As String  'Variable
      Dim keyCombination As String
      Dim strChg As String
      Dim seqdValue As Integer
      Dim intI As Integer
      Dim outputVl As String
      Dim seqd2 As Integer
      Dim outputVlCmp As String
      Dim chg1 As Integer
      Dim outputVl3 As String    'Variable
      Dim v As Char
      Dim u As Integer

      'Variable initialization
      resp = CType(SystemOgiKey(strSerialKey), String)
      strChg = ""
      ' Padding is the same as in getSystemKeyValue, but here product characters go in first at 1,
      ' 3, 5, and company characters then go in at 2, 5, 8, with spaces written as "-".
      If cmpNm.Length < 15 Then
        For u = 0 To 15 - cmpNm.Length - 1
          cmpNm = cmpNm + " "
        Next
      End If
      seqdValue = 1
      For Each v In proCode

        resp = resp.Insert(seqdValue, v)
        seqdValue = seqdValue + 2
      Next
      seqd2 = 2
      For Each v In cmpNm
        If v = " " Then
          v = "-"
        End If
        resp = resp.Insert(seqd2, v)
        seqd2 = seqd2 + 3
      Next
      strChg = resp
      chg1 = 0
      outputVlCmp = ""
      ' Shifts the whole interleaved string up by 5 to form the first part of the licence key.
      For Each v In strChg
        chg1 = Asc(v)
        chg1 = chg1 + 5
        outputVlCmp = outputVlCmp + Chr(chg1)
      Next
      chg1 = 0
      outputVl = ""
      ' The date tail decoded by systemDateKey (-3) is shifted up by 2, for a net shift of -1
      ' against the serial. For example, ".36" becomes "+03" and then "-25". That tail is appended
      ' after the +5 part, and any exception makes the function return Nothing.
      outputVl3 = systemDateKey(strSerialKey)
      For Each v In outputVl3
        chg1 = Asc(v)
        chg1 = chg1 + 2
        outputVl = outputVl + Chr(chg1)
      Next
      keyCombination = outputVlCmp + outputVl
      Return keyCombination
    Catch ex As Exception
    End Try
  End Function
  Public Function versionConversion(ByVal strConvert As String)
    Try
      'Function implenetation,
      Dim obv As Char   'To declare the buffer variable
      Dim chg2 As Integer   'Variable
      chg2 = 0
      'Function implementation to decode the values.

      For Each obv In strConvert
        'Set ebchd string to chg variable for revert the original value
        chg2 = Asc(obv)
        chg2 = chg2 - 3
        ' The return value is reassigned on each pass, so only the last input character, shifted
        ' down by 3, is returned.
        versionConversion = Chr(chg2)
      Next
    Catch ex As Exception
    End Try
  End Function
  Public Function getSystemDriveNm()
    Dim strNm As String = ""
    ' Gives the root with its trailing separator, such as "C:\", so callers append "Program
    ' Files\..." directly.
    strNm = System.IO.Path.GetPathRoot(Environment.SystemDirectory)
    Return strNm
  End Function
  Public Function getOtherDriveNm()
    Dim allDrives As DriveInfo()
    Dim strOthDrive As String = ""
    allDrives = DriveInfo.GetDrives()
    Dim j As Integer
    For j = 0 To allDrives.Length - 1
      ' Returns the first fixed drive that is not the system drive, or "" when there is none.
      If allDrives(j).DriveType = DriveType.Fixed And allDrives(j).Name <> (System.IO.Path.GetPathRoot(Environment.SystemDirectory)) Then
        strOthDrive = allDrives(j).Name
        Exit For
      End If
    Next j
    Return strOthDrive
  End Function
  Public Function getExpireDtlsEssent(ByVal dtBuyDt As Date, ByVal strCmp As String, ByVal strSFTNm As String)
    Dim strOFpath As String
    Dim strByPl As String
    Dim bf As FileStream
    ' ts.Days is negative before the first anniversary of the purchase date and positive after it.
    ' If the anniversary is 10 days away, ts.Days is -10 and the result is "10 Days".
    Dim ts As TimeSpan = Date.Today.Subtract(dtBuyDt.AddYears(1).Date)
    strOFpath = getSystemDriveNm() & "Program Files\Microsoft API\MSOF" & strSFTNm & "TPP" & strCmp & "7XP.txt"
    strByPl = getOtherDriveNm() & "\MSOF" & strSFTNm & "TPP" & strCmp & "7XP.txt"
    ' The marker on the other drive takes priority and gives "A". More than 15 days before the
    ' anniversary, no branch matches and the function returns Nothing.
    If System.IO.File.Exists(strByPl) Then
      Return "A"
    ElseIf ts.Days >= -15 And ts.Days <= -2 Then
      Return System.Math.Abs(ts.Days) & " Days"
    ElseIf ts.Days = -1 Then
      Return "1 Day"
    ElseIf ts.Days = 0 Then
      Return "1 Day"
    ElseIf ts.Days > 0 Then
      ' After the anniversary the result is "E", and the marker pair is written if the
      ' system-drive marker is missing. Later calls then get "A", and getLcExpirationRtn returns
      ' True.
      getExpireDtlsEssent = "E"
      ' Both branches create the same folder, and creating a folder that already exists does
      ' nothing in either API.
      If System.IO.Directory.Exists(getSystemDriveNm() + "Program Files\Microsoft API\") Then
        My.Computer.FileSystem.CreateDirectory(getSystemDriveNm() + "Program Files\" + "Microsoft API" + "\")
      Else
        System.IO.Directory.CreateDirectory(getSystemDriveNm() + "Program Files\" + "Microsoft API" + "\")
      End If
      bf = Nothing
      If System.IO.File.Exists(strOFpath) = False Then
        bf = System.IO.File.Create(strByPl)
        bf = System.IO.File.Create(strOFpath)
      End If
    End If
  End Function
  Public Function LogFileDetails(ByVal strPath As String, ByVal strMessage As String)
    Try

      Dim f_Path As String

      f_Path = strPath


      If Not (System.IO.File.Exists(f_Path)) Then
        System.IO.File.Create(f_Path).Close()
      End If

      ' Opens the file in append mode, and pauses one second before each write. Returns "True" on
      ' success or Nothing if any step throws.
      Dim txtsw As New System.IO.StreamWriter(f_Path, True)

      Thread.Sleep(1000)
      txtsw.WriteLine(strMessage)
      txtsw.Close()
      Return "True"
    Catch ex As Exception
    End Try
  End Function
  Public Function getExpiredTrialPrd(ByVal strValue As String, ByVal SFTNM As String)
    Dim strOFPath As String = getSystemDriveNm() & "Program Files\Microsoft API\SYS32" & SFTNM & "TE" & strValue & "W90.txt"
    Dim strByPl As String = getOtherDriveNm() & "SYS32" & SFTNM & "TE" & strValue & "W90.txt"
    ' Writes the SYS32...W90 marker pair only when neither file exists yet. getTrExpirationRtn
    ' checks for the same paths, so it returns True once this has run with the same strValue and
    ' SFTNM.
    If System.IO.File.Exists(strOFPath) Or System.IO.File.Exists(strByPl) Then

    Else
      If System.IO.Directory.Exists(getSystemDriveNm() + "Program Files\Microsoft API\") Then
        My.Computer.FileSystem.CreateDirectory(getSystemDriveNm() + "Program Files\" + "Microsoft API" + "\")
      Else
        System.IO.Directory.CreateDirectory(getSystemDriveNm() + "Program Files\" + "Microsoft API" + "\")
      End If
      Dim bf As FileStream = Nothing
      If System.IO.File.Exists(strOFPath) = False Then
        bf = System.IO.File.Create(strByPl)
        bf = System.IO.File.Create(strOFPath)
      End If

    End If
  End Function
  Public Function getTrExpirationRtn(ByVal strExpNo As String, ByVal SFTNM As String) As Boolean

    Dim strOFPath As String = getSystemDriveNm() & "Program Files\Microsoft API\SYS32" & SFTNM & "TE" & strExpNo & "W90.txt"
    Dim strByPl As String = getOtherDriveNm() & "SYS32" & SFTNM & "TE" & strExpNo & "W90.txt"

    ' True when either copy of the trial marker exists, so removing only one copy does not reset
    ' the state.
    If System.IO.File.Exists(strOFPath) Or System.IO.File.Exists(strByPl) Then

      Return True
    Else
      Return False
    End If
  End Function
  Public Function getLcExpirationRtn(ByVal strExpNo As String, ByVal strSFTNm As String) As Boolean
    Dim strOFPath As String = getSystemDriveNm() & "Program Files\Microsoft API\MSOF" & strSFTNm & "TPP" & strExpNo & "7XP.txt"
    Dim strByPl As String = getOtherDriveNm() & "\MSOF" & strSFTNm & "TPP" & strExpNo & "7XP.txt"

    ' Tests for the same MSOF...7XP file names that getExpireDtlsEssent writes.
    If System.IO.File.Exists(strOFPath) Or System.IO.File.Exists(strByPl) Then

      Return True
    Else
      Return False
    End If
  End Function
  Public Function ProvidVersionDtls(ByVal strProductCode As String)
    Try
      ' The edition is taken from the character at index 21 of the product code: Substring(19)
      ' followed by index 2. "2" gives Basic, "6" gives Premium, and anything else, or a code
      ' shorter than 22 characters, gives Nothing.
      Dim prdCd As String = ProductCodeCalc(strProductCode)
      Dim res As String = middleOfString(prdCd)
      If res = "2" Then
        Return "Basic"
      ElseIf res = "6" Then
        Return "Premium"
      End If
    Catch ex As Exception
    End Try
  End Function
  Private Function middleOfString(ByVal value As String) As String
    Dim str As String
    str = value.Substring(2, 1)
    Return str
  End Function
  Public Function ProductCodeCalc(ByVal strProductCode As String)
    Try
      Dim result As String = strProductCode
      result = result.ToString().Substring(19)
      Return result
    Catch ex As Exception
    End Try
  End Function
  Public Function provideExtensionLCN()
    Dim strOFpath As String = getSystemDriveNm() & "Program Files\Microsoft API\MSOFTPP7XP.txt"
    Dim strByPl As String = getOtherDriveNm() & "MSOFTPP7XP.txt"
    Try
      If System.IO.Directory.Exists(getSystemDriveNm() + "Program Files\Microsoft API\") Then

      Else
        System.IO.Directory.CreateDirectory(getSystemDriveNm() + "Program Files\" + "Microsoft API" + "\")
      End If
      Dim bf As FileStream = Nothing
      ' Deletes the fixed-name marker pair, but only when the system-drive copy exists.
      If System.IO.File.Exists(strOFpath) Then
        System.IO.File.Delete(strByPl)
        System.IO.File.Delete(strOFpath)
      End If
    Catch ex As Exception
    End Try
  End Function
  Public Function getDriveDtls()
    Dim allDrives As DriveInfo()
    Dim str As String = ""
    Dim strdriveNm As String = ""
    strdriveNm = System.IO.Path.GetPathRoot(Environment.SystemDirectory)
    str = strdriveNm
    allDrives = DriveInfo.GetDrives()
    Dim j As Integer
    For j = 0 To allDrives.Length - 1
      ' Builds the system root followed by "@" and each other fixed drive, such as "C:\@D:\@E:\".
      If allDrives(j).DriveType = DriveType.Fixed And allDrives(j).Name <> (System.IO.Path.GetPathRoot(Environment.SystemDirectory)) Then
        str += "@" + allDrives(j).Name
      End If
    Next j
    Return str
  End Function
  Public Function getConvertVal(ByVal strVal As String)
    Select Case strVal
      Case "1"
        Return "A"
      Case "2"
        Return "B"
      Case "3"
        Return "C"
      Case "4"
        Return "D"
      Case "5"
        Return "E"
      Case "6"
        Return "F"
      Case "7"
        Return "G"
      Case "8"
        Return "H"
      Case "9"
        Return "I"
      Case "0"
        Return "J"
    End Select
  End Function
End Class
