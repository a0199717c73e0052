''' <summary>
''' Covers the start of FormMain and the lookup of plan and room groups. The first test starts with
''' RateModule.exe moved away and answers DialogToolDownload through WhenShown, putting the file
''' back in Finally. The second starts through StartMain with two favourites. The third loads the
''' group files through the ModuleSystem calls, without a window.
''' </summary>
Public Class StartTests

    Public Sub New()
        CleanProgramDir()
    End Sub

    <Fact>
    Public Sub FirstStartSavesTheFlagOffersTheMissingModuleAndCloses()
        Dim offered As Boolean = False
        WhenShown(Of DialogToolDownload)(Sub(dialog)
                                             offered = True
                                             dialog.Cancel_Button.PerformClick()
                                         End Sub)
        Dim moduleFile As String = Path.Combine(ProgramDir, "RateModule.exe")
        ' The module is renamed so the start finds it missing; moving it back in Finally keeps it
        ' for the later tests.
        File.Move(moduleFile, moduleFile & ".bak")
        Dim main As New FormMain
        Try
            main.Show()
            ' The window is expected to close by itself once the download is declined.
            Assert.True(WaitFor(Function() main.IsDisposed))
        Finally
            File.Move(moduleFile & ".bak", moduleFile)
        End Try
        Assert.True(offered)
        Assert.True(RateCheckerR.My.Settings.FirstTime)
        ' The first start also writes ModuleSetting.txt with a month count of 3.
        Assert.Contains("GetMonthCount=3", ReadLines("ModuleSetting.txt"))
    End Sub

    <Fact>
    Public Sub LaterStartShowsThisMonthTheFavouritesAndThePrefectures()
        WriteFile("MyHotelList.csv", "101,札幌ホテル,北海道,札幌,hokkaido/sapporo,", "102,函館ホテル,北海道,函館,hokkaido/hakodate,")
        Dim main As FormMain = StartMain()

        Assert.Equal(Format(Now, "yyyy/MM"), main.lblMonth.Text)
        ' The list starts with "-", then each favourite as its id, four spaces and its name.
        Assert.Equal({"-", "101    札幌ホテル", "102    函館ホテル"}, main.cmbHotelName.Items.Cast(Of String)())
        Assert.Equal(47, main.cmbPref.Items.Count)
        Assert.Equal("北海道", main.cmbPref.Items(0))
        main.Close()
    End Sub

    <Fact>
    Public Sub GroupOfANameIsTheSavedOneAndEmptyWhenUnassigned()
        WriteFile("PlanGrpList.txt", "朝食付きプラン|朝食", "素泊まりプラン|未振分け", "禁煙ルーム限定|※非表示")
        WriteFile("RoomGrpList.txt", "和室10畳|和室")
        RateCheckerR.ModuleSystem.SettingSystemDir()
        RateCheckerR.ModuleSystem.LoadPlanGrpList()
        RateCheckerR.ModuleSystem.LoadRoomGrpList()

        Assert.Equal("朝食", RateCheckerR.ModuleSystem.ConvPlanGrp("朝食付きプラン"))
        ' 未振分け gives the same empty group as a name missing from the file.
        Assert.Equal("", RateCheckerR.ModuleSystem.ConvPlanGrp("素泊まりプラン"))
        Assert.Equal("※非表示", RateCheckerR.ModuleSystem.ConvPlanGrp("禁煙ルーム限定"))
        Assert.Equal("", RateCheckerR.ModuleSystem.ConvPlanGrp("夕食付きプラン"))
        Assert.Equal("和室", RateCheckerR.ModuleSystem.ConvRoomGrp("和室10畳"))
        ' Plan and room groups are looked up separately, so a plan name finds nothing among the
        ' rooms.
        Assert.Equal("", RateCheckerR.ModuleSystem.ConvRoomGrp("朝食付きプラン"))
    End Sub

End Class
