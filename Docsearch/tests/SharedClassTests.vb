''' <summary>
''' Tests the shared helper classes one at a time against a fresh HOME. PutDBlist writes a list file
''' and StackDBlist appends its lines, both in Shift_JIS. Common reads the folder paths from
''' SystemCommon.ini without their quotes, and GetSystemCtlini reads the mode and two file names
''' from SystemCtl.ini. TofileCountUp proposes a numbered name for an existing file. Each test
''' begins with NewHome or NewInstalledHome, so no file from one test is seen by another.
''' </summary>
Public Class SharedClassTests
    <Fact>
    Public Sub ListsRoundTripInShiftJisAndAMissingFileLeavesTheListAsItIs()
        NewHome()
        Dim file = Dir("文書の種類.csv")
        Call New PutMasterlist.PutMasterlist().PutDBlist(file, New List(Of String) From {"請求書", "見積書,㈱テスト"})
        ' Every item, the last included, is written with a line ending, and a comma inside an item
        ' is kept as text.
        Assert.Equal(SJis.GetBytes("請求書" & Environment.NewLine & "見積書,㈱テスト" & Environment.NewLine), IO.File.ReadAllBytes(file))
        Dim list As New List(Of String) From {"既存"}
        Dim master As New StackMasterlist.StackMasterlist()
        master.StackDBlist(file, list)
        ' A missing file adds nothing and leaves the earlier entries in place.
        master.StackDBlist(Dir("none.csv"), list)
        Assert.Equal({"既存", "請求書", "見積書,㈱テスト"}, list)
    End Sub

    <Fact>
    Public Sub CommonReadsTheFoldersWithoutQuotes()
        NewInstalledHome()
        Dim common As New StfSystemcommon.getcommon()
        common.Common(IniFolder)
        Assert.Equal(IniFolder, common.sysini)
        Assert.Equal(Dir("env"), common.sysenv)
        Assert.Equal(Dir("log"), common.syslog)
    End Sub

    <Fact>
    Public Sub ControlSettingsReadTheTwoFileNames()
        NewHome()
        File.WriteAllLines(Dir("SystemCtl.ini"), {"[DocSearchCtl_Input]", "CtlMode=Exec", "SiirsakiFileName=仕入先.csv", "KasyoCDFileName=箇所CD.csv"}, SJis)
        Dim ctl As New CynoLor.GetSystemCtlini()
        ctl.SystemCtl(Home)
        Assert.Equal({"Exec", "仕入先.csv", "箇所CD.csv"}, {ctl.CtlMode, ctl.SiirsakiFileName, ctl.KasyoCDFileName})
    End Sub

    <Fact>
    Public Sub CountUpKeepsANameThatStartsWithAnUnderscore()
        NewHome()
        File.WriteAllText(Dir("_見積.pdf"), "")
        Dim newName As Object = Nothing, result As Object = Nothing
        Call New SameNameReplace.SameNameReplace().TofileCountUp(Dir("_見積.pdf"), newName, result)
        Assert.Equal(0, result)
        ' "_見積.pdf" becomes "_見積_0002.pdf" with result 0. The leading underscore survives and the
        ' count starts at 0002.
        Assert.Equal(Home & "\_見積_0002.pdf", newName)
    End Sub
End Class
