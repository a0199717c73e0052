' Edits the rules that sort plans into groups; each grid row holds a group name, a match text and
' a match mode (exact or partial). On load, LoadPlanGrpList fills the shared PlanGrpList and
' PlanGrpListLen, which are copied into the grid, and then the plan list shows only the plans that
' no row matches. OK copies the grid back into the same shared array and writes it to
' PlanGrpListFile. Option Compare Text makes this file's string comparisons ignore case.
Option Compare Text

Imports System.IO

Public Class DialogPlanGrpSetting

    '---------------------------------------------------------------------------------------------------------------------//
    '//プランルーム振り分け設定をアレイにセーブしてから登録ファイルにセーブ
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        On Error Resume Next

        ' Rows.Count includes the blank new-row placeholder at the bottom, so subtracting one
        ' counts only the entered rows.
        PlanGrpListLen = grdGrpType.Rows.Count - 1

        ReDim Preserve PlanGrpList(2, PlanGrpListLen - 1)

        For i = 0 To PlanGrpListLen - 1

            PlanGrpList(0, i) = grdGrpType.Item(0, i).Value
            PlanGrpList(1, i) = grdGrpType.Item(1, i).Value
            PlanGrpList(2, i) = grdGrpType.Item(2, i).Value

        Next

        ' SavePlanGrpList reads PlanGrpList and PlanGrpListLen, so both must be refilled from the
        ' grid before this call.
        SavePlanGrpList()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    '---------------------------------------------------------------------------------------------------------------------//
    'キャンセル
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    '//======================================================================================================================
    'プラングループ設定一覧保存
    Private Sub SavePlanGrpList()

        On Error Resume Next

        Dim s As String

        ' False overwrites the file, so each save replaces every earlier rule.
        Dim myWriter = New System.IO.StreamWriter(PlanGrpListFile, False, System.Text.Encoding.GetEncoding("Shift-JIS"))

        For i = 0 To PlanGrpListLen - 1

            ' Rows with a blank group name are not written, so they disappear the next time the
            ' dialog loads.
            If PlanGrpList(0, i) <> "" Then

                ' For example, group A, text 朝食 and mode 部分一致 give the line A|朝食|部分一致.
                s = PlanGrpList(0, i) & "|" & PlanGrpList(1, i) & "|" & PlanGrpList(2, i)

                myWriter.WriteLine(s)

            End If

        Next

        myWriter.Close()

    End Sub


    '//======================================================================================================================
    'ダウンロードプラン一覧再表示
    Private Sub SelectPlanList()

        On Error Resume Next

        Dim s As String
        Dim s2 As String

        lstPlanList.Items.Clear()

        ' Dir returns an empty string when the plan file is missing, which leaves the list empty.
        If Dir(tPlanFile) = "" Then
            Exit Sub
        End If

        ' Lines are read from a copy, which is deleted at the end.
        FileCopy(tPlanFile, tPlanSubFile)

        Dim objReader As New StreamReader(tPlanSubFile, System.Text.Encoding.Default)

        Do While objReader.EndOfStream <> True

            s = objReader.ReadLine()

            s2 = ConvPlanGrpGrd(s)

            ' Only plans that no rule matches are listed, so the list shows what is still
            ' ungrouped.
            If s2 = "" Then
                lstPlanList.Items.Add(s)
            End If

        Loop

        objReader.Close()

        Kill(tPlanSubFile)

    End Sub


    '//プランをグリッドのグループ種類で振り分け
    Private Function ConvPlanGrpGrd(ByVal ds As String) As String


        On Error Resume Next

        Dim d1 As String

        ' The result stays empty when no row matches, and SelectPlanList treats that as ungrouped.
        ConvPlanGrpGrd = ""

        ' Half-width and full-width spaces are removed from the plan text before it is compared.
        ds = ds.Replace(" ", "")
        ds = ds.Replace("　", "")

        ' Rows are tried from the top and the first match wins, so grid order sets priority; btnUp
        ' and btnDown change that order.
        For j = 0 To grdGrpType.Rows.Count - 1

            ' A row whose mode is neither choice, including the placeholder row, never matches.
            Select Case grdGrpType.Item(2, j).Value

                Case "完全一致"

                    If ds <> "" And ds = grdGrpType.Item(1, j).Value Then
                        ConvPlanGrpGrd = grdGrpType.Item(0, j).Value
                        Exit For
                    End If

                Case "部分一致"

                    If grdGrpType.Item(1, j).Value <> "" Then

                        d1 = grdGrpType.Item(1, j).Value.Replace(" ", "")

                        d1 = d1.Replace("　", "")

                        ' InStr returns the 1-based position or 0. For example, the plan 朝食付きプラン
                        ' against 朝食 gives 1, so it is a match.
                        If InStr(ds, d1, CompareMethod.Text) <> 0 Then
                            ConvPlanGrpGrd = grdGrpType.Item(0, j).Value
                            Exit For
                        End If

                    End If

            End Select

        Next

    End Function


    '//======================================================================================================================
    'ロードスタート
    Private Sub DialogPlanGrpSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        On Error Resume Next

        Dim data(2) As String

        ' These two strings are the only modes that ConvPlanGrpGrd acts on.
        colType.Items.Clear()
        colType.Items.Add("完全一致")
        colType.Items.Add("部分一致")

        'すでにプラングループ振り分け設定が存在している場合はグリッドに表示
        Call LoadPlanGrpList()

        grdGrpType.Rows.Clear()

        For i = 0 To PlanGrpListLen - 1
            data(0) = PlanGrpList(0, i)
            data(1) = PlanGrpList(1, i)
            data(2) = PlanGrpList(2, i)
            grdGrpType.Rows.Add(data)

        Next

        ' Filtering uses the grid rows, so the grid has to be filled before this call.
        Call SelectPlanList()

    End Sub

    '//======================================================================================================================
    'プランリスト再更新
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Call SelectPlanList()

    End Sub

    '//======================================================================================================================
    'プラングループ削除
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' The placeholder row cannot be removed, and without a current row there is nothing to
        ' delete.
        If grdGrpType.CurrentRow Is Nothing OrElse grdGrpType.CurrentRow.IsNewRow Then
            Exit Sub
        End If

        grdGrpType.Rows.RemoveAt(grdGrpType.CurrentRow.Index)

    End Sub

    '//======================================================================================================================
    '入力完了
    Private Sub grdGrpType_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdGrpType.CellValueChanged

        On Error Resume Next

        ' A count of one means only the placeholder row exists.
        If grdGrpType.Rows.Count <= 1 Then
            Exit Sub
        End If

        ' Typing a name or a match text into a row with no mode sets the mode to partial, so the
        ' row takes part in matching.
        If grdGrpType.CurrentRow.Index >= 0 AndAlso (grdGrpType.CurrentCell.ColumnIndex = 0 Or grdGrpType.CurrentCell.ColumnIndex = 1) Then

            If grdGrpType.Item(2, grdGrpType.CurrentRow.Index).Value = "" Then
                grdGrpType.Item(2, grdGrpType.CurrentRow.Index).Value = "部分一致"
            End If

        End If

    End Sub


    '//======================================================================================================================
    'リストのプランをグループ対象に追加
    Private Sub lstPlanList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPlanList.DoubleClick

        On Error Resume Next

        Dim data(2) As String

        ' The group name is left blank for the user to fill in; otherwise the row is not saved.
        data(0) = ""
        data(1) = lstPlanList.SelectedItem.ToString()
        data(2) = "部分一致"
        grdGrpType.Rows.Add(data)

    End Sub

    '//プランルーム上に移動
    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click

        On Error Resume Next

        ' The first row has no row above it to swap with.
        If grdGrpType.CurrentRow.Index < 1 Then
            Exit Sub
        End If

        Dim tmp As String
        Dim n As Integer

        n = grdGrpType.CurrentRow.Index

        ' Cell values are swapped column by column, and the row objects stay where they are.
        For colIdx As Integer = 0 To grdGrpType.Columns.Count - 1
            tmp = grdGrpType.Item(colIdx, n - 1).Value
            grdGrpType.Item(colIdx, n - 1).Value = grdGrpType.Item(colIdx, n).Value
            grdGrpType.Item(colIdx, n).Value = tmp
        Next

        ' The current cell follows the moved row, so repeated clicks keep moving the same rule.
        grdGrpType.CurrentCell = grdGrpType.Item(0, n - 1)

        grdGrpType.Focus()

    End Sub

    '//プランルーム下に移動
    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click

        On Error Resume Next

        ' The last row is the blank new-row placeholder, so the row above it stays.
        If grdGrpType.CurrentRow.Index > grdGrpType.Rows.Count - 3 Then
            Exit Sub
        End If

        Dim tmp As String
        Dim n As Integer

        n = grdGrpType.CurrentRow.Index

        For colIdx As Integer = 0 To grdGrpType.Columns.Count - 1
            tmp = grdGrpType.Item(colIdx, n + 1).Value
            grdGrpType.Item(colIdx, n + 1).Value = grdGrpType.Item(colIdx, n).Value
            grdGrpType.Item(colIdx, n).Value = tmp
        Next

        grdGrpType.CurrentCell = grdGrpType.Item(0, n + 1)

        grdGrpType.Focus()

    End Sub

End Class
