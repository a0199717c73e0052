' A settings dialog: on load it fills its controls from My.Settings and builds three half-hour
' time pickers, and on OK it writes them back, saves, and then installs or stops the background
' module. The three pickers are stored together in GetTime as a comma-separated list of "HH_MM"
' entries. Turning the background option on copies the file at TargetAppFile to StartUpFile.
' Turning it off writes the EndModuleFile and EndMoniterFile files and removes the startup copy.
' The two group buttons open the same DialogGrpSetting form under different titles.
Imports System.IO
Imports System.Text

Public Class DialogSetting
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' With On Error Resume Next, any failing statement here, such as a file copy or a value
        ' outside a control's range, is skipped and the rest still runs, so the dialog always
        ' reaches Close.
        On Error Resume Next
        Dim sText As String = ""

        My.Settings.FavFix = chkFav.Checked 'デフォルト表示施設を固定化する
        My.Settings.FavLines = numLines.Value   '固定表示施設の表示行数
        My.Settings.FixLine = chkFixLine.Checked    '行数を固定する
        My.Settings.NormalPlan = True '通常プランを対象とする
        My.Settings.TodayPlan = chkTodayPlan.Checked
        My.Settings.BackGroundModule = chkBackGround.Checked    'バックグラウンドモジュールの有効
        My.Settings.GetMonthCount = numMonth.Value  '月の取得数
        My.Settings.ThreadCount = numThreadCount.Value  'マルチスレッドエンジンの取得数
        My.Settings.ThreadPaformance = trackParformance.Value 'バックグラウンドのパフォーマンス設定
        My.Settings.NoPlanGrpDisp = chkNoPlanGrpDisp.Checked    'プラングループなしの表示をしない
        My.Settings.NoRoomGrpDisp = chkNoRoomGrpDisp.Checked    'ルームグループなしの表示をしない
        My.Settings.NoDataDisp = chkNoDataDisp.Checked    '料金・残室ゼロの表示をしない
        My.Settings.NoRoomNoDisp = chkNoRoomNoDisp.Checked '残室ゼロのデータを表示しない（料金取得設定のみデータあり）
        My.Settings.FllBookDispGray = chkFllBookDispGray.Checked '残室無しのデータは料金変動不問でグレー表示にする
        My.Settings.NoGrpCheck = chkNoGrpCheck.Checked
        My.Settings.AllowLongStay = chkAllowLongStay.Checked

        'データ取得時刻の設定
        If cmbTime1.Text <> " -" Then sText = Trim(cmbTime1.Text.Replace(":", "_"))
        ' A picker left at " -" adds nothing, so empty slots close up. For example, " -", " 07:00"
        ' and " 18:30" give ",07_00,18_30", and the step below trims that to "07_00,18_30".
        If cmbTime2.Text <> " -" Then sText &= "," & Trim(cmbTime2.Text.Replace(":", "_"))
        If cmbTime3.Text <> " -" Then sText &= "," & Trim(cmbTime3.Text.Replace(":", "_"))

        If sText.Length > 0 Then
            ' Only one leading comma is possible, and only when the first picker is " -".
            If Mid(sText, 1, 1) = "," Then sText = Mid(sText, 2)
        End If
        My.Settings.GetTime = sText    '自動実行時刻

        My.Settings.AllowDelete = chkAllowDelete.Checked    '古いデータを自動削除する
        My.Settings.DeleteMonth = numDeleteMonth.Value    '削除対象期間を設定
        My.Settings.StartMode = chkStartMode.Checked    ' 起動時に料金取得を開始する

        ' Every setting above is assigned before this single Save, and SaveSettingData runs only
        ' after it.
        My.Settings.Save()  '保存
        SaveSettingData()

        ' CheckModule runs before the branch, but its result is only used when the background
        ' option is on.
        Dim chkMod As Boolean = CheckModule()
        'バックグラウンドモジュール
        If chkBackGround.Checked = True Then
            'スタートアップソフトに対象ファイルをコピー

            If Dir(TargetAppFile) <> "" Then
                FileCopy(TargetAppFile, StartUpFile)
                'バックグラウンド実行
                If chkMod = False Then
                    System.Diagnostics.Process.Start(TargetAppFile, "")
                End If
            End If
            '常駐を停止する
        Else
            ' Both writers are closed right away, so this only creates or empties the
            ' EndModuleFile and EndMoniterFile files and writes no text.
            Dim oSw As New System.IO.StreamWriter(EndModuleFile, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
            oSw.Close()
            oSw = New System.IO.StreamWriter(EndMoniterFile, False, System.Text.Encoding.GetEncoding("Shift-JIS"))
            oSw.Close()

            '起動ファイルが残っていたら削除            
            If Dir(StartUpFile) <> "" Then Kill(StartUpFile)
        End If
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = Windows.Forms.DialogResult.Cancel    ' キャンセルボタンを押す（DialogResult.cancelを返す）
        Close()
    End Sub

    Private Sub DialogSetting_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        On Error Resume Next

        ' The auto-setting button and the time pickers are shown, and LinkLabel1 hidden, only when
        ' the file at TargetAppFile exists. Otherwise they keep their designer state.
        If Dir(TargetAppFile) <> "" Then


            LinkLabel1.Visible = False
            btnAutoSetting.Visible = True
            chkBackGround.Enabled = True

            Label14.Visible = True
            cmbTime1.Visible = True

            Label15.Visible = True
            cmbTime2.Visible = True

            Label16.Visible = True
            cmbTime3.Visible = True


        End If
        '時刻
        cmbTime1.Items.Clear()
        cmbTime2.Items.Clear()
        cmbTime3.Items.Clear()
        cmbTime1.Items.Add(" -")
        cmbTime2.Items.Add(" -")
        cmbTime3.Items.Add(" -")

        ' Each picker gets 48 entries, from " 00:00" to " 23:30", after the " -" entry. The
        ' leading space matches the space added when a saved time is restored and the Trim used
        ' when saving.
        For iCnt As Integer = 0 To 23
            For iMin As Integer = 0 To 30 Step 30

                cmbTime1.Items.Add(" " & Format(iCnt, "00") & ":" & Format(iMin, "00"))
                cmbTime2.Items.Add(" " & Format(iCnt, "00") & ":" & Format(iMin, "00"))
                cmbTime3.Items.Add(" " & Format(iCnt, "00") & ":" & Format(iMin, "00"))

            Next
        Next
        cmbTime1.Text = " -"
        cmbTime2.Text = " -"
        cmbTime3.Text = " -"


        If My.Settings.GetTime <> "" Then

            ' Saved entries fill the pickers in order. Because empty slots were dropped on save, a
            ' time that was in the third picker can come back in the first.
            Dim uitext() As String = My.Settings.GetTime.Split(",")

            If uitext.Length > 0 Then cmbTime1.Text = " " & uitext(0).Replace("_", ":")
            If uitext.Length > 1 Then cmbTime2.Text = " " & uitext(1).Replace("_", ":")
            If uitext.Length > 2 Then cmbTime3.Text = " " & uitext(2).Replace("_", ":")

        End If
        chkFav.Checked = My.Settings.FavFix 'デフォルト表示施設を固定化する
        numLines.Value = My.Settings.FavLines   '固定表示施設の表示行数
        chkFixLine.Checked = My.Settings.FixLine    '行数を固定する
        chkNormalPlan.Checked = True    '通常プランを対象とする
        chkTodayPlan.Checked = My.Settings.TodayPlan
        ' When this changes the check state, chkBackGround_CheckedChanged also enables or disables
        ' the three time pickers.
        chkBackGround.Checked = My.Settings.BackGroundModule    'バックグラウンドモジュールの有効
        numMonth.Value = My.Settings.GetMonthCount  '月の取得数
        numThreadCount.Value = My.Settings.ThreadCount  'マルチスレッドエンジンの取得数
        trackParformance.Value = My.Settings.ThreadPaformance 'バックグラウンドのパフォーマンス設定
        chkNoPlanGrpDisp.Checked = My.Settings.NoPlanGrpDisp    'プラングループなしの表示をしない
        chkNoRoomGrpDisp.Checked = My.Settings.NoRoomGrpDisp    'ルームグループなしの表示をしない
        chkNoDataDisp.Checked = My.Settings.NoDataDisp    '料金・残室ゼロの表示をしない
        chkNoRoomNoDisp.Checked = My.Settings.NoRoomNoDisp '残室ゼロのデータを表示しない（料金取得設定のみデータあり）
        chkFllBookDispGray.Checked = My.Settings.FllBookDispGray '残室ゼロのデータは料金を問わず表示する
        chkNoGrpCheck.Checked = My.Settings.NoGrpCheck
        chkAllowLongStay.Checked = My.Settings.AllowLongStay
        chkAllowDelete.Checked = My.Settings.AllowDelete
        numDeleteMonth.Value = My.Settings.DeleteMonth    '削除対象期間を設定
        chkStartMode.Checked = My.Settings.StartMode    ' 起動時に料金取得を開始する

    End Sub

    '----------------------------------------------------------------------------
    '　バックグラウンドモジュールの有効
    '----------------------------------------------------------------------------
    Private Function chkBackgroundModule() As Boolean
        Return False
    End Function

    '----------------------------------------------------------------------------
    '　料金取得モジュールダウンロードページを開く
    '----------------------------------------------------------------------------
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        RateModuleDownload()
    End Sub

    Private Sub chkBackGround_CheckedChanged(sender As Object, e As EventArgs) Handles chkBackGround.CheckedChanged
        ' The time pickers can be edited only while the background option is checked.
        cmbTime1.Enabled = chkBackGround.Checked
        cmbTime2.Enabled = chkBackGround.Checked
        cmbTime3.Enabled = chkBackGround.Checked
    End Sub

    Private Sub btnPlanGrpSetting_Click(sender As Object, e As EventArgs) Handles btnPlanGrpSetting.Click
        DialogGrpSetting.Text = "RateCheckerR | プラングループ設定"
        ' The same DialogGrpSetting instance serves both buttons. The title set just before
        ' showing it is the only thing that differs.
        DialogGrpSetting.ShowDialog()
    End Sub

    Private Sub btnRoomGrpSetting_Click(sender As Object, e As EventArgs) Handles btnRoomGrpSetting.Click
        DialogGrpSetting.Text = "RateCheckerR | ルームグループ設定"
        DialogGrpSetting.ShowDialog()
    End Sub
End Class
