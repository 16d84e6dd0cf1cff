Imports System.Text
Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shared test helpers: a fresh HOME with the program's settings, and a pump that answers the
''' modal dialogs and message boxes the program opens.
''' </summary>
Public Module TestEnv
    Public ReadOnly SJis As Encoding = Encoding.GetEncoding("shift_jis")
    Public Home As String
    ''' <summary>Texts of the message boxes answered so far.</summary>
    Public Messages As New List(Of String)
    ''' <summary>How message boxes are answered.</summary>
    Public MsgAnswer As DialogResult = DialogResult.OK
    Private ReadOnly Handlers As New List(Of KeyValuePair(Of Type, Action(Of Form)))
    Private WithEvents Ticker As Timer
    Private ReadOnly Seen As New HashSet(Of Form)

    Public ReadOnly Property AppData As String
        Get
            Return Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        End Get
    End Property

    Public ReadOnly Property IniFolder As String
        Get
            Return AppData & "\Fenvibex\docsearch\ini"
        End Get
    End Property

    ''' <summary>The tests' own registry store (see NewHome).</summary>
    Private RegistryStore As String

    ''' <summary>A fresh HOME and registry; nothing of the program's settings yet.</summary>
    Public Function NewHome() As String
        ' Mono keeps the user's registry under the HOME the process started with (KeyHandler.user_store),
        ' which the HOME set below does not move: before the registry is first used, it is pointed at
        ' the tests' own store, so the running user's entries are left as they were.
        Dim userStore = GetType(Registry).Assembly.GetType("Microsoft.Win32.KeyHandler")?.GetField("user_store", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        If userStore IsNot Nothing AndAlso RegistryStore Is Nothing Then
            RegistryStore = Path.Combine(Path.GetTempPath(), "dstest_registry_" & Guid.NewGuid().ToString("N"))
            userStore.SetValue(Nothing, RegistryStore)
        End If
        Docsearch.ModalEnable.Register()
        Docsearch.MonoDatePicker.Register()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        ' Default instances made under an earlier HOME keep its paths: drop them all.
        Dim forms = Docsearch.My.MyProject.Forms
        For Each fld In forms.GetType().GetFields().Where(Function(x) GetType(Form).IsAssignableFrom(x.FieldType))
            If fld.GetValue(forms) IsNot Nothing Then CType(fld.GetValue(forms), Form).Dispose()
            fld.SetValue(forms, Nothing)
        Next
        Home = Path.Combine(Path.GetTempPath(), "dstest_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Home)
        Environment.SetEnvironmentVariable("HOME", Home)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Home, ".config"))
        Registry.CurrentUser.DeleteSubKeyTree("Software\Fenvibex", False)
        Messages.Clear()
        Handlers.Clear()
        If Ticker IsNot Nothing Then Ticker.Dispose()
        Ticker = Nothing
        ' A message box no test expects is answered OK, so a failure never hangs the run.
        AnswerMessages()
        Return Home
    End Function

    ''' <summary>A fresh HOME with the settings the setup wizard writes, and their folders.</summary>
    Public Sub NewInstalledHome()
        NewHome()
        For Each d As String In {"env", "log", "root", "db", "scan"}
            Directory.CreateDirectory(Dir(d))
        Next
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "項目定義_初期設定.csv"), Dir("env/項目定義_初期設定.csv"))
        Directory.CreateDirectory(IniFolder)
        File.WriteAllLines(IniFolder & "\SystemCommon.ini", {"[RkSystemCommon_Input]",
            "SysteminiFolder=""" & IniFolder & """", "SystemEnvFolder=""" & Dir("env") & """",
            "SystemLogFolder=""" & Dir("log") & """"}, SJis)
        File.WriteAllLines(IniFolder & "\SystemCtl.ini", {"[DocSearchCtl_Input]", "CtlMode=Exec",
            "StorageRootPath=""" & Dir("root") & """", "DBFolderPath=""" & Dir("db") & """",
            "ScanFolderPath=""" & Dir("scan") & """", "ScanPop=0", "CheckNewVersion=0"}, SJis)
    End Sub

    ''' <summary>A folder of the test's HOME.</summary>
    Public Function Dir(name As String) As String
        Return Path.Combine(Home, name)
    End Function

    ''' <summary>Runs act on the next shown form of type T (a modal dialog the code opens).</summary>
    Public Sub WhenShown(Of T As Form)(act As Action(Of T))
        Handlers.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) act(CType(f, T))))
        AnswerMessages(MsgAnswer)
    End Sub

    ''' <summary>Accepts the next file or folder dialog (under Mono a CommonDialog+DialogForm) with the
    ''' FileName / SelectedPath that the test set before, as a person pressing its OK button.</summary>
    Public Sub WhenDialogShown()
        Dim t = GetType(CommonDialog).GetNestedType("DialogForm", Reflection.BindingFlags.NonPublic)
        GetType(TestEnv).GetMethod("WhenShown").MakeGenericMethod(t).Invoke(Nothing, {New Action(Of Form)(Sub(f) f.AcceptButton.PerformClick())})
    End Sub

    ''' <summary>Answers message boxes with the given result until the test ends.</summary>
    Public Sub AnswerMessages(Optional answer As DialogResult = DialogResult.OK)
        MsgAnswer = answer
        If Ticker Is Nothing Then
            Ticker = New Timer With {.Interval = 250}
            Ticker.Start()
        End If
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse f.IsDisposed Then Continue For
            ' Acts one tick after a form is first seen, as a person would, once it has settled.
            If Seen.Add(f) Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(MessageText(f))
                f.DialogResult = MsgAnswer
                Continue For
            End If
            Dim h = Handlers.FirstOrDefault(Function(p) p.Key.IsInstanceOfType(f))
            If h.Key IsNot Nothing Then
                Handlers.Remove(h)
                h.Value.Invoke(f)
                Exit For
            End If
        Next
    End Sub

    Private Function MessageText(f As Form) As String
        Dim fld = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(fld Is Nothing, f.Text, CStr(fld.GetValue(f)))
    End Function

    ''' <summary>Runs a message loop (as the program's own loop runs) until cond holds or the time runs out.</summary>
    Public Function WaitFor(cond As Func(Of Boolean), Optional ms As Integer = 10000) As Boolean
        Dim ctx As New ApplicationContext()
        Dim sw = Diagnostics.Stopwatch.StartNew()
        Dim t As New Timer With {.Interval = 20}
        AddHandler t.Tick, Sub()
                               If cond() OrElse sw.ElapsedMilliseconds > ms Then
                                   t.Stop()
                                   ctx.ExitThread()
                               End If
                           End Sub
        t.Start()
        Application.Run(ctx)
        t.Dispose()
        Return cond()
    End Function

    ''' <summary>Calls a form's private member by name (handlers and routines).</summary>
    Public Function CallPrivate(target As Object, name As String, ParamArray args() As Object) As Object
        Dim m = target.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance)
        If args.Length = 0 AndAlso m.GetParameters().Length = 2 Then args = {target, EventArgs.Empty}
        Return m.Invoke(target, args)
    End Function

    ''' <summary>Reads a form's private field by name.</summary>
    Public Function Field(target As Object, name As String) As Object
        Return target.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(target)
    End Function
End Module
