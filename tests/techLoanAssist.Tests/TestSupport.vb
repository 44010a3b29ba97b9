Imports System.Collections.Concurrent
Imports System.IO
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program's default form instances (My.Forms) belong to one thread, so every test that touches the
''' program runs its body on one shared UI thread, starting from a database made anew from the shipped .sql.
''' </summary>
Friend Module Ui

    Private ReadOnly work As New BlockingCollection(Of Action)
    Private uiThread As Thread

    Public ReadOnly Property DbFile As String
        Get
            Return Path.Combine(Application.StartupPath, "plugins", "jar", "bin", "com", "ChequPrinting_Db.mdb")
        End Get
    End Property

    ''' <summary>Makes the database file unreadable (no SQLite file); the next Run makes it anew.</summary>
    Public Sub SpoilDatabase()
        File.WriteAllText(DbFile, "not a database")
    End Sub

    ''' <summary>Runs the body on the UI thread against a fresh database; rethrows what it throws.</summary>
    Public Sub Run(body As Action)
        If uiThread Is Nothing Then
            uiThread = New Thread(Sub()
                                      For Each a In work.GetConsumingEnumerable()
                                          a()
                                      Next
                                  End Sub)
            uiThread.IsBackground = True
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
        End If
        Dim err As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         File.Delete(DbFile)
                         body()
                     Catch ex As Exception
                         err = ex
                     Finally
                         CloseOpenForms()
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("the UI thread did not finish")
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    ''' <summary>When a form of the given name is shown (a modal dialog), runs the answer on it once.</summary>
    Public Sub WhenShown(formName As String, answer As Action(Of Form))
        Dim tim As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler tim.Tick, Sub()
                                 For Each f As Form In Application.OpenForms
                                     If f.Name = formName AndAlso f.Visible Then
                                         tim.Stop()
                                         tim.Dispose()
                                         answer(f)
                                         Return
                                     End If
                                 Next
                             End Sub
        tim.Start()
    End Sub

    ''' <summary>Answers the modal dialog of that type once it shows (Mono's folder browser and MsgBox forms
    ''' have no Name); the function returned tells whether it was shown.</summary>
    Public Function Answer(typeName As String, result As DialogResult) As Func(Of Boolean)
        Dim answered = False
        Dim tim As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler tim.Tick, Sub()
                                 For Each f As Form In Application.OpenForms
                                     If f.GetType().Name = typeName AndAlso f.Visible Then
                                         tim.Stop()
                                         tim.Dispose()
                                         answered = True
                                         f.DialogResult = result
                                         Return
                                     End If
                                 Next
                             End Sub
        tim.Start()
        Return Function() answered
    End Function

    ''' <summary>Raises a control's (or form's) event the way the user does: its protected On... method.</summary>
    Public Sub Raise(target As Object, onEvent As String, args As EventArgs)
        target.GetType().GetMethod(onEvent, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

    ''' <summary>Signs in through frmLogin as the user does.</summary>
    Public Sub SignIn(user As String, pass As String)
        Dim login = Forms.frmLogin
        login.Show()
        Pump()
        login.cmbUserNM.Text = user
        login.txtPW.Text = pass
        login.btnLogin.PerformClick()
        Pump()
    End Sub

    ''' <summary>Lets shown forms load and paint.</summary>
    Public Sub Pump()
        For i = 1 To 5
            Application.DoEvents()
        Next
    End Sub

    Private Sub CloseOpenForms()
        Dim open As New List(Of Form)
        For Each f As Form In Application.OpenForms
            open.Add(f)
        Next
        ' A default instance that was never shown (e.g. the main window behind a dialog) is not listed.
        For Each fld In GetType(techLoanAssist.My.MyProject.MyForms).GetFields()
            Dim f = TryCast(fld.GetValue(Forms), Form)
            If f IsNot Nothing AndAlso Not open.Contains(f) Then open.Add(f)
        Next
        For Each f In open
            f.Dispose()
        Next
    End Sub

    Public ReadOnly Property Forms As techLoanAssist.My.MyProject.MyForms
        Get
            Return techLoanAssist.My.MyProject.Forms
        End Get
    End Property

End Module

''' <summary>Answers every frmMessgage shown while it lives (Ok, or the other button) and keeps the texts.</summary>
Friend Class Messages
    Implements IDisposable
    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly tim As New Windows.Forms.Timer With {.Interval = 50}

    Public Sub New(Optional ok As Boolean = True)
        AddHandler tim.Tick, Sub()
                                 Dim msg = Ui.Forms.frmMessgage
                                 If Not msg.Visible Then Return
                                 Seen.Add(msg.lblMessage.Text)
                                 If ok Then msg.btnOk.PerformClick() Else msg.btnClose.PerformClick()
                             End Sub
        tim.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tim.Dispose()
    End Sub
End Class
