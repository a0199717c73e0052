''' <summary>
''' Tests check FormMain's status label and progress bars against the files the module leaves in the
''' program folder: the start monitor, the time stamp and the Par progress files.
''' </summary>
Public Class GetNowTests

    Public Sub New()
        CleanProgramDir()
    End Sub

    <Fact>
    Public Sub GetNowStartsTheModuleAndTheStatusShowsTheTimeStampItWrote()
        Dim main As FormMain = StartMain()

        ' The stub module deletes StartMoniter.txt and writes TimeStamp.txt, after which the label
        ' shows that stamp and TimerDownload stops.
        main.btnGetNow.PerformClick()
        Assert.True(WaitFor(Function() File.Exists(Path.Combine(ProgramDir, "TimeStamp.txt"))))
        Assert.False(File.Exists(Path.Combine(ProgramDir, "StartMoniter.txt")))
        Assert.True(WaitFor(Function() main.lblTimeStamp.Text.StartsWith("最終更新日時")))
        Assert.Equal("最終更新日時 [" & ReadLines("TimeStamp.txt")(0) & "]", main.lblTimeStamp.Text)
        Assert.False(main.TimerDownload.Enabled)
        main.Close()
    End Sub

    <Fact>
    Public Sub ProgressFilesGiveThePercentagesAndBars()
        ' The totals give 3+6 of 9+9, which is 50.0% overall. Per file the values are 3/9 = 33%
        ' and 6/9 = 66%, so the fraction is cut, not rounded.
        WriteFile(Path.Combine("Par", "M01-3-9-1-3.rtp"))
        WriteFile(Path.Combine("Par", "M02-6-9-2-3.rtp"))
        Dim main As FormMain = StartMain()

        Assert.Equal("データ取得中[50.0%]", main.lblTimeStamp.Text)
        Assert.Equal({"33%", "66%", "50%"}, {main.lblPB1.Text, main.lblPrg2.Text, main.lblPrg0.Text})
        Assert.Equal({27, 13, 20}, {main.lblPrg1.Top, main.lblPrg2.Top, main.lblPrg0.Top})
        Assert.True(main.TimerDownload.Enabled)

        File.Delete(Path.Combine(ProgramDir, "Par", "M01-3-9-1-3.rtp"))
        File.Delete(Path.Combine(ProgramDir, "Par", "M02-6-9-2-3.rtp"))
        ' With no progress files, StartMoniter.txt alone makes the status read 開始待ち. Once it is
        ' gone, the time stamp shows and the progress panel hides.
        WriteFile("StartMoniter.txt")
        WriteFile("TimeStamp.txt", "2026/12/15 10:00:00")
        main.btnScan.PerformClick()
        Assert.Equal("データ取得中 [開始待ち]", main.lblTimeStamp.Text)

        File.Delete(Path.Combine(ProgramDir, "StartMoniter.txt"))
        main.btnScan.PerformClick()
        Assert.Equal("最終更新日時 [2026/12/15 10:00:00]", main.lblTimeStamp.Text)
        Assert.False(main.pnlProgress.Visible)
        main.Close()
    End Sub

End Class
