<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogSetting
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.btnAutoSetting = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkFav = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkBackGround = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkAllowDelete = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.numDeleteMonth = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.numThreadCount = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.numMonth = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.numLines = New System.Windows.Forms.NumericUpDown()
        Me.chkFixLine = New System.Windows.Forms.CheckBox()
        Me.chkNormalPlan = New System.Windows.Forms.CheckBox()
        Me.chkTodayPlan = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkStartMode = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbTime3 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbTime2 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbTime1 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.trackParformance = New System.Windows.Forms.TrackBar()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkFllBookDispGray = New System.Windows.Forms.CheckBox()
        Me.chkNoDataDisp = New System.Windows.Forms.CheckBox()
        Me.chkNoPlanGrpDisp = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkAllowLongStay = New System.Windows.Forms.CheckBox()
        Me.chkNoRoomNoDisp = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.chkNoGrpCheck = New System.Windows.Forms.CheckBox()
        Me.btnRoomGrpSetting = New System.Windows.Forms.Button()
        Me.btnPlanGrpSetting = New System.Windows.Forms.Button()
        Me.chkNoRoomGrpDisp = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.numDeleteMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numThreadCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numLines, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.trackParformance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(291, 608)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 30)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 24)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 24)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(30, 40)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(365, 12)
        Me.LinkLabel1.TabIndex = 4
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "（料金取得モジュールは別途インストールが必要です） ⇒ ダウンロードはこちら"
        '
        'btnAutoSetting
        '
        Me.btnAutoSetting.Location = New System.Drawing.Point(963, 489)
        Me.btnAutoSetting.Name = "btnAutoSetting"
        Me.btnAutoSetting.Size = New System.Drawing.Size(122, 22)
        Me.btnAutoSetting.TabIndex = 6
        Me.btnAutoSetting.TabStop = False
        Me.btnAutoSetting.Text = "料金取得設定"
        Me.btnAutoSetting.UseVisualStyleBackColor = True
        Me.btnAutoSetting.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(982, 368)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(316, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "※最初に登録されている施設を最重要施設として固定表示します"
        Me.Label1.Visible = False
        '
        'chkFav
        '
        Me.chkFav.AutoSize = True
        Me.chkFav.Location = New System.Drawing.Point(963, 325)
        Me.chkFav.Name = "chkFav"
        Me.chkFav.Size = New System.Drawing.Size(157, 16)
        Me.chkFav.TabIndex = 2
        Me.chkFav.TabStop = False
        Me.chkFav.Text = "先頭施設を固定表示にする"
        Me.chkFav.UseVisualStyleBackColor = True
        Me.chkFav.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(27, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "※時間を指定して自動更新します"
        '
        'chkBackGround
        '
        Me.chkBackGround.AutoSize = True
        Me.chkBackGround.Enabled = False
        Me.chkBackGround.Location = New System.Drawing.Point(12, 19)
        Me.chkBackGround.Name = "chkBackGround"
        Me.chkBackGround.Size = New System.Drawing.Size(274, 16)
        Me.chkBackGround.TabIndex = 1
        Me.chkBackGround.Text = "バックグラウンドで料金情報取得モジュールを常駐する"
        Me.chkBackGround.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkAllowDelete)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.numDeleteMonth)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.numThreadCount)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.numMonth)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 221)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(430, 170)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "システム設定"
        '
        'chkAllowDelete
        '
        Me.chkAllowDelete.AutoSize = True
        Me.chkAllowDelete.Location = New System.Drawing.Point(12, 107)
        Me.chkAllowDelete.Name = "chkAllowDelete"
        Me.chkAllowDelete.Size = New System.Drawing.Size(160, 16)
        Me.chkAllowDelete.TabIndex = 23
        Me.chkAllowDelete.Text = "古いデータを自動で削除する"
        Me.chkAllowDelete.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(20, 149)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(205, 12)
        Me.Label22.TabIndex = 21
        Me.Label22.Text = "※保存期間を過ぎたデータは削除されます"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(109, 131)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(25, 12)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "ヶ月"
        '
        'numDeleteMonth
        '
        Me.numDeleteMonth.Location = New System.Drawing.Point(67, 127)
        Me.numDeleteMonth.Maximum = New Decimal(New Integer() {36, 0, 0, 0})
        Me.numDeleteMonth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numDeleteMonth.Name = "numDeleteMonth"
        Me.numDeleteMonth.Size = New System.Drawing.Size(37, 19)
        Me.numDeleteMonth.TabIndex = 19
        Me.numDeleteMonth.TabStop = False
        Me.numDeleteMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numDeleteMonth.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 131)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 12)
        Me.Label21.TabIndex = 18
        Me.Label21.Text = "保存期間"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(20, 86)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(407, 12)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "※取得時間を短縮できますが、PC性能によっては動作が不安定になる場合があります"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(20, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(261, 12)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "※料金取得を同時進行するモジュール数を設定します"
        '
        'numThreadCount
        '
        Me.numThreadCount.Location = New System.Drawing.Point(67, 48)
        Me.numThreadCount.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numThreadCount.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numThreadCount.Name = "numThreadCount"
        Me.numThreadCount.Size = New System.Drawing.Size(37, 19)
        Me.numThreadCount.TabIndex = 15
        Me.numThreadCount.TabStop = False
        Me.numThreadCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numThreadCount.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "同時取得"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(109, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 12)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "ヶ月"
        '
        'numMonth
        '
        Me.numMonth.Location = New System.Drawing.Point(67, 22)
        Me.numMonth.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.numMonth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numMonth.Name = "numMonth"
        Me.numMonth.Size = New System.Drawing.Size(37, 19)
        Me.numMonth.TabIndex = 12
        Me.numMonth.TabStop = False
        Me.numMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numMonth.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "取得期間"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Location = New System.Drawing.Point(979, 348)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "└"
        Me.Label3.Visible = False
        '
        'numLines
        '
        Me.numLines.Location = New System.Drawing.Point(1038, 347)
        Me.numLines.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.numLines.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numLines.Name = "numLines"
        Me.numLines.Size = New System.Drawing.Size(36, 19)
        Me.numLines.TabIndex = 7
        Me.numLines.TabStop = False
        Me.numLines.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numLines.Value = New Decimal(New Integer() {20, 0, 0, 0})
        Me.numLines.Visible = False
        '
        'chkFixLine
        '
        Me.chkFixLine.AutoSize = True
        Me.chkFixLine.Location = New System.Drawing.Point(998, 345)
        Me.chkFixLine.Name = "chkFixLine"
        Me.chkFixLine.Size = New System.Drawing.Size(120, 16)
        Me.chkFixLine.TabIndex = 8
        Me.chkFixLine.TabStop = False
        Me.chkFixLine.Text = "固定表示最大行数"
        Me.chkFixLine.UseVisualStyleBackColor = True
        Me.chkFixLine.Visible = False
        '
        'chkNormalPlan
        '
        Me.chkNormalPlan.AutoSize = True
        Me.chkNormalPlan.Checked = True
        Me.chkNormalPlan.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNormalPlan.Enabled = False
        Me.chkNormalPlan.Location = New System.Drawing.Point(963, 452)
        Me.chkNormalPlan.Name = "chkNormalPlan"
        Me.chkNormalPlan.Size = New System.Drawing.Size(126, 16)
        Me.chkNormalPlan.TabIndex = 7
        Me.chkNormalPlan.TabStop = False
        Me.chkNormalPlan.Text = "通常プランを取得する"
        Me.chkNormalPlan.UseVisualStyleBackColor = True
        Me.chkNormalPlan.Visible = False
        '
        'chkTodayPlan
        '
        Me.chkTodayPlan.AutoSize = True
        Me.chkTodayPlan.Location = New System.Drawing.Point(963, 421)
        Me.chkTodayPlan.Name = "chkTodayPlan"
        Me.chkTodayPlan.Size = New System.Drawing.Size(174, 16)
        Me.chkTodayPlan.TabIndex = 8
        Me.chkTodayPlan.TabStop = False
        Me.chkTodayPlan.Text = "当日限定販売プランを取得する"
        Me.chkTodayPlan.UseVisualStyleBackColor = True
        Me.chkTodayPlan.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkStartMode)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.cmbTime3)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.cmbTime2)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.cmbTime1)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.trackParformance)
        Me.GroupBox2.Controls.Add(Me.LinkLabel1)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.chkBackGround)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 397)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(430, 208)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "データ取得設定"
        '
        'chkStartMode
        '
        Me.chkStartMode.AutoSize = True
        Me.chkStartMode.Checked = True
        Me.chkStartMode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStartMode.Location = New System.Drawing.Point(12, 184)
        Me.chkStartMode.Name = "chkStartMode"
        Me.chkStartMode.Size = New System.Drawing.Size(169, 16)
        Me.chkStartMode.TabIndex = 28
        Me.chkStartMode.Text = "起動時に料金取得を開始する"
        Me.chkStartMode.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.ForeColor = System.Drawing.Color.Gray
        Me.Label19.Location = New System.Drawing.Point(27, 163)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(218, 12)
        Me.Label19.TabIndex = 27
        Me.Label19.Text = "※コンピュータ性能に合わせて設定してください"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(299, 40)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 12)
        Me.Label16.TabIndex = 26
        Me.Label16.Text = "取得時刻３"
        Me.Label16.Visible = False
        '
        'cmbTime3
        '
        Me.cmbTime3.Enabled = False
        Me.cmbTime3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbTime3.FormattingEnabled = True
        Me.cmbTime3.Location = New System.Drawing.Point(360, 36)
        Me.cmbTime3.Name = "cmbTime3"
        Me.cmbTime3.Size = New System.Drawing.Size(63, 20)
        Me.cmbTime3.TabIndex = 25
        Me.cmbTime3.Text = " -"
        Me.cmbTime3.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(161, 41)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(61, 12)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "取得時刻２"
        Me.Label15.Visible = False
        '
        'cmbTime2
        '
        Me.cmbTime2.Enabled = False
        Me.cmbTime2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbTime2.FormattingEnabled = True
        Me.cmbTime2.Location = New System.Drawing.Point(222, 37)
        Me.cmbTime2.Name = "cmbTime2"
        Me.cmbTime2.Size = New System.Drawing.Size(63, 20)
        Me.cmbTime2.TabIndex = 23
        Me.cmbTime2.Text = " -"
        Me.cmbTime2.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(27, 41)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(61, 12)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "取得時刻１"
        Me.Label14.Visible = False
        '
        'cmbTime1
        '
        Me.cmbTime1.Enabled = False
        Me.cmbTime1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbTime1.FormattingEnabled = True
        Me.cmbTime1.Location = New System.Drawing.Point(88, 37)
        Me.cmbTime1.Name = "cmbTime1"
        Me.cmbTime1.Size = New System.Drawing.Size(63, 20)
        Me.cmbTime1.TabIndex = 19
        Me.cmbTime1.Text = " -"
        Me.cmbTime1.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(204, 142)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 12)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "バランス"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(395, 142)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(29, 12)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "低速"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(26, 142)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 12)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "最速"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(27, 101)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(194, 12)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "バックグラウンドモジュールのパフォーマンス"
        '
        'trackParformance
        '
        Me.trackParformance.Location = New System.Drawing.Point(24, 118)
        Me.trackParformance.Name = "trackParformance"
        Me.trackParformance.Size = New System.Drawing.Size(398, 42)
        Me.trackParformance.TabIndex = 9
        Me.trackParformance.Value = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(27, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(310, 12)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "※スタートアップに登録し、コンピューター起動時に自動実行します"
        '
        'chkFllBookDispGray
        '
        Me.chkFllBookDispGray.AutoSize = True
        Me.chkFllBookDispGray.Location = New System.Drawing.Point(12, 135)
        Me.chkFllBookDispGray.Name = "chkFllBookDispGray"
        Me.chkFllBookDispGray.Size = New System.Drawing.Size(248, 16)
        Me.chkFllBookDispGray.TabIndex = 14
        Me.chkFllBookDispGray.Text = "残室が無い場合は料金変動不問でグレー表示"
        Me.chkFllBookDispGray.UseVisualStyleBackColor = True
        '
        'chkNoDataDisp
        '
        Me.chkNoDataDisp.AutoSize = True
        Me.chkNoDataDisp.Location = New System.Drawing.Point(12, 95)
        Me.chkNoDataDisp.Name = "chkNoDataDisp"
        Me.chkNoDataDisp.Size = New System.Drawing.Size(273, 16)
        Me.chkNoDataDisp.TabIndex = 13
        Me.chkNoDataDisp.Text = "月間で料金;残室データが存在しないデータは非表示"
        Me.chkNoDataDisp.UseVisualStyleBackColor = True
        '
        'chkNoPlanGrpDisp
        '
        Me.chkNoPlanGrpDisp.AutoSize = True
        Me.chkNoPlanGrpDisp.Location = New System.Drawing.Point(12, 53)
        Me.chkNoPlanGrpDisp.Name = "chkNoPlanGrpDisp"
        Me.chkNoPlanGrpDisp.Size = New System.Drawing.Size(272, 16)
        Me.chkNoPlanGrpDisp.TabIndex = 12
        Me.chkNoPlanGrpDisp.Text = "プラングループが振り分けられていないデータは非表示"
        Me.chkNoPlanGrpDisp.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkAllowLongStay)
        Me.GroupBox3.Controls.Add(Me.chkNoRoomNoDisp)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.chkNoGrpCheck)
        Me.GroupBox3.Controls.Add(Me.btnRoomGrpSetting)
        Me.GroupBox3.Controls.Add(Me.btnPlanGrpSetting)
        Me.GroupBox3.Controls.Add(Me.chkNoRoomGrpDisp)
        Me.GroupBox3.Controls.Add(Me.chkNoPlanGrpDisp)
        Me.GroupBox3.Controls.Add(Me.chkFllBookDispGray)
        Me.GroupBox3.Controls.Add(Me.chkNoDataDisp)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(430, 203)
        Me.GroupBox3.TabIndex = 15
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "表示設定"
        '
        'chkAllowLongStay
        '
        Me.chkAllowLongStay.AutoSize = True
        Me.chkAllowLongStay.Checked = True
        Me.chkAllowLongStay.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAllowLongStay.Location = New System.Drawing.Point(12, 155)
        Me.chkAllowLongStay.Name = "chkAllowLongStay"
        Me.chkAllowLongStay.Size = New System.Drawing.Size(399, 16)
        Me.chkAllowLongStay.TabIndex = 22
        Me.chkAllowLongStay.Text = "２連泊以上または年令制限のあるプランは最高・最低料金調査の対象から除外"
        Me.chkAllowLongStay.UseVisualStyleBackColor = True
        '
        'chkNoRoomNoDisp
        '
        Me.chkNoRoomNoDisp.AutoSize = True
        Me.chkNoRoomNoDisp.Location = New System.Drawing.Point(12, 115)
        Me.chkNoRoomNoDisp.Name = "chkNoRoomNoDisp"
        Me.chkNoRoomNoDisp.Size = New System.Drawing.Size(186, 16)
        Me.chkNoRoomNoDisp.TabIndex = 21
        Me.chkNoRoomNoDisp.Text = "月間で残室がないデータは非表示"
        Me.chkNoRoomNoDisp.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Gray
        Me.Label18.Location = New System.Drawing.Point(362, 99)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(367, 12)
        Me.Label18.TabIndex = 20
        Me.Label18.Text = "※プラン・ルームグループを変更した場合、次回料金取得以降に反映されます"
        Me.Label18.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Gray
        Me.Label17.Location = New System.Drawing.Point(362, 78)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(342, 12)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "※料金取得時のみグループ振分けを行い、一覧表示時間を短縮します"
        Me.Label17.Visible = False
        '
        'chkNoGrpCheck
        '
        Me.chkNoGrpCheck.AutoSize = True
        Me.chkNoGrpCheck.Location = New System.Drawing.Point(364, 135)
        Me.chkNoGrpCheck.Name = "chkNoGrpCheck"
        Me.chkNoGrpCheck.Size = New System.Drawing.Size(245, 16)
        Me.chkNoGrpCheck.TabIndex = 18
        Me.chkNoGrpCheck.Text = "一覧を表示する際はグループ振分けを行わない"
        Me.chkNoGrpCheck.UseVisualStyleBackColor = True
        Me.chkNoGrpCheck.Visible = False
        '
        'btnRoomGrpSetting
        '
        Me.btnRoomGrpSetting.Location = New System.Drawing.Point(222, 18)
        Me.btnRoomGrpSetting.Name = "btnRoomGrpSetting"
        Me.btnRoomGrpSetting.Size = New System.Drawing.Size(199, 28)
        Me.btnRoomGrpSetting.TabIndex = 17
        Me.btnRoomGrpSetting.Text = "ルームグループ設定"
        Me.btnRoomGrpSetting.UseVisualStyleBackColor = True
        '
        'btnPlanGrpSetting
        '
        Me.btnPlanGrpSetting.Location = New System.Drawing.Point(11, 18)
        Me.btnPlanGrpSetting.Name = "btnPlanGrpSetting"
        Me.btnPlanGrpSetting.Size = New System.Drawing.Size(199, 28)
        Me.btnPlanGrpSetting.TabIndex = 16
        Me.btnPlanGrpSetting.Text = "プラングループ設定"
        Me.btnPlanGrpSetting.UseVisualStyleBackColor = True
        '
        'chkNoRoomGrpDisp
        '
        Me.chkNoRoomGrpDisp.AutoSize = True
        Me.chkNoRoomGrpDisp.Location = New System.Drawing.Point(12, 74)
        Me.chkNoRoomGrpDisp.Name = "chkNoRoomGrpDisp"
        Me.chkNoRoomGrpDisp.Size = New System.Drawing.Size(296, 16)
        Me.chkNoRoomGrpDisp.TabIndex = 15
        Me.chkNoRoomGrpDisp.Text = "部屋タイプグループが振り分けられていないデータは非表示"
        Me.chkNoRoomGrpDisp.UseVisualStyleBackColor = True
        '
        'DialogSetting
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(443, 642)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.chkTodayPlan)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.btnAutoSetting)
        Me.Controls.Add(Me.chkFav)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.chkNormalPlan)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkFixLine)
        Me.Controls.Add(Me.numLines)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogSetting"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "RateCheckerR | 基本設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.numDeleteMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numThreadCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numLines, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.trackParformance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents btnAutoSetting As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkFav As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkBackGround As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents numLines As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkFixLine As System.Windows.Forms.CheckBox
    Friend WithEvents chkNormalPlan As System.Windows.Forms.CheckBox
    Friend WithEvents chkTodayPlan As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents numMonth As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents numThreadCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents trackParformance As System.Windows.Forms.TrackBar
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbTime3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmbTime2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cmbTime1 As System.Windows.Forms.ComboBox
    Friend WithEvents chkFllBookDispGray As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoDataDisp As System.Windows.Forms.CheckBox
    Friend WithEvents chkNoPlanGrpDisp As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkNoRoomGrpDisp As System.Windows.Forms.CheckBox
    Friend WithEvents btnRoomGrpSetting As System.Windows.Forms.Button
    Friend WithEvents btnPlanGrpSetting As System.Windows.Forms.Button
    Friend WithEvents chkNoGrpCheck As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents chkNoRoomNoDisp As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowLongStay As System.Windows.Forms.CheckBox
    Friend WithEvents chkAllowDelete As System.Windows.Forms.CheckBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents numDeleteMonth As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents chkStartMode As System.Windows.Forms.CheckBox

End Class
