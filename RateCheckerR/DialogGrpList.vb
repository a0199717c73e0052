' A dialog for assigning item names to groups, with one tab per group between a fixed unassigned
' tab ("未振分け") and a fixed hidden tab ("※非表示"). SetGrpList() builds the in-memory table GrpList
' from three files: group names, "name|group" pairs, and extra names that are added as unassigned.
' SetGrpList(ds) then shows the entries of one group in grdGrp. Edits move back in a fixed order:
' ScanGrpCopy copies grdScan into grdGrp, then TestGrp copies grdGrp into GrpList, and only then
' does SaveGrpList write the file. Option Compare Text makes every = between strings here
' case-insensitive.
Option Compare Text

Public Class DialogGrpList

    Dim grpFileName As String
    Dim ListFileName As String
    Dim newFileName As String
    Dim GrpObj As Object
    Dim GrpType As Integer
    ''' <summary>
    ''' Column 0 holds the item name and column 1 its group; only the first GrpListLen entries are
    ''' in use, so with a length of 0 the single slot is ignored.
    ''' </summary>
    Dim GrpList(,) As String = New String(1, 0) {}
    Dim GrpListLen As Integer
    ''' <summary>
    ''' The group currently shown in grdGrp; TestGrp and tab clicks use it to redisplay that group.
    ''' </summary>
    Dim nGrpName As String

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub DialogGrpList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SetGrpList()
    End Sub

    Private Sub SetGrpList()
        Dim aStr As String
        Dim ExsitsGrpName As String = ""

        ' Through L1 and Resume Next, any failing line, such as an unreadable file, is skipped and
        ' loading goes on with the next line.
        On Error GoTo L1

        ' The window title picks the mode: if it contains the plan-group text, the plan files are
        ' used; otherwise the room files are.
        If InStr(Me.Text, "プラングループ", vbTextCompare) Then
            GrpType = 0
            GrpObj = PlanGrpNameList
            grpFileName = PlanGrpNameFile
            ListFileName = PlanGrpListFile
            newFileName = tPlanFile
        Else
            GrpType = 1
            GrpObj = RoomGrpNameList
            grpFileName = RoomGrpNameFile
            ListFileName = RoomGrpListFile
            newFileName = tRoomFlie
        End If

        ' Both combo columns always offer unassigned and hidden first, so those choices exist even
        ' when there is no group-name file.
        colGrpName.Items.Clear()
        colScanGrpName.Items.Clear()
        colGrpName.Items.Add("未振分け")
        colGrpName.Items.Add("※非表示")
        colScanGrpName.Items.Clear()
        colScanGrpName.Items.Add("未振分け")
        colScanGrpName.Items.Add("※非表示")
        ' Tabs are rebuilt as unassigned, then each name from the file in order, then hidden, so
        ' tab index 0 is always the unassigned group.
        TabGrp.Controls.Clear()
        TabPage1 = New TabPage("未振分け")
        TabGrp.Controls.Add(TabPage1)

        Dim GrpNameNext() As String
        If Dir(grpFileName) <> "" Then
            Dim sr As New System.IO.StreamReader(grpFileName, System.Text.Encoding.Default)

            Do Until sr.EndOfStream
                aStr = sr.ReadLine()
                ' Names are wrapped in slashes, e.g. "/A//B/", so the later InStr on "/B/" matches
                ' only a whole name, not a part of one.
                ExsitsGrpName = ExsitsGrpName & "/" & aStr & "/"
                colGrpName.Items.Add(aStr)
                colScanGrpName.Items.Add(aStr)

                TabPage1 = New TabPage(aStr)
                TabGrp.Controls.Add(TabPage1)
            Loop
            sr.Close()
        End If
        TabPage1 = New TabPage("※非表示")
        TabGrp.Controls.Add(TabPage1)
        ExsitsGrpName = ExsitsGrpName & "/" & "※非表示" & "/"

        GrpListLen = 0
        ' The count is reset, so earlier contents of the table are treated as empty.
        ReDim Preserve GrpList(1, 0)
        If Dir(ListFileName) <> "" Then
            Dim sr As New System.IO.StreamReader(ListFileName, System.Text.Encoding.Default)
            Do Until sr.EndOfStream
                aStr = sr.ReadLine()
                ' Each line is "name|group". ReDim Preserve to two elements drops any extra fields
                ' and pads a line with no pipe; the pad is Nothing, which equals "" in VB. So the
                ' line "Deluxe" becomes Deluxe in the unassigned group.
                GrpNameNext = aStr.Split("|"c)
                ReDim Preserve GrpNameNext(1)
                If GrpNameNext(1) = "" Then
                    GrpNameNext(1) = "未振分け"
                End If
                ' A group that is not in the name file, for example one since removed, falls back
                ' to unassigned; the match ignores case.
                If InStr(ExsitsGrpName, "/" & GrpNameNext(1) & "/", vbTextCompare) = 0 Then
                    GrpNameNext(1) = "未振分け"
                End If
                ReDim Preserve GrpList(1, GrpListLen)
                GrpList(0, GrpListLen) = GrpNameNext(0)
                GrpList(1, GrpListLen) = GrpNameNext(1)
                GrpListLen = GrpListLen + 1
            Loop
            sr.Close()
        End If
        ' 新規のノードを読み込む
        If Dir(newFileName) <> "" Then
            Dim sr As New System.IO.StreamReader(newFileName, System.Text.Encoding.Default)
            Do Until sr.EndOfStream
                aStr = sr.ReadLine()

                ' A name already in the table jumps to L0 and is skipped; only unseen names are
                ' appended, each as unassigned.
                For i = 0 To GrpListLen - 1
                    If aStr = GrpList(0, i) Then
                        GoTo L0
                    End If
                Next
                ReDim Preserve GrpList(1, GrpListLen)
                GrpList(0, GrpListLen) = aStr
                GrpList(1, GrpListLen) = "未振分け"
                GrpListLen = GrpListLen + 1
L0:
            Loop
            sr.Close()
        End If
        nGrpName = "未振分け"
        SetGrpList(nGrpName)

        ' The grid sits 15 px per tab row plus 40 below labelTopLocation and reaches down to
        ' y=585. For example, a label at 10 with 2 tab rows gives top 80 and height 505. grdScan
        ' covers the same area.
        grdGrp.Top = labelTopLocation.Top + TabGrp.RowCount * 15 + 40
        grdGrp.Height = 585 - grdGrp.Top
        grdScan.Top = grdGrp.Top
        grdScan.Height = grdGrp.Height

        Exit Sub
L1:
        Resume Next
    End Sub

    ''' <summary>
    ''' Copies into grdGrp only the GrpList rows whose group equals ds. Grid edits do not reach
    ''' GrpList until TestGrp runs.
    ''' </summary>
    Private Sub SetGrpList(ds As String)
        Dim aStr(1) As String
        On Error Resume Next

        grdGrp.Rows.Clear()

        For i = 0 To GrpListLen - 1
            aStr(0) = GrpList(0, i)
            aStr(1) = GrpList(1, i)
            If aStr(1) = ds Then
                grdGrp.Rows.Add(aStr)
            End If
        Next

    End Sub

    Private Sub TabGrp_Click(sender As Object, e As EventArgs) Handles TabGrp.Click
        On Error Resume Next

        ' With search active, mode 2 falls into the clear-search branch, so grdScan edits are kept
        ' before the tab changes.
        If btnScan.Text = "検索解除" Then
            ScanNameStr(2)
        End If

        nGrpName = TabGrp.SelectedTab.Text
        SetGrpList(nGrpName)

    End Sub

    Private Sub TestGrp()
        Dim i As Integer
        Dim j As Integer

        On Error Resume Next

        ' Each grid row writes its group into the first GrpList entry with the same name. The
        ' redisplay then drops rows that were moved to another group.
        For i = 0 To grdGrp.Rows.Count - 1
            For j = 0 To GrpListLen - 1
                If grdGrp.Item(0, i).Value = GrpList(0, j) Then
                    GrpList(1, j) = grdGrp.Item(1, i).Value
                    Exit For
                End If
            Next
        Next

        SetGrpList(nGrpName)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        On Error Resume Next

        ' If a search is active, mode 1 runs it again, so the results show the groups just
        ' applied.
        Call ScanGrpCopy()
        TestGrp()
        If btnScan.Text = "検索解除" Then
            ScanNameStr(1)
        End If

    End Sub

    ''' <summary>
    ''' Handles both grids. Sending F4 on entering a combo cell opens its dropdown at once.
    ''' </summary>
    Private Sub grdGrp_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdGrp.CellEnter, grdScan.CellEnter
        On Error Resume Next

        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        If TypeOf dgv.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn Then
            ' ComboBoxが作成されるためのイベント処理
            ' (あるいはイベントハンドラを使っても良いかもしれない)

            SendKeys.Send("{F4}")
        End If
    End Sub

    Private Sub ForcusAndCloseDialog_GotFocus(sender As Object, e As EventArgs)
        DialogChangeGrp.Close()

    End Sub

    Private Sub grdGrp_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdGrp.MouseClick
        Dim i As Integer

        On Error Resume Next

        ' A right-click opens DialogChangeGrp at a fixed offset from this form, listing the
        ' current group names. Mode 0 marks grdGrp as the source.
        Select Case e.Button
            Case MouseButtons.Right
                DialogChangeGrp.Top = Me.Top + 294
                DialogChangeGrp.Left = Me.Left + 243

                DialogChangeGrp.SelectGrpItem = ""
                DialogChangeGrp.lstGrp.Items.Clear()
                For i = 0 To colGrpName.Items.Count - 1
                    DialogChangeGrp.lstGrp.Items.Add(colGrpName.Items(i))
                Next
                DialogChangeGrp.SelectMode = 0
                DialogChangeGrp.Show()
                ' Setting TopMost to True and back to False brings the dialog to the front without
                ' keeping it above other windows.
                DialogChangeGrp.TopMost = True
                DialogChangeGrp.TopMost = False
        End Select
    End Sub

    Private Sub btnScan_Click(sender As Object, e As EventArgs) Handles btnScan.Click
        Call ScanNameStr()
    End Sub

    ''' <summary>
    ''' Mode 0 toggles the search according to the button text.
    ''' </summary>
    Private Sub ScanNameStr()
        Call ScanNameStr(0)
    End Sub

    Private Sub ScanNameStr(Mode As Integer)
        Dim i As Integer
        Dim aStr(1) As String

        On Error Resume Next

        ' 検索
        If btnScan.Text = "検索" Or Mode = 1 Then
            ' Empty search text leaves both grids and the button unchanged.
            If txtScan.Text = "" Then
                Exit Sub
            End If
            ' The search covers only unassigned entries. It switches to tab 0, reloads that group,
            ' and copies rows whose name contains the text, ignoring case, into grdScan, which
            ' then replaces grdGrp on screen.
            TabGrp.SelectedIndex = 0
            nGrpName = "未振分け"
            Call SetGrpList(nGrpName)

            grdScan.Rows.Clear()
            For i = 0 To grdGrp.Rows.Count - 1
                If InStr(grdGrp.Item(0, i).Value, txtScan.Text, vbTextCompare) <> 0 Then
                    aStr(0) = grdGrp.Item(0, i).Value
                    aStr(1) = grdGrp.Item(1, i).Value
                    grdScan.Rows.Add(aStr)
                End If
            Next
            grdScan.Visible = True
            grdGrp.Visible = False
            btnScan.Text = "検索解除"
            Exit Sub
        Else
            ' 検索解除
            Call ScanGrpCopy()
            ' ScanGrpCopy has just put the grdScan edits into grdGrp, so TestGrp now carries them
            ' into GrpList.
            TestGrp()
            grdGrp.Visible = True
            grdScan.Visible = False
            btnScan.Text = "検索"
        End If
    End Sub

    Private Sub grdScan_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        On Error Resume Next

        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        If TypeOf dgv.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn Then
            ' ComboBoxが作成されるためのイベント処理
            ' (あるいはイベントハンドラを使っても良いかもしれない)
            SendKeys.Send("{F4}")
        End If
    End Sub

    Private Sub grdScan_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim i As Integer

        On Error Resume Next

        Select Case e.Button
            Case MouseButtons.Right
                DialogChangeGrp.Top = Me.Top + 294
                DialogChangeGrp.Left = Me.Left + 243

                DialogChangeGrp.SelectGrpItem = ""
                DialogChangeGrp.lstGrp.Items.Clear()
                For i = 0 To colGrpName.Items.Count - 1
                    DialogChangeGrp.lstGrp.Items.Add(colGrpName.Items(i))
                Next
                DialogChangeGrp.SelectMode = 1
                DialogChangeGrp.Show()

        End Select
    End Sub

    ''' <summary>
    ''' For each grdScan row, the first grdGrp row with the same name takes its group. This works
    ''' only while grdGrp still holds the rows the search was taken from.
    ''' </summary>
    Private Sub ScanGrpCopy()
        Dim i As Integer
        Dim j As Integer
        Dim aStr As String
        Dim tStr As String

        On Error Resume Next

        For i = 0 To grdScan.Rows.Count - 1
            tStr = grdScan.Item(0, i).Value
            aStr = grdScan.Item(1, i).Value
            For j = 0 To grdGrp.Rows.Count - 1
                If tStr = grdGrp.Item(0, j).Value Then
                    grdGrp.Item(1, j).Value = aStr
                    Exit For
                End If
            Next
        Next

    End Sub

    Private Sub SaveGrpList()
        Dim sw As System.IO.StreamWriter
        Dim aStr As String = ""

        On Error Resume Next

        ' Overwrites the list file in Shift-JIS with one "name|group" line per entry. Names that
        ' came from the new-names file are saved this way too.
        sw = New System.IO.StreamWriter(ListFileName, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
        For i = 0 To GrpListLen - 1
            aStr = GrpList(0, i) & "|" & GrpList(1, i)
            sw.WriteLine(aStr)
        Next
        sw.Close()

    End Sub

    ''' <summary>
    ''' Applies and saves the edits, opens the group settings dialog modally with a title that
    ''' matches the mode, and then rebuilds the tabs, lists and table from the files.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        On Error Resume Next
        ScanGrpCopy()
        TestGrp()
        SaveGrpList()
        If btnScan.Text = "検索解除" Then
            ScanNameStr(1)
        End If

        If InStr(Me.Text, "プラングループ", vbTextCompare) Then
            DialogGrpSetting.Text = "RateCheckerR | プラングループ設定"
            DialogGrpSetting.ShowDialog()
        Else
            DialogGrpSetting.Text = "RateCheckerR | ルームグループ設定"
            DialogGrpSetting.ShowDialog()
        End If
        SetGrpList()
    End Sub

    ''' <summary>
    ''' Applies and saves all edits before closing with OK.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        On Error Resume Next
        Dim aStr As String = ""

        ScanGrpCopy()
        TestGrp()
        SaveGrpList()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    ''' <summary>
    ''' Same as the grdGrp right-click, but mode 1 marks grdScan as the source.
    ''' </summary>
    Private Sub grdScan_MouseClick_1(sender As Object, e As MouseEventArgs) Handles grdScan.MouseClick
        Dim i As Integer

        On Error Resume Next

        Select Case e.Button
            Case MouseButtons.Right
                DialogChangeGrp.Top = Me.Top + 294
                DialogChangeGrp.Left = Me.Left + 243

                DialogChangeGrp.SelectGrpItem = ""
                DialogChangeGrp.lstGrp.Items.Clear()
                For i = 0 To colGrpName.Items.Count - 1
                    DialogChangeGrp.lstGrp.Items.Add(colGrpName.Items(i))
                Next
                DialogChangeGrp.SelectMode = 1
                DialogChangeGrp.Show()
                DialogChangeGrp.TopMost = True
                DialogChangeGrp.TopMost = False
        End Select
    End Sub

    ''' <summary>
    ''' Enter toggles the search just as the button does.
    ''' </summary>
    Private Sub txtScan_KeyDown(sender As Object, e As KeyEventArgs) Handles txtScan.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call ScanNameStr()
        End If

    End Sub

    ''' <summary>
    ''' Any change to the text ends an active search, with its edits copied back, so grdScan never
    ''' shows results for older text.
    ''' </summary>
    Private Sub txtScan_TextChanged(sender As Object, e As EventArgs) Handles txtScan.TextChanged
        On Error Resume Next

        If btnScan.Text = "検索解除" Then
            ScanGrpCopy()
            TestGrp()
            grdGrp.Visible = True
            grdScan.Visible = False
            btnScan.Text = "検索"
        End If


    End Sub
End Class
