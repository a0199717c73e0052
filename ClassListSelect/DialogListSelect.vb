' Lets the user build an ordered list of favourite facilities. The left grid shows facilities from
' the hotel list, filtered by the prefecture and area combos. The right grid holds the chosen
' facilities and their order. On load the form stays disabled until a timer tick fills the shared
' module arrays from the prefecture, area, favourites and hotel files, then fills the right grid
' and the prefecture combo. Picking a prefecture refills the area combo, and picking an area
' refilters the left grid. OK writes the right grid back into MyHotelList and saves it; Cancel
' discards the edits.
Option Strict Off

Imports ClassListSelect.ModuleSystem


Public Class DialogListSelect
    Private toPrgvalue As Integer

    ''' <summary>
    ''' Set by the caller before the dialog opens, and rewritten on each prefecture change so the
    ''' caller can read back the last choice.
    ''' </summary>
    Public SettingsSelectPref As String
    ''' <summary>
    ''' Used only once, on the first prefecture change, as the area to preselect; that handler then
    ''' clears it.
    ''' </summary>
    Public SettingsSelectArea As String
    ''' <summary>
    ''' Tracks the area text currently shown, whether it comes from a user pick or from the preset.
    ''' </summary>
    Public NowSettingsSelectArea As String
    Dim ToolTip1 As ToolTip

    Private Sub SetToolTip()
        On Error Resume Next

        ' Passing the designer's components container means the form disposes the tooltip along
        ' with its other components.
        ToolTip1 = New ToolTip(components)
        ToolTip1.InitialDelay = 650
        ToolTip1.ReshowDelay = 400
        ToolTip1.AutoPopDelay = 10000
        ToolTip1.ShowAlways = True
        ToolTip1.SetToolTip(Button1, "最新の施設情報を取得します")
        ToolTip1.SetToolTip(btnUp, "追加した施設の表示順を変更します")
        ToolTip1.SetToolTip(btnDown, "追加した施設の表示順を変更します")
        ToolTip1.SetToolTip(Button2, "お気に入り施設に追加します")
        ToolTip1.SetToolTip(Button3, "お気に入り施設から削除します")
        ToolTip1.SetToolTip(OK_Button, "設定を保存してウィンドウを閉じます")
        ToolTip1.SetToolTip(Cancel_Button, "設定変更を破棄してウィンドウを閉じます")

    End Sub


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        On Error Resume Next

        Dim i As Integer
        Dim j As Integer
        ' The grid has no ID column, so each facility keeps the ID it had in the list as loaded.
        Dim OldList(,) As String = MyHotelList
        Dim OldListLen As Integer = MyHotelListLen

        MyHotelListLen = grdSelectHotelList.Rows.Count
        ' Preserve can only resize the last dimension, so the first dimension stays at 5 to match
        ' how MyHotelList is built elsewhere. An empty grid gives an upper bound of -1, which is a
        ' zero-length list.
        ReDim Preserve MyHotelList(5, MyHotelListLen - 1)

        For i = 0 To MyHotelListLen - 1
            MyHotelList(0, i) = grdSelectHotelList(0, i).Value
            MyHotelList(1, i) = grdSelectHotelList(1, i).Value
            MyHotelList(2, i) = grdSelectHotelList(2, i).Value
            MyHotelList(3, i) = grdSelectHotelList(3, i).Value
            MyHotelList(4, i) = grdSelectHotelList(4, i).Value
            MyHotelList(5, i) = ""
            ' Matches on the No column, and a later match overwrites an earlier one. For example,
            ' a row whose No was "12" with ID "abc" keeps "abc". A facility added in this session
            ' has no old row, so its ID stays "".
            For j = 0 To OldListLen - 1
                If OldList(0, j) = MyHotelList(0, i) Then MyHotelList(5, i) = OldList(5, j)
            Next
        Next

        MySaveHotelData()

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' After the add dialog closes, all files are reloaded into the shared arrays, including
    ''' MyHotelList, and the left grid is refiltered. The right grid is not rebuilt, so unsaved
    ''' edits in it are kept.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        On Error Resume Next
        Dim DLAdd As New DialogListAdd
        DLAdd.ShowDialog()

        LoadHotelListFile2()

        NowSettingsSelectArea = cmbArea.Text
        SelectDispHotels()


    End Sub

    Private Sub DialogListSelect_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        ' Keeps the user out until TimerStart_Tick has loaded the lists. The timer lets the form
        ' appear before the file reading blocks the UI thread.
        Me.Enabled = False

        SetToolTip()
        SettingSystemDir()

        NowSettingsSelectArea = SettingsSelectArea
        TimerStart.Enabled = True
    End Sub


    ''' <summary>
    ''' Copies the first five columns of MyHotelList into the right grid, leaving out the ID. Each
    ''' pass fills the prefecture combo from column 1 of PrefList, so earlier items are cleared
    ''' first.
    ''' </summary>
    Private Sub SetCmbList()
        On Error Resume Next

        Dim i As Integer
        Dim tmpList(4) As String

        grdSelectHotelList.Rows.Clear()
        For i = 0 To MyHotelListLen - 1
            tmpList(0) = MyHotelList(0, i)    'No 
            tmpList(1) = MyHotelList(1, i)    '施設
            tmpList(2) = MyHotelList(2, i)    '都道府県
            tmpList(3) = MyHotelList(3, i)    '地域
            tmpList(4) = MyHotelList(4, i)    'URL

            grdSelectHotelList.Rows.Add(tmpList)
        Next

        cmbPref.Items.Clear()
        For i = 0 To PrefListLen - 1
            cmbPref.Items.Add(PrefList(1, i))
        Next

    End Sub

    Private Sub TimerStart_Tick(sender As System.Object, e As System.EventArgs) Handles TimerStart.Tick

        ' Disabled first so the load runs only once per showing.
        Me.TimerStart.Enabled = False
        On Error Resume Next

        Dim tmpFileCntTxt As String = ""
        Dim tmpLabel(4) As String
        Dim ans As Integer


        ' Reads the count file to the end; only its last line remains in tmpFileCntTxt.
        If Dir(HotelListCountFile) <> "" Then
            Dim dumeySR As System.IO.StreamReader = New System.IO.StreamReader(HotelListCountFile, System.Text.Encoding.Default)

            Do Until dumeySR.EndOfStream
                tmpFileCntTxt = dumeySR.ReadLine()
            Loop
            dumeySR.Close()
        End If

        '施設リスト読み込み
        ans = LoadHotelListFile2()

        lblPrgTytle.Visible = False

        SetCmbList()

        Me.Enabled = True


        ' Setting Text to an item in the list selects it and raises cmbPref_SelectedIndexChanged,
        ' which fills the areas and through that the left grid.
        cmbPref.Text = SettingsSelectPref

    End Sub
    ''' <summary>
    ''' Any runtime error jumps to label 1 and returns 0. Arrays already filled up to that point
    ''' keep their contents.
    ''' </summary>
    Public Function LoadHotelListFile2() As Integer
        On Error GoTo 1

        '初期化
        PrefListLen = 0
        ' Only the counters are reset. Each ReDim Preserve below restarts at index 0, shrinking or
        ' overwriting the old arrays as it grows them.
        AreaListLen = 0
        HotelListLen = 0
        MyHotelListLen = 0

        ' Without the area file no prefectures or areas are loaded; favourites and facilities
        ' still are.
        If Dir(AreaFileName) <> "" Then
            ' Prefecture lines are comma-separated, with three fields each.
            Dim dumeySR As System.IO.StreamReader = New System.IO.StreamReader(PrefFileName, System.Text.Encoding.Default)

            Dim dumeyText As String
            Dim tmpListData() As String


            Do Until dumeySR.EndOfStream
                dumeyText = dumeySR.ReadLine()
                tmpListData = dumeyText.Split(",")
                ' Padding to three elements means a short line leaves the missing fields as
                ' Nothing instead of failing on the index. For example, "1,X" gives a third field
                ' of Nothing. Fields beyond the third are dropped.
                ReDim Preserve tmpListData(2)
                ReDim Preserve PrefList(2, PrefListLen)
                PrefList(0, PrefListLen) = tmpListData(0)  '区分
                PrefList(1, PrefListLen) = tmpListData(1)  '都道府県
                PrefList(2, PrefListLen) = tmpListData(2)  '都道府県海外
                PrefListLen = PrefListLen + 1

            Loop

            dumeySR.Close()

            dumeySR = New System.IO.StreamReader(AreaFileName, System.Text.Encoding.Default)

            Do Until dumeySR.EndOfStream
                dumeyText = dumeySR.ReadLine()
                ' Area lines are tab-separated, and are padded or truncated to four fields stored
                ' in rows 0 to 3.
                tmpListData = dumeyText.Split(vbTab)
                ReDim Preserve tmpListData(3)
                ReDim Preserve AreaList(4, AreaListLen)
                AreaList(0, AreaListLen) = tmpListData(0)  '区分
                AreaList(1, AreaListLen) = tmpListData(1)  '都道府県
                AreaList(2, AreaListLen) = tmpListData(2)  '地域
                AreaList(3, AreaListLen) = tmpListData(3)  'URL
                AreaListLen = AreaListLen + 1

            Loop

            dumeySR.Close()


        End If

        If Dir(MyHotelListFile) <> "" Then

            Dim dumeySR As System.IO.StreamReader = New System.IO.StreamReader(MyHotelListFile, System.Text.Encoding.Default)
            Dim dumeyText As String
            Dim tmpListData() As String

            Do Until dumeySR.EndOfStream
                dumeyText = dumeySR.ReadLine()
                tmpListData = dumeyText.Split(",")
                ' Favourites lines are comma-separated, with six fields. An older line with no ID
                ' field gets Nothing as its ID.
                ReDim Preserve tmpListData(5)

                ReDim Preserve MyHotelList(5, MyHotelListLen)
                MyHotelList(0, MyHotelListLen) = tmpListData(0)  'No
                MyHotelList(1, MyHotelListLen) = tmpListData(1)  'ホテル名
                MyHotelList(2, MyHotelListLen) = tmpListData(2)  '都道府県
                MyHotelList(3, MyHotelListLen) = tmpListData(3)  '地域
                MyHotelList(4, MyHotelListLen) = tmpListData(4)  'URL
                MyHotelList(5, MyHotelListLen) = tmpListData(5)  'ID

                MyHotelListLen = MyHotelListLen + 1
            Loop

            dumeySR.Close()
        End If


        If Dir(HotelListFile) = "" Then
            Return 0
        Else
            Dim dumeySR As System.IO.StreamReader = New System.IO.StreamReader(HotelListFile, System.Text.Encoding.Default)
            Dim dumeyText As String
            Dim tmpListData() As String
            Dim HotelListLine() As String

            Dim i As Integer

            ' The whole file is read at once, and each CRLF is turned into "|" before splitting. A
            ' file ending in CRLF therefore yields one extra empty record, and that record is
            ' counted in HotelListLen.
            dumeyText = dumeySR.ReadToEnd
            dumeyText = dumeyText.Replace(vbCrLf, "|")
            HotelListLine = dumeyText.Split("|")

            HotelListLen = HotelListLine.Length
            ' The size is set once from the line count, so the loop below fills slots 0 to
            ' HotelListLen-1 without growing the array again.
            ReDim Preserve HotelList(5, HotelListLen - 1)

            For i = 0 To HotelListLine.Length - 1
                dumeyText = HotelListLine(i)
                tmpListData = dumeyText.Split(vbTab)
                ReDim Preserve tmpListData(5)

                HotelList(0, i) = tmpListData(0)  'No
                HotelList(1, i) = tmpListData(1)  'ホテル名
                HotelList(2, i) = tmpListData(2)  '都道府県
                HotelList(3, i) = tmpListData(3)  '地域
                HotelList(4, i) = tmpListData(4)  'URL
                HotelList(5, i) = tmpListData(5)  'ID
            Next

            dumeySR.Close()
            ' The return value is the number of hotel lines read, or 0 if the hotel file is
            ' missing.
            Return HotelListLine.Length
        End If


        Exit Function
