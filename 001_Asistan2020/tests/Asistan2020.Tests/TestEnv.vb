Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

' The program keeps its state in globals, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: one UI thread for every form, a fresh Data folder, the licence gate,
''' plain database reads and answers to the program's dialogs and message boxes.
''' </summary>
Friend Module TestEnv

    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private UiThread As Thread
    Private DialogTimer As System.Windows.Forms.Timer
    Private ReadOnly Handlers As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private ReadOnly Handled As New HashSet(Of Form)
    Private HandlerFailure As ExceptionDispatchInfo
    Private Stuck As String

    ''' <summary>The message boxes shown since the last NewData, as "caption|text".</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Answers for the next message boxes; when empty, Yes where offered, else OK.</summary>
    Public ReadOnly MsgAnswers As New Queue(Of MsgBoxResult)

    ''' <summary>Runs body on the UI thread all tests share and rethrows what it threw.</summary>
    Public Sub Ui(ByVal body As Action)
        If Stuck IsNot Nothing Then Throw New TimeoutException("An earlier test left the UI thread stuck: " & Stuck)
        If UiThread Is Nothing Then
            UiThread = New Thread(Sub()
                                      ' With no entry assembly under the test runner, My.Application.Info would
                                      ' describe Microsoft.VisualBasic itself: point it at the program.
                                      Dim App = GetType(MDIForm1).Assembly.GetType("Asistan2020.My.MyProject").GetProperty("Application", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
                                      GetType(ApplicationServices.ApplicationBase).GetField("m_AssemblyInfo", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(App, New ApplicationServices.AssemblyInfo(GetType(MDIForm1).Assembly))
                                      DialogTimer = New System.Windows.Forms.Timer With {.Interval = 50}
                                      AddHandler DialogTimer.Tick, AddressOf AnswerDialogs
                                      DialogTimer.Start()
                                      For Each a In Work.GetConsumingEnumerable()
                                          a()
                                      Next
                                  End Sub) With {.IsBackground = True}
            UiThread.SetApartmentState(ApartmentState.STA)
            UiThread.Start()
        End If
        Dim Failure As ExceptionDispatchInfo = Nothing
        Dim Done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         Failure = ExceptionDispatchInfo.Capture(ex)
                     Finally
                         CloseForms()
                         Done.Set()
                     End Try
                 End Sub)
        If Not Done.Wait(TimeSpan.FromMinutes(2)) Then
            ' The UI thread is stuck in a dialog: the tests after this one fail at once.
            Stuck = "UI work did not finish: " & String.Join(" / ", Messages)
            Throw New TimeoutException(Stuck)
        End If
        If Failure Is Nothing Then Failure = HandlerFailure
        HandlerFailure = Nothing
        If Failure IsNot Nothing Then Failure.Throw()
    End Sub

    ''' <summary>
    ''' A fresh Data folder holding what 001_Asistan2020/Data ships (the database is made from
    ''' A2020A.sql on first use); GloAppPath points at it and the sabitler settings are read.
    ''' Also clears the dialog state.
    ''' </summary>
    Public Function NewData() As String
        Dim Dir = Path.Combine(Path.GetTempPath(), "a2020t_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Dir)
        For Each f In Directory.GetFiles(ShippedData())
            If Not f.EndsWith(".mdb") Then File.Copy(f, Path.Combine(Dir, Path.GetFileName(f)))
        Next
        GloAppPath = Dir
        Messages.Clear() : MsgAnswers.Clear() : Handlers.Clear() : Handled.Clear()
        ' The settings start-up reads from sabitler (sabit_oku), as a freshly started program has them.
        GetType(MDIForm1).GetMethod("sabit_oku", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Forms.MDIForm1, Nothing)
        Return Dir
    End Function

    ''' <summary>The program's default form instances (Forms.MDIForm1, ...), as its own code reaches them.</summary>
    Public Function Forms() As Global.Asistan2020.My.MyProject.MyForms
        Return Global.Asistan2020.My.MyProject.Forms
    End Function

    ''' <summary>The main window shown without its start-up (database, settings, login), so MDI children open.</summary>
    Public Sub ShowMain()
        Dim Main = Forms.MDIForm1
        If Main.Visible Then Return
        GetType(Form).GetEvent("Load").RemoveEventHandler(Main, [Delegate].CreateDelegate(GetType(EventHandler), Main, "MDIForm1_Load"))
        Main.Show()
    End Sub

    ''' <summary>The program's folder (My.Application.Info.DirectoryPath): the test output.</summary>
    Public Function ProgramDir() As String
        Return Path.GetDirectoryName(GetType(MDIForm1).Assembly.Location)
    End Function

    ''' <summary>001_Asistan2020/Data of this checkout.</summary>
    Public Function ShippedData() As String
        Dim d = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        Do Until Directory.Exists(Path.Combine(d.FullName, "001_Asistan2020", "Data"))
            d = d.Parent
        Loop
        Return Path.Combine(d.FullName, "001_Asistan2020", "Data")
    End Function

    ''' <summary>
    ''' Puts the tests behind the licence check: after a form's own TstKey call, the 21 letters
    ''' the licensed program finds at Q(W) to Q(W + 20).
    ''' </summary>
    Public Sub OpenLicenceGate()
        For k = 0 To 20
            Q(W + k) = CShort(97 + k)
        Next
    End Sub

    ''' <summary>
    ''' The program's own OleDb type (the Jet stand-in compiled into it); the tests see
    ''' System.Data's too, so they reach the program's by name and call it late bound.
    ''' </summary>
    Private Function Jet(ByVal name As String, ParamArray args() As Object) As Object
        Return Activator.CreateInstance(GetType(MDIForm1).Assembly.GetType("System.Data.OleDb." & name), args)
    End Function

    ''' <summary>
    ''' Runs sql on the current database with args as its ? parameters: a SELECT gives the first
    ''' column of its first row (or Nothing), anything else the number of rows it changed.
    ''' </summary>
    Public Function Scalar(ByVal sql As String, ParamArray args() As Object) As Object
        Using Conn As IDisposable = Jet("OleDbConnection", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb")
            CObj(Conn).Open()
            Dim Cmd = Jet("OleDbCommand", sql, Conn)
            For Each a In args
                Cmd.Parameters.AddWithValue("?", a)
            Next
            If sql.TrimStart().StartsWith("SELECT", StringComparison.OrdinalIgnoreCase) Then Return Cmd.ExecuteScalar()
            Return Cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>The rows of sql on the current database.</summary>
    Public Function Rows(ByVal sql As String) As DataTable
        Using Conn As IDisposable = Jet("OleDbConnection", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & GloAppPath & "\A2020A.mdb")
            Dim Table As New DataTable()
            Dim Adapter = Jet("OleDbDataAdapter")
            Adapter.SelectCommand = Jet("OleDbCommand", sql, Conn)
            Adapter.Fill(Table)
            Return Table
        End Using
    End Function

    ''' <summary>Runs handler on the next form of type T that shows (a modal dialog, say).</summary>
    Public Sub Answer(Of T As Form)(ByVal handler As Action(Of T))
        Answer(GetType(T), Sub(f) handler(CType(f, T)))
    End Sub

    ''' <summary>The same for a form type the tests can't name (Mono's file dialog window, say).</summary>
    Public Sub Answer(ByVal formType As Type, ByVal handler As Action(Of Form))
        Handlers.Add(New KeyValuePair(Of Type, Action(Of Form))(formType, handler))
    End Sub

    ''' <summary>The last message box text shown, or "".</summary>
    Public Function LastMessage() As String
        Return If(Messages.Count = 0, "", Messages(Messages.Count - 1))
    End Function

    Private Sub AnswerDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not f.Visible OrElse Handled.Contains(f) Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Handled.Add(f)
                Dim Fld = Function(n As String) f.GetType().GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                Messages.Add(f.Text & "|" & CStr(Fld("msgbox_text")))
                Dim Buttons = CType(Fld("msgbox_buttons"), MessageBoxButtons)
                If MsgAnswers.Count > 0 Then
                    f.DialogResult = CType(MsgAnswers.Dequeue(), DialogResult)
                ElseIf Buttons = MessageBoxButtons.YesNo Or Buttons = MessageBoxButtons.YesNoCancel Then
                    f.DialogResult = DialogResult.Yes
                Else
                    f.DialogResult = DialogResult.OK
                End If
                Continue For
            End If
            Dim i = Handlers.FindIndex(Function(h) h.Key.IsInstanceOfType(f))
            If i >= 0 Then
                Dim h = Handlers(i).Value
                Handlers.RemoveAt(i)
                Handled.Add(f)
                ' Run outside this tick, so message boxes the handler opens are answered too.
                f.BeginInvoke(New Action(Sub()
                                             Try
                                                 h(f)
                                             Catch ex As Exception
                                                 ' A failed check inside a dialog fails the test instead of leaving it open.
                                                 HandlerFailure = ExceptionDispatchInfo.Capture(ex)
                                                 f.Close()
                                             End Try
                                         End Sub))
            End If
        Next
    End Sub

    ''' <summary>Closes what a test left open, so the next one starts with no window.</summary>
    Private Sub CloseForms()
        For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
            If f.Modal Then Continue For
            f.Dispose()
        Next
        ' The main window too when it was never shown: the next test starts with a fresh one.
        Forms.MDIForm1 = Nothing
        Handled.Clear()
    End Sub

End Module
