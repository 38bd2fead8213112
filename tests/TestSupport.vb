Imports System.Data.SqlClient

''' <summary>
''' Shared by the tests: logs in with the seeded account through the program's own start and login,
''' runs plain SQL for set-up and checks, and answers the modal message boxes a job shows.
''' </summary>
Public Module TestSupport

    Public Const SeedLogin As String = "admin"
    Public Const SeedPassword As String = "wincm"

    ''' <summary>The program's default form instances (its My.Forms), as the program's own code reaches them.</summary>
    Friend ReadOnly Property ProgramForms As Global.WinCM.My.MyProject.MyForms
        Get
            Return Global.WinCM.My.MyProject.Forms
        End Get
    End Property

    Private oWatchdog As Threading.Thread

    ''' <summary>
    ''' A modal window that no test answers would stop the whole run: after ten seconds it is
    ''' closed, so that test fails on its checks instead of hanging.
    ''' </summary>
    Private Sub StartWatchdog()
        If oWatchdog IsNot Nothing Then Exit Sub
        oWatchdog = New Threading.Thread(Sub()
                                             Dim seen As New Dictionary(Of Form, Date)
                                             Do
                                                 Threading.Thread.Sleep(1000)
                                                 For Each f As Form In OpenFormsNow()
                                                     If Not f.Modal Then Continue For
                                                     If Not seen.ContainsKey(f) Then seen(f) = Now
                                                     If Now - seen(f) > TimeSpan.FromSeconds(10) Then f.BeginInvoke(Sub() f.DialogResult = DialogResult.Cancel)
                                                 Next
                                             Loop
                                         End Sub) With {.IsBackground = True}
        oWatchdog.Start()
    End Sub

    ''' <summary>
    ''' A copy of the open forms. The program's workers and the watchdog run off the forms' thread, so
    ''' the list can change while it is read: then it is read again.
    ''' </summary>
    Friend Function OpenFormsNow() As List(Of Form)
        Do
            Try
                Return Application.OpenForms.Cast(Of Form).ToList
            Catch ex As InvalidOperationException
            End Try
        Loop
    End Function

    ''' <summary>Logs in as the program does from the welcome page.</summary>
    Public Sub Login()
        StartWatchdog()
        ' Mono keeps one mouse-hover timer for all threads. The pointer waits in the screen's corner, where
        ' no window opens, so the windows that the program's workers open (frmWait) don't race the tests'
        ' thread on that timer.
        Cursor.Position = New Point(Screen.PrimaryScreen.Bounds.Right - 1, Screen.PrimaryScreen.Bounds.Bottom - 1)
        ' As the program's message loop does between two clicks: the worker that the last comment
        ' started (AddMessage) ends before a test can start it again.
        Do While frmUpdatesGlobal IsNot Nothing AndAlso frmUpdatesGlobal.BackgroundWorker1.IsBusy
            Application.DoEvents()
        Loop
        If strCurrentConn <> "" AndAlso sGlobalCustomerID <> "" Then Exit Sub
        GetDatabasesConnections()
        Assert.True(LoginProcess(SeedLogin, SeedPassword, aGlobalServerData(1, 2)))
    End Sub

    Public Function Scalar(ByVal sSql As String, ParamArray aValues() As Object) As Object
        Using con As New SqlConnection(strCurrentConn)
            Dim cmd As New SqlCommand(sSql, con)
            For i As Integer = 0 To aValues.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, aValues(i))
            Next
            con.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Runs action while a timer on the same thread closes every modal window that opens
    ''' (message boxes and dialogs), and returns the texts of the message boxes it closed.
    ''' </summary>
    Public Function AnswerDialogs(ByVal action As Action, Optional ByVal result As DialogResult = DialogResult.OK) As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 200}
        Dim before As List(Of Form) = OpenFormsNow()
        AddHandler t.Tick, Sub()
                               For Each f As Form In OpenFormsNow()
                                   If Not before.Contains(f) AndAlso f.Modal Then
                                       ' Mono's message box draws its text itself and keeps it in a private field.
                                       Dim sText = f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(fi) fi.FieldType Is GetType(String)).Select(Function(fi) CStr(fi.GetValue(f)))
                                       texts.Add(String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text).Concat(sText)) & " " & f.Text)
                                       f.DialogResult = result
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return texts
    End Function

End Module
