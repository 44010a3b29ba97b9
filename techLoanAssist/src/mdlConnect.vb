Imports System.Data.OleDb
''' <summary>
''' Holds application-wide state as module fields: SMTP settings read by mdlEmail, display formats,
''' login and company details, setting options, rights flags, and the connection strings used by the
''' query helpers.
''' </summary>
Module mdlConnect

    Public iExpBalTime As Integer

    Friend strSMTP As String = ""
    Friend strSMTPPortNo As String = ""
    Friend strSMTPEmail As String = ""
    Friend strSMTPPass As String = ""

    ''' <summary>
    ''' "N2" is the standard .NET numeric format for two decimal places with group separators, and
    ''' "en-IN" is a culture name.
    ''' </summary>
    Friend strFormatRs As String = "en-IN"
    Friend strRsSign As String = "N2"
    Public strVersionType As String = ""
    Public strAllwEsc As String = ""
    Public strLoginID As String = "1"
    Public strLoginNm As String = "admin"
    Public strLogStatus As String = ""
    Public strLogType As String = "Admin"
    Public strProductCode As String = ""
    Public strLic_Cmp As String = ""
    Public strSerialKey As String = ""
    Public strClsOnSv As String = ""
    ''' <summary>
    ''' Despite its str prefix this field is a Boolean, and it starts as True.
    ''' </summary>
    Public strINvNoProblem As Boolean = True
    Friend strRAcc As String = "", strRBarr As String = "", strRNonNego As String = ""  'Recipt Option Flags

    Public strInvYear As String = "2014/15"
    Public strCmpId As String = "1"
    Public strCmpName As String = "Sample Company"
    Public strTele As String = "", strMob As String = ""
    Public strCmpAdd As String = "1 Example Road, Sample City"
    Public strCmpAdd2 As String = ""
    Public strEmail As String = "", strWebsite As String = "", strPath As String = ""
    Public strCmpVat As String = ""
    Public strCond1 As String = ""
    Friend strCryPortNm As String = "", strCryLandNm As String = ""
    Public strBusiLn As String = "", strSign As String = "", strGod As String = "", strPRefix As String = "", strTopMargin As String = "", strBtmMargin As String = ""
    Public strCmpCST As String = "", strCmpLBT As String = "", strCmpPAN As String = "", strCmpSerTx As String = "", strCmpGST As String = ""


    'setting opetion Strings and Veriables
    Friend strEsc As String = ""                ' Setting option
    Friend strSave As String = ""               'Setting option
    Friend strChkSettSign As String = ""        'Setting option for System Brust
    ''' <summary>
    ''' This field is declared without As, so it is an Object holding an empty string rather than a
    ''' String.
    ''' </summary>
    Friend strChkBalAmt = ""                    ' Setting option
    Friend strSignOnCheque As String = ""       ' is Sign On Cheque
    Friend strChkUpper As String = ""            'Setting option number to Word Upper letter current bassis System Basis R
    Friend strChkSettParty As String = ""       'Setting option
    Friend strChkAllowNegative As String = ""
    Friend strPrintMode As String = ""
    Public strInvDef As String = ""
    Public strDelAllw As String = ""
    Public strBrkCpyDef As String = ""
    Public strIntCpyDef As String = ""
    Public strDirctEntry As String = ""
    'Right Option stirngs
    Friend bCust As Boolean = True
    Friend bCustEdit As Boolean = True
    Friend bCustDel As Boolean = True
    Friend bCustList As Boolean = True
    Friend bSubCust As Boolean = True
    Friend bBank As Boolean = True
    Friend bBankEdit As Boolean = True
    Friend bBankDel As Boolean = True
    Friend bBankList As Boolean = True
    Friend bIssue As Boolean = True
    Friend bIssueEdit As Boolean = True
    Friend bIssueDel As Boolean = True
    Friend bIssueList As Boolean = True
    Friend bWithd As Boolean = True
    Friend bWithdEdit As Boolean = True
    Friend bWithdDel As Boolean = True
    Friend bWithdList As Boolean = True

    Friend bDepo As Boolean = True
    Friend bDepoEdit As Boolean = True
    Friend bDepoDel As Boolean = True
    Friend bDepoList As Boolean = True

    Friend bChq As Boolean = True
    Friend bChqEdit As Boolean = True
    Friend bChqDel As Boolean = True
    Friend bChqList As Boolean = True

    Friend bPDC As Boolean = True
    Friend bPDCDel As Boolean = True
    Friend bPDCList As Boolean = True

    Friend bUser As Boolean = True
    Friend bUserEdit As Boolean = True
    Friend bUserDel As Boolean = True
    Friend bUserLst As Boolean = True

    Friend bIssueRpt As Boolean = True
    Friend bDepoRpt As Boolean = True

    Friend bRegRpt As Boolean = True


    Public strSerailMode As String = ""
    Public strModeDtls As String = ""
    Public strBuyDt As String = ""
    Public strTrialExpValue As String = ""
    Public strRequestProcess As String = ""

    Public strMsg As String = "techLoanAssist"

    ''' <summary>
    ''' Jet 4.0 connection string to the local .mdb file under the application's startup folder.
    ''' connection() uses it to look up a shared path and falls back to it.
    ''' </summary>
    Public constrTemp As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\plugins\jar\bin\com\ChequPrinting_Db.mdb;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
    ''' <summary>
    ''' Module fields initialize in declaration order, so constrTemp must stay above this line;
    ''' connection() reads it during initialization and would otherwise get Nothing.
    ''' </summary>
    Public constr As String = connection()

    ''' <summary>
    ''' Reads the first Path from MultiUser_Path in the local database and returns a connection
    ''' string to that file, so queries built on constr go there. With no row, or on any error, it
    ''' returns constrTemp. The return type is omitted, so the result is Object.
    ''' </summary>
    Public Function connection()
        Dim con As New OleDbConnection(constrTemp)
        Dim selCmd As New OleDbCommand
        Dim selDr As OleDbDataReader
        Try
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            selCmd.Connection = con
            selCmd.CommandText = "select Path from MultiUser_Path"
            selDr = selCmd.ExecuteReader
            If selDr.Read Then
                ' Only the first Path row is used, even if the table holds several.
                Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & selDr("Path") & ";Jet OLEDB:Database Password=YOUR_SHARED_DB_PASSWORD"
            Else
                Return constrTemp
            End If
        Catch ex As Exception
            Return constrTemp
        Finally
            ' Finally runs after each Return, so the local connection is closed on success, on an
            ' empty result and on error alike.
            con.Close()
        End Try

    End Function
    ''' <summary>
    ''' Tests network access by opening a stream to a fixed public web address: True if the stream
    ''' opens, and False on any exception such as a DNS failure or timeout. The Using blocks dispose
    ''' both the stream and the client.
    ''' </summary>
    Public Function IsConnected() As Boolean
        Try
            Using client = New System.Net.WebClient()
                Using stream = client.OpenRead("http://www.google.com")
                    Return True
                End Using
            End Using
        Catch
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Performs the same kind of check as IsConnected, using WebRequest against a different fixed
    ''' address.
    ''' </summary>
    Public Function IsConnectionAvailable() As Boolean
        ' The URL for a website you know exists.
        Dim myUri As Uri = New Uri("http://www.sample-vendor.example/")

        ' Create a new WebRequest instance to the website.
        Dim myWebRequest As System.Net.WebRequest = System.Net.WebRequest.Create(myUri)

        ' GetResponse also throws for HTTP error statuses, so a site that is reachable but answers
        ' with an error still makes this return False.
        Try
            ' Get response from site, if there are no errors, then
            ' we have a connection to the Internet
            Dim myWebResponse As System.Net.WebResponse = myWebRequest.GetResponse()
            myWebResponse.Close()

            ' Release the variable.
            myWebRequest = Nothing

            ' Return true if the website is available.
            Return True

        Catch myException As Exception

            ' If there was an error, then no Internet connection.
            ' Release the variable.
            myWebRequest = Nothing

            Return False

        End Try

    End Function


End Module
