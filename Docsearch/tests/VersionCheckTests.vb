Imports Docsearch.My

Public Class VersionCheckTests
    ''' <summary>Starts the stub update server answering the given newest version; returns it.</summary>
    Private Shared Function StartServer(version As String) As Process
        ' Random.Next excludes its upper bound, so the port lies in 20000–39999.
        Dim port = New Random().Next(20000, 40000)
        File.WriteAllText(Dir("latest.txt"), version)
        ' The stub script is found five folders above the test output, with separators converted
        ' for the running platform.
        Dim script = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..\..\..\..\..\stubs\vupserver.py".Replace("\", Path.DirectorySeparatorChar)))
        Dim server = Process.Start(New ProcessStartInfo("python3", $"""{script}"" {port} ""{Dir("latest.txt")}""") With {.UseShellExecute = False})
        ' VersionCheck.ini points the program at the stub on the loopback address.
        File.WriteAllLines(IniFolder & "\VersionCheck.ini", {$"VupServerURL=""http://127.0.0.1:{port}/"""})
        ' The pause gives the Python process time to start listening. Nothing checks that it
        ' actually did.
        Threading.Thread.Sleep(1500)
        Return server
    End Function

    Private Shared Function StartMain(version As String, answer As String) As Docsearch.Frm_main
        NewInstalledHome()
        File.WriteAllText(IniFolder & "\SystemCtl.ini", File.ReadAllText(IniFolder & "\SystemCtl.ini").Replace("CheckNewVersion=0", "CheckNewVersion=1"))
        ' A Nothing version starts no server and writes no VersionCheck.ini.
        Dim server = If(version Is Nothing, Nothing, StartServer(version))
        Dim shownText As String = Nothing
        WhenShown(Of Docsearch.Frm_VupDownLoad)(Sub(f)
                                                     shownText = f.lb_VupMsg.Text
                                                     ' Any answer other than "continue", Nothing
                                                     ' included, clicks End. So an update dialog that
                                                     ' should not appear ends main and fails the menu
                                                     ' assertion.
                                                     If answer = "continue" Then f.btn_Continue.PerformClick() Else f.btn_End.PerformClick()
                                                 End Sub)
        Dim main = MyProject.Forms.Frm_main
        main.Show()
        ' Main either closes (End chosen) or reaches its menu; the wait ends at whichever comes
        ' first.
        WaitFor(Function() main.IsDisposed OrElse main.btn_exec.Visible)
        If server IsNot Nothing Then server.Kill()
        If answer IsNot Nothing Then Assert.Contains("V3L21R01", shownText)
        Return main
    End Function

    <Fact>
    Public Sub NewerVersionShowsTheDialogAndTheChoiceDecides()
        Dim main = StartMain("V3L21R01", "continue")
        Assert.True(main.btn_exec.Visible)
        main.Dispose()
        main = StartMain("V3L21R01", "end")
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub SameVersionOrNoServerGoesStraightToTheMenu()
        ' V3L20R16 is answered as the newest version and so must count as not newer. Nothing runs
        ' with no server at all.
        For Each version In {"V3L20R16", Nothing}
            Dim main = StartMain(version, Nothing)
            Assert.True(main.btn_exec.Visible)
            main.Dispose()
        Next
    End Sub
End Class
