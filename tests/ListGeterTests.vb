''' <summary>
''' ListGeter downloads from the stand-in of the travel site that test.sh starts and names in
''' http_proxy.
''' </summary>
Public Class ListGeterTests

    Public Sub New()
        ' Each test starts from default settings and a program folder without data files, so lists
        ' left by an earlier test cannot make these assertions pass.
        CleanProgramDir()
    End Sub

    Private Shared Sub UpdateList(ByVal prefectures As String)
        ' Prefectures are passed as names each wrapped in dots, the same form DialogListAdd hands
        ' over in ListSelectTests.
        Dim geter As New classListGeter.ListGeter With {.GetPrefList = prefectures, .SirentFlg = True}
        geter.Show()
        Assert.True(WaitFor(Function() geter.IsDisposed, 120))
    End Sub

    Private Shared Function Facilities() As Dictionary(Of String, String())
        ' Keys each line by its first tab-separated field, the facility id; ToDictionary throws on
        ' a repeated key, so a facility written twice also fails the test.
        Return ReadLines("hotelList.txt").Select(Function(line) line.Split(vbTab(0))).ToDictionary(Function(fields) fields(0))
    End Function

    <Fact>
    Public Sub UpdatesSaveTheAreasAndEveryFacilityOfTheTickedPrefecturesAndKeepBothAreasOfAFacility()
        UpdateList(".北海道..青森県.")
        ' Area lines hold number, prefecture, area and path; the area field is empty on the line
        ' for the prefecture as a whole.
        Assert.Contains("2" & vbTab & "青森県" & vbTab & vbTab & "aomori", ReadLines("areaList.txt"))
        ' 東京都 is not ticked in this run, yet its areas are expected, while its facility 301
        ' appears only after the second run ticks it.
        Assert.Contains("8" & vbTab & "東京都" & vbTab & "新宿" & vbTab & "tokyo/shinjuku", ReadLines("areaList.txt"))
        Dim first As Dictionary(Of String, String()) = Facilities()
        Assert.Equal({"101", "102", "103", "104", "201"}, first.Keys.OrderBy(Function(id) id))
        ' The last field of facility 103 holds a second area, 札幌, which must survive the later
        ' update.
        Assert.Equal({"103", "定山渓温泉ホテル", "北海道", "定山渓", "hokkaido/jozankei", "札幌"}, first("103"))

        ' As on a later start of the program, ListGeter begins with empty lists.
        classListGeter.ModuleSystem.AreaListLen = 0
        classListGeter.ModuleSystem.HotelListLen = 0
        ' The second run ticks only 東京都: the earlier facilities must stay, 301 is added, and 103
        ' must come back unchanged.
        UpdateList(".東京都.")
        Dim second As Dictionary(Of String, String()) = Facilities()
        Assert.Equal({"101", "102", "103", "104", "201", "301"}, second.Keys.OrderBy(Function(id) id))
        Assert.Equal(first("103"), second("103"))
    End Sub

    <Fact>
    Public Sub AFailedDownloadOfTheAreasKeepsTheSavedLists()
        UpdateList(".北海道.")
        Dim prefectures() As String = ReadLines("PrefList.txt"), areas() As String = ReadLines("areaList.txt")
        File.Delete(Path.Combine(ProgramDir, "hotelList.txt"))
        classListGeter.ModuleSystem.AreaListLen = 0
        classListGeter.ModuleSystem.HotelListLen = 0
        Dim top As String = classListGeter.ModuleSystem.AreaTopURL
        classListGeter.ModuleSystem.AreaTopURL = top & "/gone"
        Try
            UpdateList(".北海道.")
        Finally
            ' AreaTopURL is module-level state read by later tests, so it is restored even when
            ' UpdateList throws.
            classListGeter.ModuleSystem.AreaTopURL = top
        End Try
        Assert.Equal(prefectures, ReadLines("PrefList.txt"))
        Assert.Equal(areas, ReadLines("areaList.txt"))
    End Sub

    <Fact>
    Public Sub FavouritesChosenFromTheUpdatedListShowInTheMainWindow()
        UpdateList(".北海道.")
        WriteFile("MyHotelList.csv", "101,札幌グランドホテル,北海道,札幌,hokkaido/sapporo,")
        ' A rate file for facility 102 in this month's folder, so the grid has a row to show once
        ' 102 becomes a favourite.
        WriteFile(Path.Combine("ratecal", Format(Now, "yyyyMM"), "北海道", "c102_p1_r1_Ps-_2_mRC_.txt"),
                  "102:すすきのイン", "p1:素泊まりプラン", "r1:シングル", "psn:1", """未振分け"",""未振分け""", "3室|5,000|2026/12/01")
        RateCheckerR.My.Settings.SelectedPref = "北海道"
        RateCheckerR.My.Settings.SelectedArea = "札幌"
        Dim main As FormMain = StartMain()
        ' The only favourite, 101, has no rate file, so the grid starts empty.
        Assert.Empty(VisibleRows(main.grdRate, 0))
        Dim listed() As String = Nothing, chosen() As String = Nothing

        ' Registered before the click, because the dialog opens modally from btnHotelSetting and
        ' holds the thread until it closes.
        WhenShown(Of DialogListSelect)(Sub(dialog)
                                           WaitFor(Function() dialog.Enabled AndAlso dialog.cmbArea.Text = "札幌")
                                           listed = VisibleRows(dialog.grdHotelList, 1)
                                           dialog.grdHotelList.CurrentCell = dialog.grdHotelList.Rows.Cast(Of DataGridViewRow) _
                                               .Single(Function(row) CStr(row.Cells(1).Value) = "すすきのイン").Cells(1)
                                           dialog.Button2.PerformClick()
                                           chosen = VisibleRows(dialog.grdSelectHotelList, 1)
                                           dialog.OK_Button.PerformClick()
                                       End Sub)
        main.btnHotelSetting.PerformClick()

        ' Any exception thrown inside the dialog handler only closes the dialog and lands in
        ' Failure, so it is checked before the other results.
        Assert.Null(Failure)
        Assert.Equal({"すすきのイン"}, listed)
        Assert.Equal({"札幌グランドホテル", "すすきのイン"}, chosen)
        Assert.Equal({"すすきのイン"}, VisibleRows(main.grdRate, 0))
        main.Close()
    End Sub

End Class