1:
        Return 0

    End Function

    Private Sub cmbPref_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbPref.SelectedIndexChanged
        On Error Resume Next

        Dim i As Integer

        ' "全て" always comes first, followed by each area whose prefecture column equals the chosen
        ' prefecture text, in file order.
        cmbArea.Items.Clear()
        cmbArea.Items.Add("全て")
        For i = 0 To AreaListLen - 1

            If AreaList(1, i) = cmbPref.Text Then
                cmbArea.Items.Add(AreaList(2, i))
            End If
        Next
        System.Threading.Thread.Sleep(500)
        System.Windows.Forms.Application.DoEvents()

        '設定時にポップアップした場合
        If SettingsSelectArea <> "" Then
            cmbArea.Text = SettingsSelectArea
            SettingsSelectArea = ""
        Else
            cmbArea.Text = "全て"

        End If

        NowSettingsSelectArea = cmbArea.Text
        SettingsSelectPref = cmbPref.Text

    End Sub
    Private Sub cmbArea_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbArea.SelectedIndexChanged
        On Error Resume Next
        NowSettingsSelectArea = cmbArea.Text
        SelectDispHotels()
    End Sub
    ''' <summary>
    ''' Rebuilds the left grid from HotelList. Facilities already in the right grid are added as
    ''' hidden rows, so Button3 can show them again.
    ''' </summary>
    Private Sub SelectDispHotels()
        On Error Resume Next

        Dim i As Integer
        Dim j As Integer
        Dim TargetFlag As Boolean
        Dim tmpList(5) As String

        grdHotelList.Rows.Clear()
        TargetFlag = False

        For i = 0 To HotelListLen - 1
            TargetFlag = False
            If HotelList(2, i) = cmbPref.Text Then  '都道府県
                If cmbArea.Text = "" Or cmbArea.Text = "全て" Then
                    TargetFlag = True
                Else
                    ' A substring match on the area column; with Option Strict Off, the position
                    ' InStr returns counts as True when it is non-zero. For example, the area "新宿"
                    ' matches a hotel area of "新宿・代々木".
                    If InStr(HotelList(3, i), cmbArea.Text) Then  '地域
                        TargetFlag = True
                    Else
                        TargetFlag = False
                    End If
                End If
            Else
                TargetFlag = False
            End If

            If TargetFlag Then

                tmpList(0) = HotelList(0, i)
                tmpList(1) = HotelList(1, i)
                tmpList(2) = HotelList(2, i)
                tmpList(3) = HotelList(3, i)
                tmpList(4) = HotelList(4, i)
                tmpList(5) = HotelList(5, i)

                grdHotelList.Rows.Add(tmpList)

                'すでに登録されるリストであればフィルタ
                For j = 0 To grdSelectHotelList.Rows.Count - 1
                    If grdSelectHotelList(0, j).Value = tmpList(0) Then
                        grdHotelList.Rows(grdHotelList.Rows.Count - 1).Visible = False
                    End If
                Next
            End If
        Next

    End Sub

    ''' <summary>
    ''' Moves the current left row to the end of the right grid and hides it on the left.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

        Dim SelectedIndex As Integer
        Dim tmpList(5) As String

        '左から右へ選択項目を追加
        On Error Resume Next

        If IsNothing(grdHotelList.CurrentRow) = False Then
            SelectedIndex = grdHotelList.CurrentRow.Index

            tmpList(0) = grdHotelList(0, SelectedIndex).Value  'No
            tmpList(1) = grdHotelList(1, SelectedIndex).Value  '施設
            tmpList(2) = grdHotelList(2, SelectedIndex).Value  '都道府県
            tmpList(3) = grdHotelList(3, SelectedIndex).Value  '地域
            tmpList(4) = grdHotelList(4, SelectedIndex).Value  'URL

            grdSelectHotelList.Rows.Add(tmpList)
            grdHotelList.Rows(SelectedIndex).Visible = False
        End If

        ' Moves the cursor to the next row index. If that row is past the end or hidden, the error
        ' is ignored and the cursor stays where it was.
        grdHotelList.CurrentCell = grdHotelList(1, SelectedIndex + 1)
        grdHotelList.Focus()

    End Sub

    ''' <summary>
    ''' Shows the first left row with the same No again, then removes the current right row.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click

        Dim tmpList(5) As String
        Dim i As Integer

        '右から左へ選択項目を削除
        On Error Resume Next
        Dim SelectedIndex As Integer
        If IsNothing(grdSelectHotelList.CurrentRow.Index) = False Then
            SelectedIndex = grdSelectHotelList.CurrentRow.Index

            For i = 0 To grdHotelList.Rows.Count - 1
                If grdHotelList(0, i).Value = grdSelectHotelList(0, SelectedIndex).Value Then
                    grdHotelList.Rows(i).Visible = True
                    Exit For
                End If
            Next

            grdSelectHotelList.Rows.RemoveAt(SelectedIndex)
        End If
        ' Keeps the cursor at the same index, which now holds the next facility. After removing
        ' the last row, the error is ignored.
        grdSelectHotelList.CurrentCell = grdSelectHotelList(1, SelectedIndex)
        grdSelectHotelList.Focus()

    End Sub

    ''' <summary>
    ''' Swaps every column value with the row above, then moves the cursor up with the facility. For
    ''' example, a facility at index 3 goes to index 2, so repeated clicks keep raising the same
    ''' facility.
    ''' </summary>
    Private Sub btnUp_Click(sender As System.Object, e As System.EventArgs) Handles btnUp.Click
        On Error Resume Next

        Dim SelectedIndex As Integer
        Dim tmpValue As String
        Dim colCnt As Integer

        '最上段の場合、早期終了
        If grdSelectHotelList.CurrentRow.Index < 1 Then
            Exit Sub
        End If

        SelectedIndex = grdSelectHotelList.CurrentRow.Index

        For colCnt = 0 To grdSelectHotelList.Columns.Count - 1
            tmpValue = grdSelectHotelList(colCnt, SelectedIndex - 1).Value

            grdSelectHotelList(colCnt, SelectedIndex - 1).Value = grdSelectHotelList(colCnt, SelectedIndex).Value
            grdSelectHotelList(colCnt, SelectedIndex).Value = tmpValue
        Next

        grdSelectHotelList.CurrentCell = grdSelectHotelList(1, SelectedIndex - 1)
        grdSelectHotelList.Focus()
    End Sub


    Private Sub btnDown_Click(sender As System.Object, e As System.EventArgs) Handles btnDown.Click
        On Error Resume Next

        Dim SelectedIndex As Integer
        Dim tmpValue As String
        Dim colCnt As Integer

        '最下段の場合、早期終了
        If grdSelectHotelList.CurrentRow.Index > grdSelectHotelList.Rows.Count - 2 Then
            Exit Sub
        End If

        SelectedIndex = grdSelectHotelList.CurrentRow.Index

        For colCnt = 0 To grdSelectHotelList.Columns.Count - 1
            tmpValue = grdSelectHotelList(colCnt, SelectedIndex + 1).Value

            grdSelectHotelList(colCnt, SelectedIndex + 1).Value = grdSelectHotelList(colCnt, SelectedIndex).Value
            grdSelectHotelList(colCnt, SelectedIndex).Value = tmpValue
        Next

        ' The cursor follows the moved facility, so pressing again keeps moving it down.
        grdSelectHotelList.CurrentCell = grdSelectHotelList(1, SelectedIndex + 1)
        grdSelectHotelList.Focus()
    End Sub

End Class
