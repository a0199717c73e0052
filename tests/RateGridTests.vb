''' <summary>
''' Checks what FormMain shows in grdRate from rate files under folder, month and prefecture, and
''' how its filters, month buttons, detail box and saved settings behave. The constructor leaves two
''' favourites in 北海道, 101 and 102, and selects that prefecture. WriteRate lays out one file per
''' plan, room and persons, with WriteSapporo and WriteHakodate as fixed cases. Each test starts the
''' window with StartMain, changes filters or settings, presses btnScan to rebuild the grid, and
''' reads the visible rows by column. Day columns begin at index 10, which is why Colour and
''' DoubleClick take day or column numbers.
''' </summary>
Public Class RateGridTests

    ''' <summary>
    ''' Most rate files go in this month's folder, the one the window opens on.
    ''' </summary>
    Private Shared ReadOnly ThisMonth As String = Format(Now, "yyyyMM")

    Public Sub New()
        CleanProgramDir()
        ' Both favourites have an empty sixth field.
        WriteFile("MyHotelList.csv", "101,札幌ホテル,北海道,札幌,hokkaido/sapporo,", "102,函館ホテル,北海道,函館,hokkaido/hakodate,")
        RateCheckerR.My.Settings.SelectedPref = "北海道"
    End Sub

    ''' <summary>
    ''' A rate file as the background module writes it: facility, plan, room and persons, the groups,
    ''' then a line a day of "rooms|price|fetch date" entries, the newest first.
    ''' </summary>
    Private Shared Sub WriteRate(ByVal folder As String, ByVal month As String, ByVal name As String, ByVal hotel As String,
                                 ByVal plan As String, ByVal room As String, ByVal persons As Integer, ByVal ParamArray days() As String)
        Dim lines() As String = {hotel, plan, room, "psn:" & persons, """未振分け"",""未振分け"""}
        ' The file name repeats the facility, plan, room and persons of the header lines.
        WriteFile(Path.Combine(folder, month, "北海道", name), lines.Concat(days).ToArray())
    End Sub

    Private Shared Sub WriteSapporo(ByVal month As String, ByVal ParamArray days() As String)
        WriteRate("ratecal", month, "c101_p1_r1_Ps-_2_mBF_.txt", "101:札幌ホテル", "p1:朝食付きプラン", "r1:和室 禁煙", 2, days)
    End Sub

    Private Shared Sub WriteHakodate(ByVal month As String, ByVal ParamArray days() As String)
        WriteRate("ratecal", month, "c102_p2_r2_Ps-_1_mRC_.txt", "102:函館ホテル", "p2:素泊まりプラン", "r2:洋室 喫煙", 1, days)
    End Sub

    Private Shared Function Colour(ByVal main As FormMain, ByVal row As Integer, ByVal day As Integer) As Drawing.Color
        ' Day d sits in column 9 + d, so day 1 is column 10 and day 31 is column 40.
        Return main.grdRate(9 + day, row).Style.BackColor
    End Function

    <Fact>
    Public Sub AllPlanGridShowsRatesRoomsAndColoursAndTheScanAppliesAFilter()
        ' Entries per day, newest first: day 1 rises from 10,000 to 12,000, day 2 falls from
        ' 10,000 to 9,000, day 3 moves and returns to 10,000, day 4 is ×, and day 5 has a single
        ' entry.
        WriteSapporo(ThisMonth, "2室|12,000|2026/12/01#2室|10,000|2026/11/20",
                                "1室|9,000|2026/12/01#1室|10,000|2026/11/20",
                                "3室|10,000|2026/12/01#3室|11,000|2026/11/25#3室|10,000|2026/11/20",
                                "×|×|2026/12/01",
                                "5室|8,000|2026/12/01")
        WriteHakodate(ThisMonth, "4室|6,000|2026/12/01")
        Dim main As FormMain = StartMain()

        Assert.Equal({"札幌ホテル", "函館ホテル"}, VisibleRows(main.grdRate, 0))
        Assert.Equal({"朝食付きプラン", "素泊まりプラン"}, VisibleRows(main.grdRate, 2))
        ' The newest entry is shown as the price padded to seven characters, then the room count
        ' as nR, so 2室 at 12,000 becomes " 12,000       2R".
        Assert.Equal(" 12,000       2R", main.grdRate(10, 0).Value)
        Assert.Equal("  9,000       1R", main.grdRate(11, 0).Value)
        ' The full day holds no text; only its colour marks it.
        Assert.Null(main.grdRate(13, 0).Value)
        Assert.Equal(main.lblUp.BackColor, Colour(main, 0, 1))
        Assert.Equal(main.lblDown.BackColor, Colour(main, 0, 2))
        Assert.Equal(main.lblChange.BackColor, Colour(main, 0, 3))
        Assert.Equal(main.lblFull.BackColor, Colour(main, 0, 4))
        Assert.Equal(Drawing.Color.White, Colour(main, 0, 5))

        main.chkDispPsn.Checked = True
        main.cmbPsn.Text = "2"
        ' Changing a filter only arms TimerBtn; the grid keeps both rows until btnScan rebuilds it
        ' and stops the timer.
        Assert.True(main.TimerBtn.Enabled)
        Assert.Equal({"札幌ホテル", "函館ホテル"}, VisibleRows(main.grdRate, 0))
        main.btnScan.PerformClick()
        ' The Hakodate file is for one person, so the filter on 2 persons removes it.
        Assert.Equal({"札幌ホテル"}, VisibleRows(main.grdRate, 0))
        Assert.False(main.TimerBtn.Enabled)
        main.Close()
    End Sub

    <Fact>
    Public Sub AreaFilterShowsOnlyTheFacilitiesOfTheChosenArea()
        WriteSapporo(ThisMonth, "2室|12,000|2026/12/01")
        WriteHakodate(ThisMonth, "4室|6,000|2026/12/01")
        Dim main As FormMain = StartMain()

        main.chkArea.Checked = True
        main.cmbArea.Text = "函館"
        main.btnScan.PerformClick()
        Assert.Equal({"函館ホテル"}, VisibleRows(main.grdRate, 0))
        main.Close()
    End Sub

    <Fact>
    Public Sub NextMonthFromDecemberShowsJanuaryOfTheNextYear()
        WriteSapporo("202701", "2室|12,000|2026/12/20")
        Dim main As FormMain = StartMain()
        ' The month buttons step from the month in this label.
        main.lblMonth.Text = "2026/12"

        main.btnNextMonth.PerformClick()
        Assert.Equal("2027/01", main.lblMonth.Text)
        main.btnScan.PerformClick()
        ' Day headers are rebuilt for the new month, day 31 included, and the file in the 202701
        ' folder is read.
        Assert.Equal("   01(金)", main.colDay1.HeaderText)
        Assert.Equal("   31(日)", main.colDay31.HeaderText)
        Assert.Equal({"札幌ホテル"}, VisibleRows(main.grdRate, 0))

        main.btnLastMonth.PerformClick()
        Assert.Equal("2026/12", main.lblMonth.Text)
        main.btnToday.PerformClick()
        ' btnToday goes back to the current month, whatever month is shown.
        Assert.Equal(Format(Now, "yyyy/MM"), main.lblMonth.Text)
        main.Close()
    End Sub

    <Fact>
    Public Sub MaxViewByRoomReadsItsFolderAndBlanksPlanAndPersons()
        ' The maximum view reads .txm files from txrcal, and each day entry there carries a $
        ' suffix.
        WriteRate("txrcal", ThisMonth, "c101_Rm-_和室.txm", "101:札幌ホテル", "p1:朝食付きプラン", "r1:和室", 2, "2室|12,000|2026/12/01$x")
        Dim main As FormMain = StartMain()

        main.btnMaxDisp.PerformClick()
        main.radRoomMax.PerformClick()
        Assert.Equal({"札幌ホテル"}, VisibleRows(main.grdRate, 0))
        ' In this view, columns 1, 2 and 5 are blank and only the room name, column 4, is filled.
        Assert.Equal({"", "", "和室", ""}, {main.grdRate(1, 0).Value, main.grdRate(2, 0).Value, main.grdRate(4, 0).Value, main.grdRate(5, 0).Value})
        ' Here the cell is shorter: the price, one space and the room count.
        Assert.Equal(" 12,000 2R", main.grdRate(10, 0).Value)
        Assert.True(main.radRateRoom.Checked)
        main.Close()
    End Sub

    <Fact>
    Public Sub MaxViewDetailNamesThePlanAndRoomOfTheClickedDay()
        ' After $x, each day line names the plan and room of that day, so the detail can show a
        ' different pair per day.
        Dim days() As String = Enumerable.Range(1, 31).Select(Function(day) $"2室|12,000|2026/12/01$x|p{day}:最高プラン{day}日|r{day}:部屋{day}号").ToArray()
        WriteRate("txrcal", "202612", "c101_Rm-_和室.txm", "101:札幌ホテル", "p1:朝食付きプラン", "r1:和室", 2, days)
        Dim main As FormMain = StartMain()
        main.lblMonth.Text = "2026/12"
        main.btnMaxDisp.PerformClick()
        main.radRoomMax.PerformClick()
        Dim shown As New List(Of String)

        ' Columns 10, 11 and 40 are days 1, 2 and 31.
        For Each column As Integer In {10, 11, 40}
            DoubleClick(main, column)
            shown.Add(main.LinkPlanName.Text & " " & main.LinkRoomName.Text)
        Next
        Assert.Equal({"最高プラン1日 部屋1号", "最高プラン2日 部屋2号", "最高プラン31日 部屋31号"}, shown)
        main.Close()
    End Sub

    <Fact>
    Public Sub DoubleClickOnADayShowsItsRateHistory()
        ' Three entries for day 1, newest first.
        WriteSapporo("202612", "2室|10,000|2026/12/01#2室|12,000|2026/11/30#2室|11,000|2026/11/28")
        Dim main As FormMain = StartMain()
        main.lblMonth.Text = "2026/12"
        main.btnScan.PerformClick()

        DoubleClick(main, 10)

        Assert.True(main.GroupRateBox.Visible)
        Assert.Equal("2026/12/01(火)", main.lblRateDate.Text)
        Assert.Equal("札幌ホテル", main.LinkHotelName.Text)
        ' History rows are labelled by age against the newest entry: the same day, one day older
        ' and three days older.
        Assert.Equal({"当日", "1日前", "3日前"}, VisibleRows(main.grdRateCarve, 1).Select(Function(label) label.Trim()))
        ' The expected values are the highest and lowest prices, then 11,000 and 3日前, which belong
        ' to the oldest entry.
        Assert.Equal({"12,000", "10,000", "11,000", "3日前"}, {main.lblRateInfo1.Text, main.lblRateInfo2.Text, main.lblRateInfo3.Text, main.lblRateInfo4.Text})

        main.Button2.PerformClick()
        Assert.False(main.GroupRateBox.Visible)
        main.Close()
    End Sub

    <Fact>
    Public Sub DoubleClickOnTheFacilityGoesToItsPageInsteadOfTheDetail()
        WriteSapporo("202612", "2室|10,000|2026/12/01#2室|12,000|2026/11/30")
        Dim main As FormMain = StartMain()
        main.lblMonth.Text = "2026/12"
        main.btnScan.PerformClick()
        DoubleClick(main, 10)
        Assert.True(main.GroupRateBox.Visible)

        ' A double click on column 0, the facility, hides the detail box instead of filling it.
        DoubleClick(main, 0)
        Assert.False(main.GroupRateBox.Visible)
        main.Close()
    End Sub

    Private Shared Sub DoubleClick(ByVal main As FormMain, ByVal column As Integer)
        main.grdRate.CurrentCell = main.grdRate(column, 0)
        ' OnCellDoubleClick is protected on DataGridView, so it is called by reflection; it raises
        ' CellDoubleClick as a user's double click would, without mouse input.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(main.grdRate, {New DataGridViewCellEventArgs(column, 0)})
    End Sub

    <Fact>
    Public Sub ClosingSavesTheFiltersAndTheWindowAndTheNextStartRestoresThem()
        Dim main As FormMain = StartMain()
        main.chkDispPsn.Checked = True
        main.cmbPsn.Text = "2"
        main.chkDispMeal.Checked = True
        main.CmbMeal.Text = "朝食"
        main.radRate.Checked = True
        main.radRatePsn.Checked = True
        main.RadDispPlan.Checked = True
        ' The bounds are expected back on the next start.
        main.SetBounds(40, 30, 900, 500)
        main.Close()

        Dim again As FormMain = StartMain()
        Assert.True(again.chkDispPsn.Checked)
        Assert.Equal("2", again.cmbPsn.Text)
        Assert.True(again.chkDispMeal.Checked)
        Assert.Equal("朝食", again.CmbMeal.Text)
        Assert.True(again.radRate.Checked)
        Assert.True(again.radRatePsn.Checked)
        Assert.True(again.RadDispPlan.Checked)
        ' With RadDispPlan saved, the plan group column stays hidden after the restart.
        Assert.False(again.colPlangrp.Visible)
        Assert.Equal(New Drawing.Rectangle(40, 30, 900, 500), again.Bounds)
        again.Close()
    End Sub

    <Fact>
    Public Sub GroupsOfPlansAndRoomsHideHiddenAndUngroupedRows()
        WriteSapporo(ThisMonth, "2室|12,000|2026/12/01")
        WriteHakodate(ThisMonth, "4室|6,000|2026/12/01")
        WriteRate("ratecal", ThisMonth, "c101_p3_r1_Ps-_2_mRC_.txt", "101:札幌ホテル", "p3:会員限定プラン", "r1:和室 禁煙", 2, "2室|9,000|2026/12/01")
        ' Each line maps a plan name to its group; 未振分け marks no group, and ※非表示 hides the plan.
        WriteFile("PlanGrpList.txt", "朝食付きプラン|朝食", "素泊まりプラン|未振分け", "会員限定プラン|※非表示")
        WriteFile("RoomGrpList.txt", "和室 禁煙|和室")
        Dim main As FormMain = StartMain()

        ' The 会員限定プラン row is not shown, because its group is ※非表示.
        Assert.Equal({"朝食付きプラン", "素泊まりプラン"}, VisibleRows(main.grdRate, 2))
        Assert.Equal({"朝食 ■朝食", " ■素泊"}, VisibleRows(main.grdRate, 1))
        Assert.Equal({"禁■和室", "喫■"}, VisibleRows(main.grdRate, 3))

        ' NoPlanGrpDisp drops plans without a group, so 素泊まりプラン, mapped to 未振分け, disappears.
        RateCheckerR.My.Settings.NoPlanGrpDisp = True
        main.btnScan.PerformClick()
        Assert.Equal({"朝食付きプラン"}, VisibleRows(main.grdRate, 2))

        RateCheckerR.My.Settings.NoPlanGrpDisp = False
        RateCheckerR.My.Settings.NoRoomGrpDisp = True
        ' The rewritten file takes effect on the next btnScan; now only the Hakodate room has a
        ' group, so with NoRoomGrpDisp only its row remains.
        WriteFile("RoomGrpList.txt", "洋室 喫煙|洋室")
        main.btnScan.PerformClick()
        Assert.Equal({"素泊まりプラン"}, VisibleRows(main.grdRate, 2))
        main.Close()
    End Sub

    ''' <summary>
    ''' Whether the background module could open the rate file to rewrite it, as it can only when no
    ''' one else holds it open.
    ''' </summary>
    Private Shared Function Released(ByVal folder As String, ByVal name As String) As Boolean
        Try
            ' FileShare.None succeeds only when no other handle is open on the file, so this fails
            ' with IOException while the window still holds it.
            File.Open(Path.Combine(ProgramDir, folder, ThisMonth, "北海道", name), FileMode.Open, FileAccess.ReadWrite, FileShare.None).Close()
            Return True
        Catch ex As IOException
            Return False
        End Try
    End Function

    <Fact>
    Public Sub AFileInUseIsPassedOverAndFilesThatTheFiltersSkipAreClosed()
        WriteSapporo(ThisMonth, "2室|12,000|2026/12/01")
        WriteHakodate(ThisMonth, "4室|6,000|2026/12/01")
        WriteRate("txrcal", ThisMonth, "c101_Rm-_和室.txm", "101:札幌ホテル", "p9:会員プラン", "r1:和室", 2, "2室|12,000|2026/12/01$x")
        ' The Sapporo file is held exclusively, so the window cannot read it; start must skip it
        ' and still show Hakodate.
        Using held As FileStream = File.Open(Path.Combine(ProgramDir, "ratecal", ThisMonth, "北海道", "c101_p1_r1_Ps-_2_mBF_.txt"), FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            Dim first As FormMain = StartMain()
            Assert.Equal({"函館ホテル"}, VisibleRows(first.grdRate, 0))
            first.Close()
        End Using

        ' 朝食付きプラン becomes hidden and 素泊まりプラン has no group, so every row is filtered out, yet both
        ' files must be closed afterwards.
        WriteFile("PlanGrpList.txt", "朝食付きプラン|※非表示")
        RateCheckerR.My.Settings.NoPlanGrpDisp = True
        Dim main As FormMain = StartMain()
        Assert.Empty(VisibleRows(main.grdRate, 0))
        Assert.True(Released("ratecal", "c101_p1_r1_Ps-_2_mBF_.txt"))
        Assert.True(Released("ratecal", "c102_p2_r2_Ps-_1_mRC_.txt"))

        ' The .txm plan p9 has no group either, so with NoPlanGrpDisp still set the maximum view
        ' is also expected to be empty, with its file released.
        main.btnMaxDisp.PerformClick()
        main.radRoomMax.PerformClick()
        Assert.Empty(VisibleRows(main.grdRate, 0))
        Assert.True(Released("txrcal", "c101_Rm-_和室.txm"))
        main.Close()
    End Sub

    <Fact>
    Public Sub SmokingFilterKeepsOnlyTheRoomsMarkedSo()
        WriteSapporo(ThisMonth, "2室|12,000|2026/12/01")
        WriteHakodate(ThisMonth, "4室|6,000|2026/12/01")
        ' The room name is matched as written, and the filter below expects it under 禁煙.
        WriteRate("ratecal", ThisMonth, "c101_p1_r3_Ps-_2_mBF_.txt", "101:札幌ホテル", "p1:朝食付きプラン", "r3:Twin nonsmorking", 2, "2室|12,000|2026/12/01")
        Dim main As FormMain = StartMain()
        Assert.Equal(3, VisibleRows(main.grdRate, 4).Length)

        main.chkNS.Checked = True
        main.cmbNS.Text = "禁煙"
        main.btnScan.PerformClick()
        ' Rows come from separate files, so they are sorted before comparing.
        Assert.Equal({"Twin nonsmorking", "和室 禁煙"}, VisibleRows(main.grdRate, 4).OrderBy(Function(room) room))

        main.cmbNS.Text = "喫煙"
        main.btnScan.PerformClick()
        Assert.Equal({"洋室 喫煙"}, VisibleRows(main.grdRate, 4))
        main.Close()
    End Sub

    <Fact>
    Public Sub FullDayIsGrayOverAPriceChangeOnlyWhenSetSo()
        ' Day 1 is full in the newest entry, but its price has risen from 10,000 to 12,000.
        WriteSapporo(ThisMonth, "×|12,000|2026/12/01#2室|10,000|2026/11/20")
        Dim main As FormMain = StartMain()
        ' By default the price rise colour wins over the full colour.
        Assert.Equal(main.lblUp.BackColor, Colour(main, 0, 1))

        RateCheckerR.My.Settings.FllBookDispGray = True
        main.btnScan.PerformClick()
        Assert.Equal(main.lblFull.BackColor, Colour(main, 0, 1))
        main.Close()
    End Sub

End Class
