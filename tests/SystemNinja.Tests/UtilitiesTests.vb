Imports System.IO
Imports System.Ninja.Utilities
Imports Xunit

Public Class UtilitiesTests

    <Fact>
    Public Sub GetDetailsDescribesKnownEntriesAndNamesTheRestUnknown()
        Dim startup As New Startup
        Assert.Equal("热门的BitTorrent客户端，可以安全地删除，以提高性能和降低互联网带宽的使用。", startup.GetDetails("uTorrent"))
        Assert.Equal("开始同步您的Dropbox文件夹中的文件的服务。", startup.GetDetails("Dropbox.lnk"))
        Assert.Equal("谷歌更新组件。可以安全地删除。", startup.GetDetails("C:\Windows\System32\Tasks\GoogleUpdateTaskMachineUA"))
        ' A name matching no entry gets the fixed unknown-item text instead of an exception or an
        ' empty string.
        Assert.Equal("未知的项目。", startup.GetDetails("NoSuchEntry"))
    End Sub

    <Fact>
    Public Sub ProcessRunningFindsAStartedProcessOnly()
        Dim util As New UtilFunctions
        ' Runs the real sleep command for 30 seconds, so the host needs it on its path; Kill ends
        ' it before Using disposes the handle.
        Using sleeper As Process = Process.Start("sleep", "30")
            ' SpinUntil polls for up to 5 seconds, since the new process may not be listed at
            ' once.
            Assert.True(Threading.SpinWait.SpinUntil(Function() util.ProcessRunning("sleep"), 5000))
            Assert.False(util.ProcessRunning("no-such-process-" & Guid.NewGuid().ToString("N")))
            sleeper.Kill()
        End Using
    End Sub

    <Fact>
    Public Sub DeleteIfPermittedRemovesAFileAndIgnoresAMissingOne()
        Dim util As New UtilFunctions
        ' GetTempFileName creates an empty file, so the first call has something real to delete.
        Dim file As String = Path.GetTempFileName()
        util.DeleteIfPermitted(file)
        Assert.False(IO.File.Exists(file))
        ' The file is gone by now; this test passes only if this call does not throw.
        util.DeleteIfPermitted(file)
    End Sub

End Class
