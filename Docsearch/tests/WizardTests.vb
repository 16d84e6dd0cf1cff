Imports Docsearch
Imports Docsearch.My

Public Class WizardTests
    ''' <summary>
    ''' Step 5's finish calls Application.Exit. Under Mono the modal loops of the steps before it
    ''' (their forms already disposed) then wait for a quit message that never comes; this posts one
    ''' per tick to a live window until the wizard has returned. As each of those loops ends, Mono
    ''' raises FormClosing on its disposed step, so the steps' abort questions appear; they are answered No.
    ''' </summary>
    Private Function ReleaseLoops() As Timer
        ' The hidden form only provides a live window handle to post to; its handle is created on
        ' first access.
        Dim live As New Form
        Dim asm = GetType(Form).Assembly
        Dim msg = asm.GetType("System.Windows.Forms.Msg")
        ' XplatUI.PostMessage and its Msg enum are internal to the Mono WinForms assembly, so they
        ' are reached by reflection with the exact parameter types.
        Dim post = asm.GetType("System.Windows.Forms.XplatUI").GetMethod("PostMessage", Reflection.BindingFlags.NonPublic Or
            Reflection.BindingFlags.Static, Nothing, {GetType(IntPtr), msg, GetType(IntPtr), GetType(IntPtr)}, Nothing)
        ' The integer is converted into the internal Msg enum, because PostMessage takes that
        ' type.
        Dim quit = [Enum].ToObject(msg, &H12)
        Dim t As New Timer With {.Interval = 200}
        ' A quit message is posted every 200 ms until the caller disposes the timer, because each
        ' waiting modal loop ends on one.
        AddHandler t.Tick, Sub() post.Invoke(Nothing, {live.Handle, quit, IntPtr.Zero, IntPtr.Zero})
        t.Start()
        Return t
    End Function

    <Fact>
    Public Sub WizardSavesSettingsAndTheNextStartOpensTheMenu()
        NewHome()
        Dim release As Timer = Nothing
        WhenShown(Of Frm_envstep1)(Sub(f)
                                       f.txb_envfolder.Text = Dir("env")
                                       ' Next is queued with BeginInvoke so the handler and its
                                       ' tick return before the next step's modal loop starts. The
                                       ' steps 2–4 handlers do the same.
                                       f.BeginInvoke(New Action(AddressOf f.btn_Next.PerformClick))
                                   End Sub)
        WhenShown(Of Frm_envstep2)(Sub(f)
                                       f.txb_logfolder.Text = Dir("log")
                                       f.BeginInvoke(New Action(AddressOf f.btn_Next.PerformClick))
                                   End Sub)
        WhenShown(Of Frm_envstep3)(Sub(f)
                                       f.txb_StorageRootPath.Text = Dir("root")
                                       f.BeginInvoke(New Action(AddressOf f.btn_Next.PerformClick))
                                   End Sub)
        WhenShown(Of Frm_envstep4)(Sub(f)
                                       f.txb_DBfolder.Text = Dir("db")
                                       f.BeginInvoke(New Action(AddressOf f.btn_Next.PerformClick))
                                   End Sub)
        WhenShown(Of Frm_envstep5)(Sub(f)
                                       f.txb_Scanfolder.Text = Dir("scan")
                                       ' Save is called directly. Its success is shown by the
                                       ' finish button becoming visible.
                                       CallPrivate(f, "btn_Set_m_Click")
                                       Assert.True(f.btn_End_m.Visible)
                                       f.BeginInvoke(New Action(Sub()
                                                                    ' Finishing calls Application.Exit, which leaves the
                                                                    ' earlier steps' loops waiting. From here on message
                                                                    ' boxes are answered No for the steps' abort
                                                                    ' questions, and ReleaseLoops ends those loops.
                                                                    CallPrivate(f, "btn_End_m_Click")
                                                                    AnswerMessages(DialogResult.No)
                                                                    release = ReleaseLoops()
                                                                End Sub))
                                   End Sub)
        ' Yes accepts the setup offer and every box up to the finish.
        AnswerMessages(DialogResult.Yes)
        ' Show returns only after the wizard has run to its end, so release has been set by then.
        MyProject.Forms.Frm_main.Show()
        ' Disposing the timer stops the quit messages before the second start.
        release.Dispose()
        ' The completion notice is the second message box answered.
        Assert.Contains("動作環境セットアップを完了しました", Messages(1))

        For Each d As String In {"env", "log", "root", "db", "scan"}
            Assert.True(Directory.Exists(Dir(d)), d)
        Next
        ' Finishing must remove the wizard's temporary settings file.
        Assert.False(File.Exists(IniFolder & "\TempSystemctl.ini"))
        Assert.Equal("KeyItem8,0,,T,,0,0", File.ReadAllLines(Dir("env/項目定義_初期設定.csv")).Last())
        ' Mono's File.Exists ignores MONO_IOMAP's case mapping: the files must carry the readers' names.
        Assert.True(File.Exists(IniFolder & "\SystemCommon.ini"))
        ' The saved control file must match this exactly, line for line in Shift_JIS, with
        ' CheckNewVersion=1.
        Assert.Equal({"[DocSearchCtl_Input]", "CtlMode=Exec", "StorageRootPath=""" & Dir("root") & """",
                      "DBFolderPath=""" & Dir("db") & """", "ScanFolderPath=""" & Dir("scan") & """",
                      "ScanPop=0", "CheckNewVersion=1"}, File.ReadAllLines(IniFolder & "\SystemCtl.ini", SJis))

        ' The next start: the main window reads what the wizard wrote and opens the menu (trial).
        Messages.Clear()
        Dim main = MyProject.Forms.Frm_main
        main.Show()
        ' A configured start must reach the menu without any message box, as checked below.
        Assert.True(WaitFor(Function() main.Pic_DocSearch.Visible))
        Assert.Equal("", main.ErrMsg1.Text)
        Assert.Equal(Dir("env"), CStr(Field(main, "System_Env_Folder")))
        Assert.Equal(Dir("log"), CStr(Field(main, "System_Log_Folder")))
        Assert.Empty(Messages)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub Step4KeepsTheKeysAfterAMissingOneAndStep5ShowsAFailedSave()
        NewHome()
        Directory.CreateDirectory(IniFolder)
        ' The temporary file lacks the environment-folder line, so step 4 meets a missing key
        ' before the ones it must keep.
        File.WriteAllLines(IniFolder & "\TempSystemctl.ini", {"SystemLogFolder=""" & Dir("log") & """",
            "StorageRootPath=""" & Dir("root") & """"}, SJis)   ' 環境フォルダの行がない
        Dim afterSave As List(Of String) = Nothing, finish As Boolean = True
        ' The handler runs once step 5 is open. It saves and records the messages and the finish
        ' button, then disposes the form to end its modal loop.
        WhenShown(Of Frm_envstep5)(Sub(f) f.BeginInvoke(New Action(Sub()
                                                                        f.txb_Scanfolder.Text = Dir("scan")
                                                                        CallPrivate(f, "btn_Set_m_Click")
                                                                        afterSave = Messages.ToList()
                                                                        finish = f.btn_End_m.Visible
                                                                        f.Dispose()
                                                                    End Sub)))
        AnswerMessages()
        Dim step4 = MyProject.Forms.Frm_envstep4
        step4.Show()
        step4.txb_DBfolder.Text = Dir("db")
        ' Next opens step 5 modally, so this call returns only after the handler above has
        ' disposed it.
        step4.btn_Next.PerformClick()
        Assert.Contains("SystemLogFolder=""" & Dir("log") & """", File.ReadAllLines(IniFolder & "\TempSystemctl.ini", SJis))
        ' A failed save shows exactly one message and leaves the finish button hidden.
        Assert.Single(afterSave)
        Assert.False(finish)
    End Sub

    <Fact>
    Public Sub BackFromStep4ReopensStep3WithItsSavedFolder()
        NewHome()
        Directory.CreateDirectory(IniFolder)
        File.WriteAllLines(IniFolder & "\TempSystemctl.ini", {"SystemEnvFolder=""" & Dir("env") & """",
            "SystemLogFolder=""" & Dir("log") & """", "StorageRootPath=""" & Dir("root") & """"}, SJis)
        Dim shown As String = Nothing
        ' Step 3 is read as soon as it is shown and then disposed, which ends its modal loop.
        WhenShown(Of Frm_envstep3)(Sub(f)
                                       shown = f.txb_StorageRootPath.Text
                                       f.Dispose()
                                   End Sub)
        Dim step4 = MyProject.Forms.Frm_envstep4
        step4.Show()
        ' Back must reopen step 3 filled from the temporary file and close step 4.
        step4.btn_Returen.PerformClick()
        Assert.Equal(Dir("root"), shown)
        Assert.True(step4.IsDisposed)
    End Sub
End Class
