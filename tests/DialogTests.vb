''' <summary>
''' Tests drive RateCheckerR's dialogs from a running FormMain: the settings dialog, the plan group
''' list, the group name editor, and the group name cleaner. Each test gets a fresh instance and a
''' cleaned program folder. Each dialog test first registers a WhenShown handler for a dialog type,
''' then clicks the main form's button that opens it, so the handler runs during that click. Only
''' after the click returns does it check that Failure is Nothing and assert on the values the
''' handler captured and on the files written.
''' </summary>
Public Class DialogTests

    Public Sub New()
        CleanProgramDir()
    End Sub

    <Fact>
    Public Sub SettingDialogLoadsAndSavesTheSettingsAndEnablesOrStopsTheModule()
        ' The Startup folder path below is built under this same config root, and the test later
        ' expects RateModule.exe to appear there. The folder is created first so that a copy into
        ' it has somewhere to go.
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(ProgramDir, "config"))
        Dim startUp As String = Path.Combine(ProgramDir, "config", "Microsoft", "Windows", "Start Menu", "Programs", "Startup")
        Directory.CreateDirectory(startUp)
        ' GetTime is stored as a comma list of HH_mm values; the dialog shows it as " 09:00" and "
        ' 18:30" in the first two combos and " -" in the unused third.
        RateCheckerR.My.Settings.GetTime = "09_00,18_30"
        RateCheckerR.My.Settings.GetMonthCount = 5
        RateCheckerR.My.Settings.NoPlanGrpDisp = True
        RateCheckerR.My.Settings.NoRoomNoDisp = True
        Dim main As FormMain = StartMain()
        Dim shown() As String = Nothing

        WhenShown(Of DialogSetting)(Sub(dialog)
                                        shown = {dialog.cmbTime1.Text, dialog.cmbTime2.Text, dialog.cmbTime3.Text, CStr(dialog.numMonth.Value),
                                                 CStr(dialog.chkNoPlanGrpDisp.Checked), CStr(dialog.chkNoRoomNoDisp.Checked), CStr(dialog.chkBackGround.Enabled)}
                                        ' With time 1 set to " -" and time 3 to " 23:30", the
                                        ' saved GetTime becomes "18_30,23_30": the "-" entry is
                                        ' dropped and the colon turns into an underscore.
                                        dialog.cmbTime1.Text = " -"
                                        dialog.cmbTime3.Text = " 23:30"
                                        dialog.numThreadCount.Value = 3
                                        ' The stub RateModule writes TimeStamp.txt when it starts,
                                        ' so that file's appearance shows the module was launched.
                                        ' The test waits for it because the module runs as its own
                                        ' process.
                                        dialog.chkBackGround.Checked = True
                                        dialog.OK_Button.PerformClick()
                                    End Sub)
        main.btnSetting.PerformClick()

        Assert.Null(Failure)
        Assert.Equal({" 09:00", " 18:30", " -", "5", "True", "True", "True"}, shown)
        Assert.Equal("18_30,23_30", RateCheckerR.My.Settings.GetTime)
        Assert.Equal(3, RateCheckerR.My.Settings.ThreadCount)
        Assert.Contains("GetTime=18_30,23_30", ReadLines("ModuleSetting.txt"))
        Assert.Contains("NoRoomNoDisp=True", ReadLines("ModuleSetting.txt"))
        Assert.True(File.Exists(Path.Combine(startUp, "RateModule.exe")))
        Assert.True(WaitFor(Function() File.Exists(Path.Combine(ProgramDir, "TimeStamp.txt"))))

        ' Turning the background module off is expected to remove the Startup copy and to leave
        ' EndModule.txt and EndMoniter.txt in the program folder.
        WhenShown(Of DialogSetting)(Sub(dialog)
                                        dialog.chkBackGround.Checked = False
                                        dialog.OK_Button.PerformClick()
                                    End Sub)
        main.btnSetting.PerformClick()

        Assert.Null(Failure)
        Assert.False(RateCheckerR.My.Settings.BackGroundModule)
        Assert.False(File.Exists(Path.Combine(startUp, "RateModule.exe")))
        Assert.True(File.Exists(Path.Combine(ProgramDir, "EndModule.txt")))
        Assert.True(File.Exists(Path.Combine(ProgramDir, "EndMoniter.txt")))
        main.Close()
    End Sub

    <Fact>
    Public Sub GroupListAssignsKeywordsByComboAndRightClickAndSearches()
        ' One facility with one rate file whose plan p1, 夕食付きプラン, starts unassigned, so grdRate
        ' shows it. PlanGrpList maps 旧プラン to 素, which is not a name in PlanGrpName.txt, so it is
        ' listed as unassigned and saved back as 未振分け.
        WriteFile("MyHotelList.csv", "101,札幌ホテル,北海道,札幌,hokkaido/sapporo,")
        WriteFile(Path.Combine("ratecal", Format(Now, "yyyyMM"), "北海道", "c101_p1_r1_Ps-_2_mDN_.txt"),
                  "101:札幌ホテル", "p1:夕食付きプラン", "r1:和室", "psn:2", """未振分け"",""未振分け""", "2室|12,000|2026/12/01")
        WriteFile("PlanGrpName.txt", "朝食", "素泊")
        WriteFile("PlanGrpList.txt", "朝食付きプラン|朝食", "旧プラン|素")
        WriteFile("tPlan.txt", "朝食付きプラン", "夕食付きプラン", "夕食バイキング")
        RateCheckerR.My.Settings.SelectedPref = "北海道"
        Dim main As FormMain = StartMain()
        Assert.Equal({"夕食付きプラン"}, VisibleRows(main.grdRate, 2))
        Dim tabs() As String = Nothing, unassigned() As String = Nothing, found() As String = Nothing

        WhenShown(Of DialogGrpList)(Sub(dialog)
                                        tabs = dialog.TabGrp.TabPages.Cast(Of TabPage).Select(Function(page) page.Text).ToArray()
                                        unassigned = VisibleRows(dialog.grdGrp, 0)
                                        ' Of the plans, only 夕食バイキング contains バイキング. After its
                                        ' result row is set to 朝食, the saved list pairs it with
                                        ' 朝食.
                                        dialog.txtScan.Text = "バイキング"
                                        dialog.btnScan.PerformClick()
                                        found = VisibleRows(dialog.grdScan, 0)
                                        dialog.grdScan(1, 0).Value = "朝食"
                                        dialog.btnScan.PerformClick()
                                        dialog.grdGrp.CurrentCell = dialog.grdGrp(0, Array.IndexOf(VisibleRows(dialog.grdGrp, 0), "夕食付きプラン"))
                                        ' OnMouseClick is protected, so reflection raises a right
                                        ' click on the selected row. The DialogChangeGrp default
                                        ' instance then takes ※非表示, hiding 夕食付きプラン, which leaves
                                        ' grdRate empty.
                                        GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
                                            .Invoke(dialog.grdGrp, {New MouseEventArgs(MouseButtons.Right, 1, 10, 30, 0)})
                                        RateCheckerR.My.MyProject.Forms.DialogChangeGrp.lstGrp.SelectedItem = "※非表示"
                                        dialog.Button3.PerformClick()
                                    End Sub)
        main.btnPlanGrpSetting.PerformClick()

        Assert.Null(Failure)
        Assert.Equal({"未振分け", "朝食", "素泊", "※非表示"}, tabs)
        Assert.Equal({"旧プラン", "夕食付きプラン", "夕食バイキング"}, unassigned)
        Assert.Equal({"夕食バイキング"}, found)
        Assert.Equal({"朝食付きプラン|朝食", "旧プラン|未振分け", "夕食付きプラン|※非表示", "夕食バイキング|朝食"}, ReadLines("PlanGrpList.txt"))
        Assert.Equal({"朝食", "素泊"}, main.CmbPlanGrp.Items.Cast(Of String)())
        Assert.Empty(VisibleRows(main.grdRate, 2))
        main.Close()
    End Sub

    <Fact>
    Public Sub GroupNamesAreAddedMovedDeletedCleanedAndShownAsTabs()
        ' The rows start as 和室 and 洋室, with 和/洋:室 added at index 2. Up moves it to index 1.
        ' Deleting index 2 removes 洋室. Down on the last row leaves the order 和室, 和/洋:室.
        WriteFile("RoomGrpName.txt", "和室", "洋室")
        Dim main As FormMain = StartMain()
        Dim tabs() As String = Nothing, last() As String = Nothing

        WhenShown(Of DialogGrpSetting)(Sub(dialog)
                                           dialog.grdGrp.Rows.Add("", "和/洋:室")
                                           dialog.grdGrp.CurrentCell = dialog.grdGrp(1, 2)
                                           dialog.btnUp.PerformClick()
                                           dialog.grdGrp.CurrentCell = dialog.grdGrp(1, 2)
                                           dialog.btnDelete.PerformClick()
                                           dialog.grdGrp.CurrentCell = dialog.grdGrp(1, 1)
                                           dialog.btnDown.PerformClick()
                                           last = VisibleRows(dialog.grdGrp, 1)
                                           dialog.OK_Button.PerformClick()
                                       End Sub)
        WhenShown(Of DialogGrpList)(Sub(dialog)
                                        ' The tabs read right after Button2 already carry the
                                        ' names the name dialog saved, with / and : turned into
                                        ' full-width forms.
                                        dialog.Button2.PerformClick()
                                        tabs = dialog.TabGrp.TabPages.Cast(Of TabPage).Select(Function(page) page.Text).ToArray()
                                        dialog.Cancel_Button.PerformClick()
                                    End Sub)
        main.btnRoomGrpSetting.PerformClick()

        Assert.Null(Failure)
        Assert.Equal({"和室", "和/洋:室"}, last)
        Assert.Equal({"和室", "和／洋：室"}, ReadLines("RoomGrpName.txt"))
        Assert.Equal({"未振分け", "和室", "和／洋：室", "※非表示"}, tabs)
        main.Close()
    End Sub

    <Fact>
    Public Sub GroupNamesLoseTheCharactersThatFileNamesCannotHold()
        ' Each of \ / ? : * > < | becomes its full-width form (backslash becomes ￥), and the
        ' double quote is dropped, so f"g becomes fg.
        Assert.Equal("a￥b／c？d：e＊fg＞h＜i｜j", New DialogGrpSetting().ChahgeGrpName("a\b/c?d:e*f""g>h<i|j"))
    End Sub

End Class
