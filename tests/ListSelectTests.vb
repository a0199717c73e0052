''' <summary>
''' Drives DialogListSelect and DialogListAdd directly against area and facility files written into
''' the program folder. WriteLists supplies two prefectures, their areas and three facilities.
''' OpenListSelect opens the selection dialog on a prefecture and area and returns only once the
''' dialog is enabled with that area chosen, so every assertion runs after loading ends. The tests
''' move facilities between the full list and the favourites with Button2 and Button3 and save with
''' OK_Button. They then read MyHotelList.csv back or reopen the dialog to see what was kept.
''' </summary>
Public Class ListSelectTests

    Public Sub New()
        CleanProgramDir()
    End Sub

    ''' <summary>
    ''' The area and facility files as ListGeter writes them, tab-separated.
    ''' </summary>
    Private Shared Sub WriteLists()
        ' The lines with an empty area field stand for the prefecture as a whole; cmbArea shows
        ' them as an empty entry.
        WriteFile("areaList.txt",
                  "1" & vbTab & "北海道" & vbTab & "" & vbTab & "hokkaido",
                  "2" & vbTab & "青森県" & vbTab & "" & vbTab & "aomori",
                  "3" & vbTab & "北海道" & vbTab & "札幌" & vbTab & "hokkaido/sapporo",
                  "4" & vbTab & "北海道" & vbTab & "函館" & vbTab & "hokkaido/hakodate",
                  "5" & vbTab & "青森県" & vbTab & "弘前" & vbTab & "aomori/hirosaki")
        ' Each facility line ends with a tab, leaving an empty last field.
        WriteFile("hotelList.txt",
                  "101" & vbTab & "札幌ホテル" & vbTab & "北海道" & vbTab & "札幌" & vbTab & "hokkaido/sapporo" & vbTab,
                  "102" & vbTab & "函館ホテル" & vbTab & "北海道" & vbTab & "函館" & vbTab & "hokkaido/hakodate" & vbTab,
                  "103" & vbTab & "弘前ホテル" & vbTab & "青森県" & vbTab & "弘前" & vbTab & "aomori/hirosaki" & vbTab)
    End Sub

    Private Shared Function OpenListSelect(ByVal pref As String, ByVal area As String) As DialogListSelect
        Dim dialog As New DialogListSelect With {.SettingsSelectPref = pref, .SettingsSelectArea = area}
        dialog.Show()
        ' Waiting on cmbArea.Text as well as Enabled makes sure the requested area has been
        ' applied, not just that the form is shown.
        Assert.True(WaitFor(Function() dialog.Enabled AndAlso dialog.cmbArea.Text = area))
        Return dialog
    End Function

    <Fact>
    Public Sub ChosenAreaListsItsFacilitiesAndOkSavesTheFavourites()
        WriteLists()
        Dim dialog As DialogListSelect = OpenListSelect("北海道", "札幌")
        ' All 47 prefectures are offered even though areaList.txt names only two.
        Assert.Equal(47, dialog.cmbPref.Items.Count)
        ' 全て and the empty prefecture-wide entry come first, then only the areas of 北海道 in file
        ' order; 弘前 of 青森県 is left out.
        Assert.Equal({"全て", "", "札幌", "函館"}, dialog.cmbArea.Items.Cast(Of String)())
        Assert.Equal({"札幌ホテル"}, VisibleRows(dialog.grdHotelList, 1))

        dialog.grdHotelList.CurrentCell = dialog.grdHotelList(1, 0)
        ' Button2 moves the current facility into the favourites, leaving the area's list empty.
        dialog.Button2.PerformClick()
        Assert.Empty(VisibleRows(dialog.grdHotelList, 1))
        dialog.OK_Button.PerformClick()
        ' Only the first five fields are compared: id, name, prefecture, area and path.
        Assert.Equal({"101", "札幌ホテル", "北海道", "札幌", "hokkaido/sapporo"}, ReadLines("MyHotelList.csv").Single().Split(","c).Take(5))

        Dim again As DialogListSelect = OpenListSelect("北海道", "全て")
        Assert.Equal(47, again.cmbPref.Items.Count)
        ' With 全て chosen, 101 shows among the favourites and no longer in the full list, which
        ' keeps only 102.
        Assert.Equal({"札幌ホテル"}, VisibleRows(again.grdSelectHotelList, 1))
        Assert.Equal({"函館ホテル"}, VisibleRows(again.grdHotelList, 1))
        again.Close()
    End Sub

    <Fact>
    Public Sub OkKeepsTheIdOfEachFavouriteWithItsFacility()
        WriteLists()
        ' The sixth fields, A and B, belong to each favourite, and OK must carry them over
        ' unchanged.
        WriteFile("MyHotelList.csv", "101,札幌ホテル,北海道,札幌,hokkaido/sapporo,A", "102,函館ホテル,北海道,函館,hokkaido/hakodate,B")
        Dim dialog As DialogListSelect = OpenListSelect("北海道", "全て")
        dialog.grdSelectHotelList.CurrentCell = dialog.grdSelectHotelList(1, 0)
        ' Button3 removes the current favourite, 101, so only the 102 line, B included, is written
        ' back.
        dialog.Button3.PerformClick()
        dialog.OK_Button.PerformClick()
        Assert.Equal({"102,函館ホテル,北海道,函館,hokkaido/hakodate,B"}, ReadLines("MyHotelList.csv"))
    End Sub

    <Fact>
    Public Sub FavouritesStayWhenTheAreaFileIsMissingOrEndsInAShortLine()
        Dim favourite As String = "101,札幌ホテル,北海道,札幌,hokkaido/sapporo,"
        WriteFile("MyHotelList.csv", favourite)
        ' Neither area nor facility file exists yet, and the empty area is requested.
        Dim dialog As DialogListSelect = OpenListSelect("北海道", "")
        Assert.Equal({"札幌ホテル"}, VisibleRows(dialog.grdSelectHotelList, 1))
        dialog.OK_Button.PerformClick()
        Assert.Equal({favourite}, ReadLines("MyHotelList.csv"))

        WriteLists()
        ' The appended line has only two tab-separated fields, so it has no area or path; the
        ' dialog must still load the favourites and the full list.
        File.AppendAllText(Path.Combine(ProgramDir, "areaList.txt"), "6" & vbTab & "青森県" & vbCrLf, ShiftJis)
        Dim again As DialogListSelect = OpenListSelect("北海道", "全て")
        Assert.Equal({"札幌ホテル"}, VisibleRows(again.grdSelectHotelList, 1))
        Assert.Equal({"函館ホテル"}, VisibleRows(again.grdHotelList, 1))
        again.Close()
    End Sub

    <Fact>
    Public Sub TicksBuildThePrefecturesHandedToListGeter()
        Dim dialog As New DialogListAdd
        Dim handed As String = Nothing
        dialog.Show()
        dialog.chkArea1.Checked = True
        ' The expected string shows that chkArea1 ticks 北海道 through 福島県; unticking chkPref1 then
        ' drops 北海道, and chkPref13 adds 東京都.
        dialog.chkPref13.Checked = True
        dialog.chkPref1.Checked = False

        WhenShown(Of classListGeter.ListGeter)(Sub(geter)
                                                   handed = geter.GetPrefList
                                                   ' TimerStart is turned off before Close, so the
                                                   ' form's timer cannot fire after this handler.
                                                   geter.TimerStart.Enabled = False
                                                   geter.Close()
                                               End Sub)
        dialog.OK_Button.PerformClick()

        ' Prefectures come in the order of their numbers, each name wrapped in dots.
        Assert.Equal(".青森県..岩手県..宮城県..秋田県..山形県..福島県..東京都.", handed)
        Assert.Equal("閉じる", dialog.OK_Button.Text)
        dialog.Close()
    End Sub

End Class
